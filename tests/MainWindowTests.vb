''' <summary>The main window: its start, 检查更新, the tabs and menus that rebuild the page, and resizing that keeps it.</summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Checks the start state without calling Ready: the sales grid has 40-pixel rows and
    ''' header-sized columns, and the help text mentions 获取验证码.
    ''' </summary>
    <Fact>
    Public Sub MainWindowOpensWithItsHelpText()
        Assert.True(Main.Visible)
        Assert.StartsWith("PRIVOTIX", Main.Text)
        Assert.Equal(40, Main.DataGridView_XS1.RowTemplate.Height)
        Assert.Equal(DataGridViewAutoSizeColumnsMode.ColumnHeader, Main.DataGridView_XS1.AutoSizeColumnsMode)
        Assert.Contains("获取验证码", Main.TextBox_Help.Text)
    End Sub

    <Fact>
    Public Sub CheckForUpdateSavesInstallNameAndVersionAndSendsUpdateJkToTheCadHost()
        ' Output is captured because the CAD host stub prints the command passed to
        ' SendStringToExecute instead of running it; Finally puts the real stream back even if the
        ' click throws.
        Dim output As New IO.StringWriter
        Dim standard = Console.Out
        Console.SetOut(output)
        Try
            Click(Main.Button_Update)
        Finally
            Console.SetOut(standard)
        End Try
        ' The expected command ends in a space, which survives because only line-feed and
        ' carriage-return characters are trimmed.
        Assert.Equal("UPDATE_JK ", output.ToString().TrimEnd(ControlChars.Lf, ControlChars.Cr))
        ' The click must also leave Install and NowVer under HKCU\SOFTWARE\JK_Temp, with NowVer
        ' read back and compared as a Double.
        Dim key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\JK_Temp")
        Assert.Equal("PRIVOTIX", key.GetValue("Install"))
        Assert.Equal(20220324.1, CDbl(key.GetValue("NowVer")))
    End Sub

    <Fact>
    Public Sub TabsAndMenusRebuildThePageAndMinimizingHidesTheChildForms()
        Ready()
        ' Each menu item shows its own set of controls; the checks use And rather than AndAlso, so
        ' every visibility property is read even after one is False.
        Assert.Equal({"考勤——签到：该项功能还在开发中……"}, Page(Main.TabPage1, Main.ComboBox_KQ, "考勤——签到"))
        Page(Main.TabPage3, Main.ComboBox_KF, "库房——入库")
        Assert.True(Main.Button_KF_UP.Visible And Main.GroupBox_KFBW.Visible And Main.DataGridView_KF1.Visible)
        Page(Main.TabPage3, Main.ComboBox_KF, "库房——出库")
        Assert.True(Main.Button_KF_UP.Visible And Main.GroupBox_KFBW.Visible And Main.DataGridView_KF1.Visible)
        Page(Main.TabPage3, Main.ComboBox_KF, "库房——查询库存")
        Assert.True(Main.DataGridView_KF1.Visible And Not Main.Button_KF_UP.Visible And Not Main.GroupBox_KFBW.Visible)
        Page(Main.TabPage4, Main.ComboBox_CG, "采购——新建申购单")
        Assert.True(Main.Button_CG_UP.Visible)
        Page(Main.TabPage5, Main.ComboBox_SC, "生产——新建生产派工单")
        Assert.True(Main.Button_SC_UP.Visible And Main.GroupBox_SCBT.Visible And Main.DataGridView_SC1.Visible And Main.DataGridView_SC2.Visible)
        Page(Main.TabPage5, Main.ComboBox_SC, "生产——查询生产任务单")
        Assert.True(Main.GroupBox_SCBT.Visible And Main.DataGridView_SC1.Visible And Not Main.DataGridView_SC2.Visible And Not Main.Button_SC_UP.Visible)

        Page(Main.TabPage3, Main.ComboBox_KF, "库房——库房列表")
        Assert.True(Module1.Form_List.Visible)
        ' Switching tabs hides the list form and rewrites the title with the other tab's current
        ' item, which is the 采购 item chosen earlier.
        Assert.Empty(Run(Sub() Main.TabControl1.SelectedTab = Main.TabPage4))
        Assert.False(Module1.Form_List.Visible)
        Assert.EndsWith("当前操作：采购——新建申购单", Main.Text)

        Page(Main.TabPage2, Main.ComboBox_XS, "销售——录入客户信息")
        Click(Main.Button_XSKH_Append)
        Dim width = Main.Width
        ' The appended customer leaves the grid at two rows, and narrowing the window by 100
        ' pixels must not change that count, so a resize keeps the page as it is.
        Run(Sub() Main.Width = width - 100)
        Assert.Equal(2, Main.DataGridView_XS1.Rows.Count)
        Assert.Equal(width - 100, Main.Width)

        Page(Main.TabPage3, Main.ComboBox_KF, "库房——库房列表")
        ' Minimizing hides the open list form and restoring the window shows it again.
        Resize(FormWindowState.Minimized)
        Assert.False(Module1.Form_List.Visible)
        Resize(FormWindowState.Normal)
        Assert.True(Module1.Form_List.Visible)
        Pick(Main.ComboBox_KF, "库房——请选择")
    End Sub

    ''' <summary>Asks the window manager for another window state and waits until it is applied.</summary>
    Private Sub Resize(state As FormWindowState)
        ' The state is set through Run, then polled up to 30 times at 100 ms, about three seconds
        ' in all, with messages pumped in between; the final 300 ms pause inside Run gives
        ' handlers of the new state time to finish before the caller checks visibility.
        Run(Sub() Main.WindowState = state)
        For i = 1 To 30
            If Main.WindowState = state Then Exit For
            Threading.Thread.Sleep(100)
            Application.DoEvents()
        Next
        Assert.Equal(state, Main.WindowState)
        Run(Sub() Threading.Thread.Sleep(300))
    End Sub
End Class
