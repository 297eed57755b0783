Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient

''' <summary>
''' Drives the program's own forms as a user does: types into controls, fires the handlers of
''' buttons, menus and grid cells, answers the MsgBox dialogs, and reads the codes that the mail
''' server (stubs/services.sh) received.
''' </summary>
Module Ui
    Public Const Admin As String = "z10000000000"
    Public Const Db As String = "ptest"
    Public Const ClerkPassword As String = "Clerk#2026"
    Public ReadOnly AdminPassword As String = If(Environment.GetEnvironmentVariable("PRIVOTIX_ADMIN_PW"), "Admin#2026")
    Private ReadOnly MailLog As String = Path.Combine(If(Environment.GetEnvironmentVariable("PRIVOTIX_SERVICES"), "/tmp/privotix"), "mail.log")
    Private Started As Boolean

    ''' <summary>The main window, shown on first use over a fresh registry and fresh test databases.</summary>
    Public ReadOnly Property Main As Form1
        Get
            If Not Started Then
                Started = True
                Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\PRIVOTIX", False)
                For Each name In {Db, Db & "_open", Db & "_tables", Db & "_drop", Db & "_bare", Db & "_none"}
                    Query("DROP DATABASE IF EXISTS " & name)
                Next
                Query("DROP USER IF EXISTS 'clerk'@'%', 'u_new'@'%', 'u_long'@'%', 'u_edit'@'%', 'u_norow'@'%'")
                Module1.Form_Main.Show()
                Application.DoEvents()
            End If
            Return Module1.Form_Main
        End Get
    End Property

    ''' <summary>Runs an action, answers every MsgBox it shows and returns their texts.</summary>
    Public Function Run(action As Action, Optional answer As MsgBoxResult = MsgBoxResult.Yes) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
                    If seen.Add(box) Then texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.DialogResult = CType(answer, DialogResult)
                Next
            End Sub
        timer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Private Sub Raise(target As Object, method As String, args As EventArgs)
        Dim m = target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing)
        m.Invoke(target, {args})
    End Sub

    Public Function Click(ctl As Control, Optional answer As MsgBoxResult = MsgBoxResult.Yes) As List(Of String)
        Return Run(Sub() Raise(ctl, "OnClick", EventArgs.Empty), answer)
    End Function

    ''' <summary>Clicks the content of a grid cell: it becomes the current cell, then the grid's click events fire.</summary>
    Public Function ClickCell(grid As DataGridView, column As Integer, row As Integer) As List(Of String)
        Return Run(Sub()
                       grid.CurrentCell = grid(column, row)
                       Raise(grid, "OnCellClick", New DataGridViewCellEventArgs(column, row))
                       Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(column, row))
                   End Sub)
    End Function

    Public Function Fill(ctl As Control, text As String) As List(Of String)
        Return Run(Sub() ctl.Text = text)
    End Function

    ''' <summary>Chooses a menu item; an item already chosen is chosen again through the menu's first item.</summary>
    Public Function Pick(box As ComboBox, item As String) As List(Of String)
        If box.Text = item Then Run(Sub() box.SelectedIndex = 0)
        Return Run(Sub() box.SelectedIndex = box.Items.IndexOf(item))
    End Function

    ''' <summary>Shows a department tab and chooses an item of its menu.</summary>
    Public Function Page(tab As TabPage, box As ComboBox, item As String) As List(Of String)
        If Main.TabControl1.SelectedTab IsNot tab Then Run(Sub() Main.TabControl1.SelectedTab = tab)
        Return Pick(box, item)
    End Function

    ''' <summary>Runs an action and returns what the mail server printed meanwhile (SendMail waits for it).</summary>
    Public Function Mail(action As Action) As String
        Dim before = New FileInfo(MailLog).Length
        action()
        Threading.Thread.Sleep(100)
        Using s As New FileStream(MailLog, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            s.Seek(before, SeekOrigin.Begin)
            Return New StreamReader(s).ReadToEnd()
        End Using
    End Function

    ''' <summary>The verification code in a mail's subject (验证码 followed by six digits).</summary>
    Public Function Code(mailText As String) As String
        Dim found = Regex.Matches(mailText, "=E9=AA=8C=E8=AF=81=E7=A0=81(\d{6})")
        Return If(found.Count = 0, "", found(found.Count - 1).Groups(1).Value)
    End Function

    ''' <summary>Runs SQL as the administrator on its own connection; values are @p0, @p1, ...</summary>
    Public Function Query(sql As String, ParamArray values() As Object) As DataTable
        Using connection As New MySqlConnection("server=127.0.0.1;user id=" & Admin & ";password=" & AdminPassword & ";pooling=false")
            Dim command As New MySqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim table As New DataTable
            Call New MySqlDataAdapter(command).Fill(table)
            Return table
        End Using
    End Function

    Public Function Signed() As Boolean
        Return Main.Button_SignOut.Visible
    End Function

    Public Sub SignOut()
        If Signed() Then Click(Main.Button_SignOut)
    End Sub

    ''' <summary>Types server, database, account and password and presses 获取验证码.</summary>
    Public Function AskCode(account As String, password As String, database As String, Optional ByRef mailText As String = Nothing) As List(Of String)
        SignOut()
        Main.TextBox_MYSQL.Text = "127.0.0.1"
        Main.TextBox_DBName.Text = database
        Main.ComboBox_User.Text = account
        Main.TextBox_PW.Text = password
        Dim texts As List(Of String) = Nothing
        mailText = Mail(Sub() texts = Click(Main.Button_GetYZM))
        Return texts
    End Function

    ''' <summary>Asks for a code and types the mailed code into 验证码.</summary>
    Public Function SignIn(Optional account As String = Admin, Optional password As String = Nothing, Optional database As String = Db) As List(Of String)
        Dim mailText As String = Nothing
        Dim texts = AskCode(account, If(password, AdminPassword), database, mailText)
        texts.AddRange(Fill(Main.TextBox_YZM, Code(mailText)))
        Return texts
    End Function

    ''' <summary>开户 as the administrator: a database that does not exist yet, then the company and mail fields.</summary>
    Public Function OpenAccount(database As String) As List(Of String)
        Dim texts = AskCode(Admin, AdminPassword, database)
        Main.TextBox_GSName.Text = "测试公司"
        Main.TextBox_MailFormSmtp.Text = "127.0.0.1"
        Main.TextBox_MailFormAdd.Text = "admin@example.com"
        Main.TextBox_MailFormPW.Text = "mailpw"
        texts.AddRange(Click(Main.Button_Create))
        Return texts
    End Function

    ''' <summary>Types a code into the code form (编码3 typed, not automatic) and presses 确定.</summary>
    Public Sub AddCode(code1 As String, code2 As String, code3 As String, name As String)
        Dim form = Module1.Form_BMB
        form.CheckBox_BM3_Auto.Checked = False
        form.CodeCombo1.Text = code1
        form.CodeCombo2.Text = code2
        form.CodeCombo3.Text = code3
        form.CodeBox4.Text = name
        Assert.Empty(Click(form.Button_OK))
    End Sub

    ''' <summary>The administrator's table buttons, in an order in which each table it copies exists.</summary>
    Public Function TableButtons() As Button()
        Return {Main.Button_Create_TBusercs, Main.Button_Create_TBlist, Main.Button_Create_TBkhxx, Main.Button_Create_TBkhxxcc,
                Main.Button_Create_TBbm, Main.Button_Create_TBzkc, Main.Button_Create_TBrk, Main.Button_Create_TBck,
                Main.Button_Create_TBsg, Main.Button_Create_TBscrw, Main.Button_Create_TBscpg, Main.Button_Create_TBxsd}
    End Function

    ''' <summary>
    ''' Signs the administrator in on the shared test database. On first use the database is opened,
    ''' given all its tables, and a second account, clerk (店员), is added to the server and the user table.
    ''' </summary>
    Public Sub Ready()
        If Signed() AndAlso DBName = Db AndAlso Main.Text.Contains("系统管理员") Then Return
        If Query("SHOW DATABASES LIKE @p0", Db).Rows.Count = 0 Then
            OpenAccount(Db)
            SignIn()
            For Each b In TableButtons()
                Click(b)
            Next
            AddAccount("clerk", ClerkPassword, "clerk@example.com", "店员")
        End If
        SignIn()
    End Sub

    ''' <summary>Test data: an account on the server, with the rights 注册 grants, and its row in the shared user table, filled as 注册 fills it.</summary>
    Public Sub AddAccount(name As String, password As String, mailbox As String, fullName As String)
        Query("CREATE USER '" & name & "'@'%' IDENTIFIED BY '" & password & "'; GRANT SELECT, INSERT, UPDATE, DELETE, RELOAD ON *.* TO '" & name & "'@'%'")
        Query("INSERT INTO ptest.ptest_user (数据库名称, 本表名称, 本表备注, 公司名称, 发件箱smtp, 发件箱地址, 发件箱密码, 用户帐号, 收件箱地址, 用户姓名) " &
              "SELECT 数据库名称, 本表名称, 本表备注, 公司名称, 发件箱smtp, 发件箱地址, 发件箱密码, @p1, @p2, @p3 FROM ptest.ptest_user WHERE 用户帐号 = @p0", Admin, name, mailbox, fullName)
    End Sub
End Module
