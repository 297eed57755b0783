''' <summary>开户, 获取验证码, signing in and out, and the saved accounts after a restart.</summary>
Public Class SignInTests
    <Fact>
    Public Sub OpenAccountCreatesDatabaseUserTableAndAdministrator()
        ' For a database that does not yet exist, a message first allows signing in without a
        ' code, then the account is opened; its single user row holds the company, SMTP host,
        ' account, mailbox and the administrator's full name.
        Dim texts = OpenAccount("ptest_open")
        Assert.Equal({"未发现主数据库ptest_open，本次免验证码登录，请检查主数据库名称，或需开户。", "开户成功，请重新登录！"}, texts)
        Dim row = Query("SELECT 公司名称, 发件箱smtp, 用户帐号, 收件箱地址, 用户姓名 FROM ptest_open.ptest_open_user").Rows.Cast(Of DataRow).Single()
        Assert.Equal({"测试公司", "127.0.0.1", Admin, "admin@example.com", "系统管理员"}, row.ItemArray.Select(Function(v) CStr(v)))
    End Sub

    <Fact>
    Public Sub OpenAccountRefusesAnEmptyFieldAndAClosedConnection()
        Ready()
        ' After a normal code request on the existing database, Create answers that no server is
        ' connected; the field check is reached with the missing database, where the empty mailbox
        ' is refused and no database is created.
        AskCode(Admin, AdminPassword, Db)
        Assert.Equal({"请先连接服务器"}, Click(Main.Button_Create))
        AskCode(Admin, AdminPassword, "ptest_none")
        Main.TextBox_GSName.Text = "测试公司"
        Main.TextBox_MailFormSmtp.Text = "127.0.0.1"
        Main.TextBox_MailFormAdd.Text = ""
        Assert.Equal({"警告：信息不完整，无法创建！"}, Click(Main.Button_Create))
        Assert.Empty(Query("SHOW DATABASES LIKE 'ptest_none'").Rows)
    End Sub

    <Fact>
    Public Sub GetCodeListsTheAccountsFillsTheMailFieldsAndMailsACode()
        Ready()
        Dim mailText As String = Nothing
        ' Accounts are listed in table order with the administrator and clerk first; both user
        ' combos mirror the list, and the registry keeps the count, with the clerk and its full
        ' name stored at index 1.
        Assert.Empty(AskCode(Admin, AdminPassword, Db, mailText))
        Dim accounts = Query("SELECT 用户帐号 FROM ptest.ptest_user").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
        Assert.Equal({Admin, "clerk"}, accounts.Take(2))
        Assert.Equal(accounts, Main.ComboBox_User.Items.Cast(Of String)())
        Assert.Equal(accounts, Main.ComboBox_User2.Items.Cast(Of String)())
        Dim key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\PRIVOTIX\user")
        Assert.Equal(accounts.Count, CInt(key.GetValue("PRIVOTIX_Users")))
        Assert.Equal("clerk", key.GetValue("PRIVOTIX_User1"))
        Assert.Equal("店员", key.GetValue("PRIVOTIX_UserName1"))
        Assert.Equal("系统管理员", Main.Label_FullName.Text)
        Assert.Equal({"测试公司", "127.0.0.1", "admin@example.com"}, {Main.TextBox_GSName.Text, Main.TextBox_MailFormSmtp.Text, Main.TextBox_MailFormAdd.Text})
        Assert.Equal("验证码已发送……", Main.Label_YZMTS.Text)
        Assert.Contains("To: admin@example.com", mailText)
        ' The mail goes to the administrator's mailbox, and the code read from it must be exactly
        ' six digits.
        Assert.Matches("^\d{6}$", Code(mailText))
    End Sub

    <Fact>
    Public Sub GetCodeRefusesAWrongPasswordAMissingUserTableAndAnAccountWithoutARowAndReportsAFailedMail()
        Ready()
        ' Failures in turn: a wrong password, a database with no user table, and a login with
        ' SELECT rights but no user row, which raises a warning and sends no mail.
        Assert.Equal({"未能连接到服务器：请检查用户名和密码"}, AskCode(Admin, "wrong", Db))
        Query("CREATE DATABASE IF NOT EXISTS ptest_bare")
        Assert.Equal({"未发现用户权限表，本次免验证码登录，请检查主数据库名称，或需开户。"}, AskCode(Admin, AdminPassword, "ptest_bare"))
        Query("CREATE USER IF NOT EXISTS 'u_norow'@'%' IDENTIFIED BY 'Norow#2026'; GRANT SELECT ON *.* TO 'u_norow'@'%'")
        Dim mailText As String = Nothing
        Assert.Equal({"警告：用户权限表中未找到当前用户记录，请联系管理员！"}, AskCode("u_norow", "Norow#2026", Db, mailText))
        Assert.Equal("", mailText)
        Query("UPDATE ptest.ptest_user SET 发件箱smtp = '127.0.0.2' WHERE 用户帐号 = 'clerk'")
        Try
            Assert.Empty(AskCode("clerk", ClerkPassword, Db, mailText))
            Assert.Equal("验证码发送失败！", Main.Label_YZMTS.Text)
        Finally
            Query("UPDATE ptest.ptest_user SET 发件箱smtp = '127.0.0.1' WHERE 用户帐号 = 'clerk'")
        End Try
    End Sub

    <Fact>
    Public Sub TheMailedCodeSignsInAWrongOneDoesNotAndSignOutReturns()
        Ready()
        Dim mailText As String = Nothing
        AskCode(Admin, AdminPassword, Db, mailText)
        Dim code = Ui.Code(mailText)
        ' A wrong code is built by changing the last digit, a trailing 0 to 1 and any other digit
        ' to 0, so it always differs from the mailed code.
        Fill(Main.TextBox_YZM, If(code.EndsWith("0"), code.Substring(0, 5) & "1", code.Substring(0, 5) & "0"))
        Assert.False(Signed())
        Assert.Empty(Fill(Main.TextBox_YZM, code))
        Assert.True(Signed())
        Assert.Contains("——测试公司：系统管理员", Main.Text)
        ' The administrator sees the settings combo and GroupBox_Drop on TabPage8; after signing
        ' out both are hidden, the sign-in box asks 请登录, and the title drops the full name.
        Run(Sub() Main.TabControl1.SelectedTab = Main.TabPage8)
        Assert.True(Main.ComboBox_SZ.Visible)
        Assert.True(Main.GroupBox_Drop.Visible)
        Click(Main.Button_SignOut)
        Assert.False(Signed())
        Assert.Equal("请登录", Main.GroupBox_Sign.Text)
        Assert.False(Main.ComboBox_SZ.Visible)
        Assert.DoesNotContain("系统管理员", Main.Text)
    End Sub

    <Fact>
    Public Sub AnotherUserSignsInWithoutTheAdministratorsButtons()
        Ready()
        ' The clerk signs in with no message, and the title shows the clerk's full name; the
        ' settings controls stay hidden while the sales selector is shown.
        Assert.Empty(SignIn("clerk", ClerkPassword))
        Assert.Contains("——测试公司：店员", Main.Text)
        Run(Sub() Main.TabControl1.SelectedTab = Main.TabPage8)
        Assert.False(Main.ComboBox_SZ.Visible)
        Assert.False(Main.GroupBox_Drop.Visible)
        Run(Sub() Main.TabControl1.SelectedTab = Main.TabPage2)
        Assert.True(Main.ComboBox_XS.Visible)
        SignOut()
    End Sub

    <Fact>
    Public Sub AfterARestartTheSavedAccountsAreListedAndChoosingOneShowsItsFullName()
        Ready()
        AskCode(Admin, AdminPassword, Db)
        ' A second window reads the saved accounts, lists the same entries as the main window, and
        ' shows the clerk's full name when clerk is picked; Using disposes that window at the end.
        Using restarted As New Form1
            restarted.Show()
            Application.DoEvents()
            Assert.Equal(Main.ComboBox_User.Items.Cast(Of String)(), restarted.ComboBox_User.Items.Cast(Of String)())
            Assert.Empty(Pick(restarted.ComboBox_User, "clerk"))
            Assert.Equal("店员", restarted.Label_FullName.Text)
        End Using
    End Sub
End Class
