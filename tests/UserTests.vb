''' <summary>User management on the 设置 tab: the user table, 注册, 修改信息, 删除 and 重置密码.</summary>
Public Class UserTests
    ''' <summary>Presses 获取验证码 of 用户管理 and types the code that it mailed.</summary>
    Private Function SecondCode() As String
        ' Mail records what the mail server printed while the button ran. The one expected box
        ' confirms the send, and the mailed code is then typed in. The mail text is returned so
        ' callers can check its recipient.
        Dim texts As List(Of String) = Nothing
        Dim mailText = Mail(Sub() texts = Click(Main.Button_GetYZM2))
        Assert.Equal({"验证码已发送"}, texts)
        Fill(Main.TextBox_YZM2, Code(mailText))
        Return mailText
    End Function

    Private Function Accounts(name As String) As DataTable
        Return Query("SELECT 用户姓名, 收件箱地址 FROM ptest.ptest_user WHERE 用户帐号 = @p0", name)
    End Function

    ''' <summary>
    ''' The account is matched by user name alone, whatever its host.
    ''' </summary>
    Private Function OnServer(name As String) As Boolean
        Return Query("SELECT 1 FROM mysql.user WHERE user = @p0", name).Rows.Count > 0
    End Function

    <Fact>
    Public Sub UserTableShowsTheAccountsAndRegisterAddsAnAccountWithTheSecondCode()
        Ready()
        Run(Sub() Main.TabControl1.SelectedTab = Main.TabPage8)
        ' Button_QX loads the user table into the grid. clerk is there because Ready added it on
        ' first use.
        Click(Main.Button_QX)
        Assert.Contains("clerk", CType(Main.DataGridView_User.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("用户帐号"))))
        Assert.Equal(36, Main.DataGridView_User.Columns.Count)

        Click(Main.Label_CREATE_USER)
        Main.ComboBox_User2.Text = "clerk"
        Main.TextBox_FullName.Text = "新人"
        Main.TextBox_PW1.Text = "New#2026"
        Main.TextBox_PW2.Text = "New#2026"
        Main.TextBox_MailToAdd.Text = "new@example.com"
        ' Checks run in this order: a missing code, then a wrong code, then the account checks.
        Assert.Equal({"请先获取并输入验证码"}, Click(Main.Button_OK))
        Fill(Main.TextBox_YZM2, "1")
        Assert.Equal({"验证码错误，请重新获取并输入"}, Click(Main.Button_OK))
        ' The code is mailed to the address typed in TextBox_MailToAdd.
        Assert.Contains("To: new@example.com", SecondCode())
        Assert.True(Main.Label_YZMOK2.Visible)
        Assert.Equal({"警告：该用户已存在！"}, Click(Main.Button_OK))
        Main.ComboBox_User2.Text = "u_new"
        Main.TextBox_PW2.Text = "Other#2026"
        ' A fresh code is fetched before every press of 确定 below.
        SecondCode()
        Assert.Equal({"您两次输入的新密码不一致，请重新输入！"}, Click(Main.Button_OK))
        ' The password mismatch is rejected before any server account is created.
        Assert.False(OnServer("u_new"))

        Main.TextBox_PW2.Text = "New#2026"
        SecondCode()
        Dim texts As List(Of String) = Nothing
        Assert.Contains("To: new@example.com", Mail(Sub() texts = Click(Main.Button_OK)))
        Assert.Equal({"新用户注册成功"}, texts)
        Assert.True(OnServer("u_new"))
        ' The new account holds none of the CREATE, DROP or GRANT rights.
        Assert.Equal({"N", "N", "N"}, Query("SELECT Create_priv, Drop_priv, Grant_priv FROM mysql.user WHERE user = 'u_new'").Rows(0).ItemArray)
        Assert.Equal({"新人", "new@example.com"}, Accounts("u_new").Rows(0).ItemArray)
        Assert.Contains("u_new", Main.ComboBox_User.Items.Cast(Of String)())
        Assert.Contains("u_new", CType(Main.DataGridView_User.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("用户帐号"))))

        Main.ComboBox_User2.Text = "u_long"
        Main.TextBox_FullName.Text = "一二三四五六七八九十百"
        SecondCode()
        ' An 11-character name is too long for 用户姓名, and the server's error is shown after 注册失败.
        ' No row in the user table is left behind.
        Assert.Equal({"注册失败：Data too long for column '用户姓名' at row 1"}, Click(Main.Button_OK))
        Assert.Empty(Accounts("u_long").Rows)
    End Sub

    <Fact>
    Public Sub UpdateChangesNameAndMailboxDeleteRemovesAccountAndRowAndResetEndsInItsMessage()
        Ready()
        AddAccount("u_edit", "Edit#2026", "edit@example.com", "编辑")

        ' An empty list means signing in as the new account showed no message box.
        Assert.Empty(SignIn("u_edit", "Edit#2026"))
        Run(Sub() Main.TabControl1.SelectedTab = Main.TabPage8)
        ' 修改信息 starts filled with the signed-in account's own values.
        Click(Main.Label_MUP)
        Assert.Equal({"u_edit", "编辑", "edit@example.com"}, {Main.ComboBox_User2.Text, Main.TextBox_FullName.Text, Main.TextBox_MailToAdd.Text})
        Main.TextBox_FullName.Text = "一二三四五六七八九十百"
        SecondCode()
        ' The row number in the server's message is matched loosely with a pattern.
        Assert.Matches("^修改失败：Data too long for column '用户姓名' at row \d+$", Assert.Single(Click(Main.Button_OK)))
        Main.TextBox_FullName.Text = "改名"
        Main.TextBox_MailToAdd.Text = "edit2@example.com"
        Main.TextBox_PW0.Text = "wrong"
        Main.TextBox_PW1.Text = "Edit#2027"
        Main.TextBox_PW2.Text = "Edit#2027"
        Assert.Contains("To: edit2@example.com", SecondCode())
        ' A wrong original password still lets the name and mailbox update go through. Only the
        ' password change fails, and its message comes second.
        Assert.Equal({"当前用户的姓名和收件箱地址已更新！", "当前用户密码修改失败：原密码错误，请重新输入"}, Click(Main.Button_OK))
        Assert.Equal({"改名", "edit2@example.com"}, Accounts("u_edit").Rows(0).ItemArray)

        ' u_edit is signed in at this point, so Ready signs the administrator back in.
        Ready()
        Run(Sub() Main.TabControl1.SelectedTab = Main.TabPage8)
        Click(Main.Label_DROP_USER)
        Pick(Main.ComboBox_User2, "u_edit")
        Assert.Equal("改名", Main.TextBox_FullName.Text)
        ' The code for 删除 goes to the administrator's mailbox set at 开户, not to the account being
        ' deleted.
        Assert.Contains("To: admin@example.com", SecondCode())
        ' Answering No keeps the server account.
        Assert.Equal({"您确定要删除该用户吗？"}, Click(Main.Button_OK, MsgBoxResult.No))
        Assert.True(OnServer("u_edit"))
        SecondCode()
        Assert.Equal({"您确定要删除该用户吗？", "已删除并通知该用户！"}, Click(Main.Button_OK))
        Assert.False(OnServer("u_edit"))
        Assert.Empty(Accounts("u_edit").Rows)
        Assert.DoesNotContain("u_edit", Main.ComboBox_User2.Items.Cast(Of String)())

        ' 重置密码 for clerk ends with the password-format failure message.
        Click(Main.Label_ResetPW)
        Pick(Main.ComboBox_User2, "clerk")
        SecondCode()
        Assert.Equal({"密码重置失败：请检查密码格式！"}, Click(Main.Button_OK))
    End Sub
End Class
