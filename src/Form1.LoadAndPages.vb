' Drives the main window's page switching and start-up. Picking a tab copies that tab's combo box
' text into CurrentTitle. Set_DQJM then closes child forms, hides shared controls through
' Hide_All, retitles the window, and shows, builds or queries only what the chosen page needs;
' some pages read MySQL tables through conn. Form1_Load restores connection fields and the user
' list from the current user's registry hive, selects the first entry of each tab's combo box, and
' only then sets LoadDown, which the resize and user-selection handlers check before acting.
' Typing the matching code into TextBox_YZM triggers sign-in.
Imports System.Math
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The tab text picks which combo box supplies the page title, and those entries are matched as
    ''' exact strings such as "销售——新建销售单" in Set_DQJM. The "交流" and "帮助" tabs have no combo box and
    ''' use the tab text itself.
    ''' </summary>
    Private Sub TabControl1_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl1.Selected
        Select Case e.TabPage.Text
            Case "考勤"
                CurrentTitle = ComboBox_KQ.Text
            Case "销售"
                CurrentTitle = ComboBox_XS.Text
            Case "库房"
                CurrentTitle = ComboBox_KF.Text
            Case "采购"
                CurrentTitle = ComboBox_CG.Text
            Case "生产"
                CurrentTitle = ComboBox_SC.Text
            Case "技术"
                CurrentTitle = ComboBox_JS.Text
            Case "财务"
                CurrentTitle = ComboBox_CW.Text
            Case "设置"
                CurrentTitle = ComboBox_SZ.Text
            Case "交流"
                CurrentTitle = "交流"
            Case "帮助"
                CurrentTitle = "帮助"
            ' For an unmapped tab, CurrentTitle keeps its previous value, so the Set_DQJM call
            ' below rebuilds the page that was showing before.
            Case Else
                MsgBox(e.TabPage.Text & "未指定功能")
        End Select
        Set_DQJM()
    End Sub
    ''' <summary>
    ''' Rebuilds the page named by CurrentTitle from a blank state: child forms are closed and
    ''' shared controls hidden, so each case only switches on what it uses. Pages that query the
    ''' database reload their grid on every call, including when the window comes back from
    ''' minimized.
    ''' </summary>
    Private Sub Set_DQJM()
        Dim sqlstr As String

        Close_AllForm()

        ' Hide_All must run before the Select Case, or buttons left visible by the previous page
        ' would stay on. It does not touch the sales group boxes and grids, which is why every
        ' sales case sets all five of them explicitly.
        Hide_All()
        ' The title joins METEXT from Form1_Load, the company, the signed-in full name and the
        ' current page.
        Me.Text = METEXT & "——" & Sign_GSMC & "：" & Sign_FullName & "  当前操作：" & CurrentTitle
        Select Case CurrentTitle
            ' The "请选择" entries are placeholders, so the page stays empty after the reset above.
            Case "考勤——请选择"
                Return
            Case "考勤——员工花名册"
                Open_Form_List()
            Case "销售——请选择"
                Close_Form_BMB()
                GroupBox_XSBT.Visible = False
                DataGridView_XS1.Visible = False
                GroupBox_LRKHXX.Visible = False
                DataGridView_XS2.Visible = False
                GroupBox_XSBW.Visible = False

            Case "销售——门店列表"
                Open_Form_List()

            Case "销售——新建销售单"
                Button_XS_Reset.Visible = True
                Button_XS_UP.Visible = True
                Open_Form_BMB()
                GroupBox_XSBT.Visible = True
                DataGridView_XS1.Visible = True
                GroupBox_LRKHXX.Visible = False
                DataGridView_XS2.Visible = True
                GroupBox_XSBW.Visible = True
                Get_New_XSDH()

                ' Unbinding before clearing drops columns generated from an earlier DataTable, and
                ' rows can be added by hand only to an unbound grid.
                DataGridView_XS1.DataSource = Nothing
                DataGridView_XS1.ReadOnly = True
                DataGridView_XS1.Columns.Clear()
                ' Every text column shares the name "1", so they are told apart by index: 序号 is 0
                ' and 金额 is 14.
                DataGridView_XS1.Columns.Add("1", "序号")
                DataGridView_XS1.Columns.Add("1", "编号1")
                DataGridView_XS1.Columns.Add("1", "编号2")
                DataGridView_XS1.Columns.Add("1", "编号3")
                DataGridView_XS1.Columns.Add("1", "编号4")
                DataGridView_XS1.Columns.Add("1", "编号5")
                DataGridView_XS1.Columns.Add("1", "编号6")
                DataGridView_XS1.Columns.Add("1", "编号7")
                DataGridView_XS1.Columns.Add("1", "编号8")
                DataGridView_XS1.Columns.Add("1", "编号9")
                DataGridView_XS1.Columns.Add("1", "编号10")
                DataGridView_XS1.Columns.Add("1", "编号11")
                DataGridView_XS1.Columns.Add("1", "数量")
                DataGridView_XS1.Columns.Add("1", "单价")
                DataGridView_XS1.Columns.Add("1", "金额")
                ' The delete button becomes column index 15. With UseColumnTextForButtonValue,
                ' every cell shows "删除此行" whatever its value.
                Dim btn1 As New DataGridViewButtonColumn
                btn1.HeaderText = ""
                btn1.Text = "删除此行"
                btn1.Name = "btnSet1"
                btn1.Width = 70
                btn1.UseColumnTextForButtonValue = True
                DataGridView_XS1.Columns.Add(btn1)

            Case "销售——录入客户信息"
                GroupBox_XSBT.Visible = False
                DataGridView_XS1.Visible = True
                GroupBox_LRKHXX.Visible = True
                DataGridView_XS2.Visible = False
                GroupBox_XSBW.Visible = False

                Button_XS_UP.Visible = True
                DataGridView_XS1.DataSource = Nothing
                DataGridView_XS1.ReadOnly = True
                DataGridView_XS1.Columns.Clear()
                ' The same grid is rebuilt for customer entries with 15 text columns, from 序号 to
                ' 业务员, plus the delete button again at index 15.
                DataGridView_XS1.Columns.Add("1", "序号")
                DataGridView_XS1.Columns.Add("1", "年")
                DataGridView_XS1.Columns.Add("1", "月")
                DataGridView_XS1.Columns.Add("1", "日")
                DataGridView_XS1.Columns.Add("1", "时")
                DataGridView_XS1.Columns.Add("1", "分")
                DataGridView_XS1.Columns.Add("1", "秒")
                DataGridView_XS1.Columns.Add("1", "小区名称")
                DataGridView_XS1.Columns.Add("1", "楼号")
                DataGridView_XS1.Columns.Add("1", "单元号")
                DataGridView_XS1.Columns.Add("1", "室号")
                DataGridView_XS1.Columns.Add("1", "客户姓名")
                DataGridView_XS1.Columns.Add("1", "手机")
                DataGridView_XS1.Columns.Add("1", "备注")
                DataGridView_XS1.Columns.Add("1", "业务员")

                Dim btn2 As New DataGridViewButtonColumn
                btn2.HeaderText = ""
                btn2.Text = "删除此行"
                btn2.Name = "btnSet1"
                btn2.Width = 70
                btn2.UseColumnTextForButtonValue = True
                DataGridView_XS1.Columns.Add(btn2)

                GroupBox_LRKHXX.Visible = True
                ' The date fields default to today; the hour, minute and second fields are left as
                ' they were.
                TextBox_Year.Text = Now.Year
                TextBox_Month.Text = Now.Month
                TextBox_Day.Text = Now.Day

            Case "销售——查询所有客户信息"
                GroupBox_XSBT.Visible = False
                DataGridView_XS1.Visible = True
                GroupBox_LRKHXX.Visible = False
                DataGridView_XS2.Visible = False
                GroupBox_XSBW.Visible = False

                Button_XS_DelOne.Visible = True
                ' Index 0 of ComboBox_User lists every customer row. Any other selection keeps
                ' only rows whose 业务员 equals the signed-in full name. The @yw parameter is added
                ' in both cases but is referenced only by the filtered query.
                If ComboBox_User.SelectedIndex = 0 Then
                    sqlstr = "select * from " & TBkhxx
                Else
                    sqlstr = "select * from " & TBkhxx & " where " & "业务员" & " = " & "@yw"
                End If

                Dim myDA = New MySqlDataAdapter(sqlstr, conn)
                myDA.SelectCommand.Parameters.AddWithValue("@yw", Sign_FullName)

                Dim dt = New DataTable
                myDA.Fill(dt)

                ' Clearing the columns before binding lets the grid generate one column per
                ' DataTable column, replacing the hand-built columns of the other sales pages.
                DataGridView_XS1.Columns.Clear()
                DataGridView_XS1.DataSource = dt
            Case "销售——查询重复客户信息"
                GroupBox_XSBT.Visible = False
                DataGridView_XS1.Visible = True
                GroupBox_LRKHXX.Visible = False
                DataGridView_XS2.Visible = False
                GroupBox_XSBW.Visible = False

                Button_XS_DelOne.Visible = True

                Dim myDA As MySqlDataAdapter
                ' For index 0, the check runs against the scratch table TBkhxxcc, which is
                ' refilled on each visit. It is truncated, loaded with the records whose 上传时间
                ' falls within the last seven days, then cleaned and read. The other branch reads
                ' TBkhxx directly with no date limit.
                If ComboBox_User.SelectedIndex = 0 Then
                    cmd = New MySqlCommand("TRUNCATE TABLE " & TBkhxxcc, conn)
                    RowsAffected = cmd.ExecuteNonQuery()

                    cmd = New MySqlCommand("insert into " & TBkhxxcc & " select * from " & TBkhxx & " where date(上传时间) > DATE_SUB(CURDATE(), INTERVAL 7 DAY)", conn)
                    RowsAffected = cmd.ExecuteNonQuery()

                    ' Removes repeat entries by the same 业务员 for the same address, keeping the
                    ' highest 序号. For example, if rows 5 and 9 share 小区名称, 楼号, 单元号, 室号 and 业务员,
                    ' row 5 is deleted and row 9 stays. The inner select is wrapped as the derived
                    ' table a because MySQL refuses a DELETE whose subquery reads the target table
                    ' directly.
                    cmd = New MySqlCommand("delete from " & TBkhxxcc & " where 序号 in (select 序号 from " & " (select * from " & TBkhxxcc & " where (小区名称,楼号,单元号,室号,业务员) in (select 小区名称,楼号,单元号,室号,业务员 from " & TBkhxxcc & " group by 小区名称,楼号,单元号,室号,业务员 having count(*) >1) and 序号 not in (select max(序号) from " & TBkhxxcc & " group by 小区名称,楼号,单元号,室号,业务员 having count(*)>1))a)" & vbCrLf, conn)
                    RowsAffected = cmd.ExecuteNonQuery()

                    ' With each person's own repeats gone, the remaining duplicates are addresses
                    ' recorded by more than one 业务员. All such rows are listed, and the ORDER BY
                    ' keeps rows for the same address together.
                    myDA = New MySqlDataAdapter("select * from " & TBkhxxcc & " where (小区名称,楼号,单元号,室号) in (select 小区名称,楼号,单元号,室号 from " & TBkhxxcc & " group by 小区名称,楼号,单元号,室号 having count(*) > 1) ORDER BY 小区名称 DESC, 楼号 ASC, 单元号 ASC, 室号 ASC", conn)
                    Dim dt = New DataTable
                    myDA.Fill(dt)

                    DataGridView_XS1.Columns.Clear()
                    DataGridView_XS1.DataSource = dt
                Else
                    ' Lists the signed-in 业务员's rows at addresses that occur more than once in the
                    ' whole table, counting other people's entries. Nothing is deleted on this
                    ' path.
                    myDA = New MySqlDataAdapter("select * from " & TBkhxx & " where 业务员= @yw AND (小区名称,楼号,单元号,室号) in (select 小区名称,楼号,单元号,室号 from " & TBkhxx & " group by 小区名称,楼号,单元号,室号 having count(*) > 1) ORDER BY 小区名称 DESC, 楼号 ASC, 单元号 ASC, 室号 ASC", conn)
                    myDA.SelectCommand.Parameters.AddWithValue("@yw", Sign_FullName)

                    Dim dt = New DataTable
                    myDA.Fill(dt)

                    DataGridView_XS1.Columns.Clear()
                    DataGridView_XS1.DataSource = dt
                End If

            Case "库房——请选择"
                DataGridView_KF1.Visible = False
                Return

            Case "库房——库房列表"
                Open_Form_List()

            Case "库房——入库"
                Button_KF_UP.Visible = True
                DataGridView_KF1.Visible = True
                GroupBox_KFBW.Visible = True
                Return

            Case "库房——出库"
                Button_KF_UP.Visible = True
                DataGridView_KF1.Visible = True
                GroupBox_KFBW.Visible = True

            Case "库房——查询库存"
                DataGridView_KF1.Visible = True

            Case "库房——录入编码表"
                Open_Form_BMB()

            Case "库房——浏览编码表"
                DataGridView_KF1.Visible = True

                Dim myDA As MySqlDataAdapter
                DataGridView_KF1.DataSource = Nothing
                ' Loads the whole of TBbm into the warehouse grid, replacing whatever it showed.
                myDA = New MySqlDataAdapter("select * from " & TBbm, conn)
                '新建一个数据表，由数据适配器填充，然后绑定到表格
                Dim dt = New DataTable
                myDA.Fill(dt)

                DataGridView_KF1.Columns.Clear()
                DataGridView_KF1.DataSource = dt


            Case "采购——请选择"
                Return
            Case "采购——供货方列表"
                Open_Form_List()

            Case "采购——新建申购单"
                Button_CG_UP.Visible = True
            Case "采购——申购单转入库"
                Button_CG_UP.Visible = True

            Case "生产——请选择"
                Return
            Case "生产——生产部门列表"
                Open_Form_List()
            Case "生产——新建生产任务单"
                Button_SC_UP.Visible = True
                GroupBox_SCBT.Visible = True
                DataGridView_SC1.Visible = True
            Case "生产——查询生产任务单"
                GroupBox_SCBT.Visible = True
                DataGridView_SC1.Visible = True
            Case "生产——审核生产任务单"
                GroupBox_SCBT.Visible = True
                DataGridView_SC1.Visible = True
            Case "生产——新建生产派工单"
                Button_SC_UP.Visible = True
                GroupBox_SCBT.Visible = True
                DataGridView_SC1.Visible = True
                DataGridView_SC2.Visible = True

            Case "生产——查询生产派工单"
                GroupBox_SCBT.Visible = True
                DataGridView_SC1.Visible = True
                DataGridView_SC2.Visible = True

            Case "技术——请选择"
                Return
            Case "技术——技术部门列表"
                Open_Form_List()

            Case "财务——请选择"
                Return
            Case "财务——财务部门列表"
                Open_Form_List()

            Case "设置——请选择"
                Return
            Case "设置——编辑用户参数表"
                Open_Form_Usercs()

            ' These two pages only show their tabs; the reset above has already run.
            Case "交流"
            Case "帮助"

            ' Any title not handled above, including an empty one, ends with a notice after the
            ' page has already been cleared.
            Case Else
                MsgBox(CurrentTitle & "：该项功能还在开发中……")
        End Select
    End Sub
    ''' <summary>
    ''' Resets the controls that Set_DQJM's cases switch on. Only the buttons, group boxes and grids
    ''' listed here start hidden on each page.
    ''' </summary>
    Private Sub Hide_All()
        '-------- 销售业务--------
        Button_XS_DelOne.Visible = False
        Button_XS_UP.Visible = False
        Button_XS_Reset.Visible = False
        '-------- 库房业务--------
        Button_KF_UP.Visible = False
        GroupBox_KFBT.Visible = False
        DataGridView_KF1.Visible = False
        GroupBox_KFBW.Visible = False
        '-------- 采购业务--------
        Button_CG_UP.Visible = False
        '-------- 生产业务--------
        Button_SC_UP.Visible = False
        GroupBox_SCBT.Visible = False
        DataGridView_SC1.Visible = False
        DataGridView_SC2.Visible = False
    End Sub

    ''' <summary>
    ''' True from minimizing until the window comes back.
    ''' </summary>
    Private WasMinimized As Boolean

    ''' <summary>
    ''' LoadDown stops this from running during start-up. Minimizing only closes child forms; coming
    ''' back from it rebuilds the current page, which opens them again and runs its queries again.
    ''' Other resizes leave the page and what was entered on it as they are.
    ''' </summary>
    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If LoadDown = True Then
            If WindowState = FormWindowState.Minimized Then
                Close_AllForm()
                WasMinimized = True
            ElseIf WasMinimized Then
                WasMinimized = False
                Set_DQJM()
            End If
        End If
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As EventArgs) Handles Me.FormClosing
        ' Child forms are closed before the main window goes, so none stay open behind it.
        Close_AllForm()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Double

        ' InstallKey names the registry branch under HKCU\SOFTWARE that holds every setting read
        ' below. Changing it leaves previously saved settings unread.
        InstallKey = "PRIVOTIX"    '*************  程序名称 *******************'
        NOWVER = 20220324.1

        ' Set_DQJM reuses METEXT as the start of every window title.
        METEXT = "PRIVOTIX_君控ERP内测版（Ver：" & NOWVER & "）"
        Me.Text = METEXT
        key = Registry.CurrentUser
        ' CreateSubKey opens the key if it exists and creates it otherwise. On a first run the
        ' keys are empty, so every read below returns Nothing and its field stays unset.
        Tempkey = key.CreateSubKey("SOFTWARE\JK_Temp")
        subkey = key.CreateSubKey("SOFTWARE\" & InstallKey)
        userkey = key.CreateSubKey("SOFTWARE\" & InstallKey & "\user")
        Unkey = key.CreateSubKey("SOFTWARE\JK_Uninstall")

        If IsNothing(userkey.GetValue(InstallKey & "_MYSQL")) = False Then
            TextBox_MYSQL.Text = userkey.GetValue(InstallKey & "_MYSQL")
        End If
        If IsNothing(userkey.GetValue(InstallKey & "_DBName")) = False Then
            TextBox_DBName.Text = userkey.GetValue(InstallKey & "_DBName")
        End If

        Label_FullName.Text = ""
        If IsNothing(userkey.GetValue(InstallKey & "_Users")) = False Then
            ComboBox_User.Items.Clear()
            '---- 用户名列表 ----
            ReDim UserFullNamelist(Val(userkey.GetValue(InstallKey & "_Users")))
            ' i is a Double, but whole values concatenate without decimals, so the keys read
            ' _User0, _User1 and so on.
            For i = 0 To Val(userkey.GetValue(InstallKey & "_Users")) - 1
                If IsNothing(userkey.GetValue(InstallKey & "_User" & i)) = False Then
                    ComboBox_User.Items.Add(userkey.GetValue(InstallKey & "_User" & i))
                End If
                If IsNothing(userkey.GetValue(InstallKey & "_UserName" & i)) = False Then
                    UserFullNamelist(i) = userkey.GetValue(InstallKey & "_UserName" & i)
                End If
            Next
            If IsNothing(userkey.GetValue(InstallKey & "_LastUserID")) = False Then
                ' This raises SelectedIndexChanged before LoadDown is set, so the handler ignores
                ' it. _LastUserID is not rewritten, and Label_FullName stays blank until the user
                ' picks again.
                ComboBox_User.SelectedIndex = Val(userkey.GetValue(InstallKey & "_LastUserID"))
            End If
        End If

        DataGridView_User.ColumnHeadersHeight = 40
        DataGridView_User.RowTemplate.Height = 40
        DataGridView_User.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView_User.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader

        DataGridView_XS1.ColumnHeadersHeight = 40
        DataGridView_XS1.RowTemplate.Height = 40
        DataGridView_XS1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView_XS1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader

        DataGridView_KF1.ColumnHeadersHeight = 40
        DataGridView_KF1.RowTemplate.Height = 40
        DataGridView_KF1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView_KF1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader

        Delay(100)

        ' Two codes are generated, but only Sign_YZM is compared in this file, in
        ' TextBox_YZM_TextChanged.
        Sign_YZM = GetYZM()
        Sign_YZM2 = GetYZM()

        ComboBox_KQ.SelectedIndex = 0
        ComboBox_XS.SelectedIndex = 0
        ComboBox_KF.SelectedIndex = 0
        ComboBox_CG.SelectedIndex = 0
        ComboBox_SC.SelectedIndex = 0
        ComboBox_JS.SelectedIndex = 0
        ComboBox_CW.SelectedIndex = 0
        ComboBox_SZ.SelectedIndex = 0

        ' LoadDown is set last, so the resize and user-selection handlers, which check it, skip
        ' the events raised while the form is set up above.
        LoadDown = True

        TextBox_PW.Focus()

    End Sub

    ''' <summary>
    ''' Saves the chosen index as _LastUserID for the next start, and shows the full name held at
    ''' the same index of UserFullNamelist.
    ''' </summary>
    Private Sub ComboBox_User_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_User.SelectedIndexChanged
        If LoadDown = True Then
            userkey.SetValue(InstallKey & "_LastUserID", ComboBox_User.SelectedIndex)
            Label_FullName.Text = UserFullNamelist(ComboBox_User.SelectedIndex)
        End If
    End Sub
    ''' <summary>
    ''' Checked on every keystroke: the moment the text equals Sign_YZM, the sign-in button is shown
    ''' and clicked with no further input. Partial or extra characters never match.
    ''' </summary>
    Private Sub TextBox_YZM_TextChanged(sender As Object, e As EventArgs) Handles TextBox_YZM.TextChanged
        '------------- 验证码 ----------
        If TextBox_YZM.Text = Sign_YZM Then
            Button_SignIn.Visible = True
            Button_SignIn.PerformClick()
        End If
    End Sub

End Class
