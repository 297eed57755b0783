Imports MySql.Data.MySqlClient
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Signs a user in with an emailed six-digit code, creates the main database and user table on
    ''' first use, and prepares the user-management modes. Button_GetYZM_Click connects with the
    ''' typed server, account and password, checks that DBName and TBuser exist, reloads the account
    ''' list, copies the user's row into the Sign_* fields, closes the connection and mails
    ''' Sign_YZM. Button_SignIn_Click then reconnects, runs USE on DBName and unlocks the department
    ''' menus; Button_SignOut_Click reverses this. The handlers share conn, cmd, RowsAffected,
    ''' Sign_*, Mode_OK and the registry key userkey, and the table names all come from
    ''' TextBox_DBName. QuoteName wraps a name in backticks and doubles any backtick inside it, so
    ''' Nothing gives ``.
    ''' </summary>
    Private Shared Function QuoteName(name As String) As String
        Return "`" & If(name, "").Replace("`", "``") & "`"
    End Function

    '获取验证码
    Private Sub Button_GetYZM_Click(sender As Object, e As EventArgs) Handles Button_GetYZM.Click
        Label_Link.Text = ""
        If conn IsNot Nothing Then conn.Close() '如果已经连接数据库，则先关闭
        ' The typed account is used as the MySQL login, and the session starts in the mysql system
        ' database. With pooling=false, each Close ends the server session instead of returning it
        ' to a pool.
        Dim ConnStr As String = String.Format("server={0};user id={1}; password={2}; database=mysql; pooling=false", TextBox_MYSQL.Text, ComboBox_User.Text, TextBox_PW.Text)
        Try   '先连接服务器，再搜索数据库
            conn = New MySqlConnection(ConnStr)
            conn.Open()
            Label_Link.Text = "已连接服务器"
            Label_Link.ForeColor = Color.Green
            ' The early Exit Subs on this path and the missing-table path leave conn open, which
            ' is the state Button_Create_Click requires before it will build the database.
            If DB_Exists(DBName) = False Then
                Button_SignIn.Visible = False
                MsgBox("未发现主数据库" & DBName & "，本次免验证码登录，请检查主数据库名称，或需开户。")
                Sign_CheckYZM = False '关闭验证码开关
                Exit Sub
            Else
                '稍后 登录 时再打开主数据库
                cmd = New MySqlCommand("USE " & QuoteName(DBName), conn)
                ' Switching the session to DBName lets TB_Exists and GetFromTBuserAll use the
                ' table names unqualified.
                RowsAffected = cmd.ExecuteNonQuery
            End If
            If TB_Exists(TBuser) = False Then
                MsgBox("未发现用户权限表，本次免验证码登录，请检查主数据库名称，或需开户。")
                Sign_CheckYZM = False '关闭验证码开关
                Exit Sub
            End If
            '获取用户帐号，加入[下拉列表]
            GetFromTBuserAll()  '获取【用户权限表】中的【用户帐号】、收件箱地址加入[下拉列表]
            '获取全局信息
            Dim adap As New MySqlDataAdapter("select * from " & QuoteName(TBuser) & " where 用户帐号=@user", conn)
            adap.SelectCommand.Parameters.AddWithValue("@user", ComboBox_User.Text)
            Dim dbt As New DataTable
            adap.Fill(dbt)
            If dbt.Rows.Count = 0 OrElse IsDBNull(dbt.Rows(0).Item(0)) Then
                MsgBox("警告：用户权限表中未找到当前用户记录，请联系管理员！")
                Exit Sub
            Else
                ' Columns are read by position and follow the CREATE TABLE order in
                ' Button_Create_Click: 3 公司名称, 4 发件箱smtp, 5 发件箱地址, 6 发件箱密码, 8 收件箱地址, 9 用户姓名.
                ' Reordering the table columns would shift every value.
                Sign_GSMC = dbt.Rows(0).Item(3)
                Sign_MailFromSmtp = dbt.Rows(0).Item(4)
                Sign_MailFromAdd = dbt.Rows(0).Item(5)
                Sign_MailFromPW = dbt.Rows(0).Item(6)
                Sign_MailToAdd = dbt.Rows(0).Item(8)
                If IsDBNull(dbt.Rows(0).Item(9)) Then
                    MsgBox("警告：用户姓名尚未填写，请尽快完善信息！")
                Else
                    Sign_FullName = dbt.Rows(0).Item(9)
                End If
                ' Column 10 + i holds 权限i, so i = 5 reads column 15, 权限5. Only 权限0 to 权限31 are
                ' read; the 权限32 column is never loaded.
                For i As Integer = 0 To 31
                    If IsDBNull(dbt.Rows(0).Item(10 + i)) Then   '如果用户权限尚未制定，就设为无权限
                        Sign_QX(i) = False
                    Else
                        Sign_QX(i) = dbt.Rows(0).Item(10 + i)
                    End If
                Next
                TextBox_GSName.Text = Sign_GSMC
                TextBox_MailFormSmtp.Text = Sign_MailFromSmtp
                TextBox_MailFormAdd.Text = Sign_MailFromAdd
                TextBox_MailFormPW.Text = Sign_MailFromPW
                ' Sign_User was set in GetFromTBuserAll. If that account is not in the list,
                ' IndexOf gives -1 and the second combo box ends up with no selection.
                ComboBox_User2.SelectedIndex = ComboBox_User.Items.IndexOf(Sign_User)
            End If
            ' The connection is closed before the mail is sent, so Button_SignIn_Click must open a
            ' new one. Setting Mode_OK to 0 cancels any pending user-management action.
            conn.Close() '关闭服务器
            Label_Link.Text = ""
            Label_Link.ForeColor = Color.Red
            Mode_OK = 0 '私自登录，以防变更
            ' A new code replaces the one made in Form1_Load, so only the code in the latest mail
            ' matches. The code travels in the subject line, and the body is just the company
            ' name.
            Sign_YZM = GetYZM()
            Label_YZMTS.Text = "验证码已生成"
            If SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, Sign_MailToAdd, "验证码" & Sign_YZM, Sign_GSMC, Nothing) Then
                Label_YZMTS.Text = "验证码已发送……"
            Else
                Label_YZMTS.Text = "验证码发送失败！"
            End If
            ' Clearing the box fires TextBox_YZM_TextChanged, which clicks Button_SignIn by itself
            ' once the typed text equals Sign_YZM.
            TextBox_YZM.Text = ""
            TextBox_YZM.Focus()
        Catch ex As MySqlException
            MsgBox("未能连接到服务器：请检查用户名和密码")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Loads every row of TBuser. It fills Userlist, UserMaillist and UserFullNamelist from columns
    ''' 7, 8 and 9 at the same index as the combo box items, and mirrors them to the registry that
    ''' Form1_Load reads on the next start. An empty table leaves the lists, combo boxes and
    ''' registry unchanged.
    ''' </summary>
    Private Sub GetFromTBuserAll()
        Dim adap As New MySqlDataAdapter("select * from " & QuoteName(TBuser), conn)      '从【用户权限表】获取【用户帐号】，加入[下拉列表]
        Dim dbt As New DataTable
        adap.Fill(dbt)
        If dbt.Rows.Count > 0 Then
            ' The typed account is saved before Items.Clear so that it can be selected again once
            ' the list is rebuilt.
            Sign_User = ComboBox_User.Text '只取用户帐号，复位一下
            ' ReDim with Count gives Count + 1 slots; the last slot is never filled.
            ReDim Userlist(dbt.Rows.Count)
            ReDim UserMaillist(dbt.Rows.Count)
            ReDim UserFullNamelist(dbt.Rows.Count)
            ComboBox_User.Items.Clear()
            ComboBox_User2.Items.Clear()
            ' Form1_Load reads this count to know how many _User and _UserName values to load.
            userkey.SetValue(InstallKey & "_Users", dbt.Rows.Count)
            For i As Integer = 0 To dbt.Rows.Count - 1
                Userlist(i) = dbt.Rows(i).Item(7)
                UserMaillist(i) = dbt.Rows(i).Item(8)
                UserFullNamelist(i) = dbt.Rows(i).Item(9)
                ComboBox_User.Items.Add(Userlist(i))
                ComboBox_User2.Items.Add(Userlist(i))
                userkey.SetValue(InstallKey & "_User" & i, Userlist(i))
                userkey.SetValue(InstallKey & "_UserName" & i, UserFullNamelist(i))
            Next
            ' When the account is found, LoadDown is already True, so
            ' ComboBox_User_SelectedIndexChanged stores the index as _LastUserID and shows the
            ' matching full name.
            ComboBox_User.SelectedIndex = ComboBox_User.Items.IndexOf(Sign_User)
        End If
    End Sub

    '验证码比对
    Private Sub Button_SignIn_Click(sender As Object, e As EventArgs) Handles Button_SignIn.Click
        ' Sign_CheckYZM is False only after Button_GetYZM_Click found no database or user table.
        ' Even then, the comparison after USE still decides whether the session is unlocked.
        If Sign_CheckYZM Then
            If TextBox_YZM.Text <> Sign_YZM Then
                MsgBox("验证码错误")
                Exit Sub
            End If
        End If
        Label_Link.Text = ""
        If conn IsNot Nothing Then conn.Close() '如果已经连接数据库，则先关闭
        Dim ConnStr As String = String.Format("server={0};user id={1}; password={2}; database=mysql; pooling=false", TextBox_MYSQL.Text, ComboBox_User.Text, TextBox_PW.Text)
        Try   '先连接服务器，再搜索数据库
            conn = New MySqlConnection(ConnStr)
            conn.Open()
            Label_Link.Text = "已连接数据库"
            Label_Link.ForeColor = Color.Green
            ' A missing DBName makes USE throw a MySqlException, which is reported below as a
            ' failed connection.
            cmd = New MySqlCommand("USE " & QuoteName(DBName), conn)
            RowsAffected = cmd.ExecuteNonQuery
            If TextBox_YZM.Text = Sign_YZM Then      '验证码比对  通过
                GroupBox_Sign.Text = "已登录"
                Label_YZMTS.Text = Sign_FullName & "已登录且获得授权"
                GroupBox_Sign.Enabled = False
                Button_SignIn.Visible = False
                Button_SignOut.Visible = True
                Button_Create.Visible = False
                GroupBox_Server.Enabled = False
                GroupBox_User.Enabled = True
                Me.Text = METEXT & "——" & Sign_GSMC & "：" & Sign_FullName
                '显示按钮
                ComboBox_KQ.Visible = True
                ComboBox_XS.Visible = True
                ComboBox_KF.Visible = True
                ComboBox_CG.Visible = True
                ComboBox_SC.Visible = True
                ComboBox_JS.Visible = True
                ComboBox_CW.Visible = True
                ' Only this exact account text shows GroupBox_Drop and the settings combo box.
                If Sign_User = "z10000000000" Then
                    GroupBox_Drop.Visible = True
                    ComboBox_SZ.Visible = True
                Else
                    GroupBox_Drop.Visible = False
                    ComboBox_SZ.Visible = False
                End If

                '更新用户列表缓存
                GetList_yg()
                GetList_md()
                GetList_kf()
                GetList_gh()
                GetList_sc()
                GetList_js()
                GetList_cw()
                Get_Usercs()
            Else '   密码 和 验证码 错误
                ' On a wrong code the new connection is closed again and a fresh Sign_YZM is made,
                ' so the old code and the cleared password must both be entered again.
                conn.Close()
                Label_Link.Text = "未连接数据库"
                Label_Link.ForeColor = Color.Red
                Mode_OK = 0 '私自登录，以防变更
                TextBox_PW.Text = ""
                TextBox_YZM.Text = ""
                Sign_YZM = GetYZM()
                GroupBox_Sign.Text = "请登陆"
                MsgBox("验证码错误，请重新获取验证码！")
            End If
        Catch ex As MySqlException
            MsgBox("未能连接到服务器：请检查用户名和密码")
            Exit Sub
        End Try
    End Sub

    '退出帐户
    Private Sub Button_SignOut_Click(sender As Object, e As EventArgs) Handles Button_SignOut.Click
        ' conn is Nothing only if no connect attempt has run. Sign-out leaves the Sign_* values,
        ' permissions and Sign_CheckYZM as they were; the next Button_GetYZM_Click replaces them.
        If conn Is Nothing Then
            MsgBox("请先连接数据库")
        Else
            conn.Close()
            '状态复位
            GroupBox_Sign.Enabled = True
            GroupBox_Sign.Text = "请登录"
            ComboBox_User.Enabled = True
            Button_SignOut.Visible = False
            Me.Text = METEXT
            '清除密码&验证码
            TextBox_PW.Text = ""
            TextBox_YZM.Text = ""
            Label_YZMTS.Text = "先输入密码， 再获取验证码"
            GroupBox_Server.Enabled = True
            GroupBox_User.Enabled = False
            Label_Link.Text = "未连接数据库"
            Label_Link.ForeColor = Color.Red
            '隐藏按钮
            ComboBox_KQ.Visible = False
            ComboBox_XS.Visible = False
            ComboBox_KF.Visible = False
            ComboBox_CG.Visible = False
            ComboBox_SC.Visible = False
            ComboBox_JS.Visible = False
            ComboBox_CW.Visible = False
            ComboBox_SZ.Visible = False
            Mode_OK = 0 '私自登录，以防变更
        End If
    End Sub

    Private Sub TextBox_MYSQL_TextChanged(sender As Object, e As EventArgs) Handles TextBox_MYSQL.TextChanged
        If LoadDown Then   '防止插入的时候产生交叉作用。   防止默认值修改注册表
            userkey.SetValue(InstallKey + "_MYSQL", TextBox_MYSQL.Text)
        End If
    End Sub


    ''' <summary>
    ''' This also runs while Form1_Load restores the text, when LoadDown is still False, so the
    ''' table names are derived at start-up without writing to the registry.
    ''' </summary>
    Private Sub TextBox_DBName_TextChanged(sender As Object, e As EventArgs) Handles TextBox_DBName.TextChanged
        If LoadDown Then   '防止插入的时候产生交叉作用。   防止默认值修改注册表
            userkey.SetValue(InstallKey + "_DBName", TextBox_DBName.Text)
        End If
        '全局调用用的
        DBName = TextBox_DBName.Text
        ' Each table name is the database name plus a suffix, so a DBName of erp gives erp_user,
        ' erp_khxx and so on. The names are not qualified with the database, so they resolve in
        ' whichever database the last USE selected.
        TBuser = TextBox_DBName.Text + "_user"
        TBusercs = TextBox_DBName.Text + "_usercs"
        TBkq = TextBox_DBName.Text + "_kq"
        TBkhxx = TextBox_DBName.Text + "_khxx"
        TBkhxxcc = TextBox_DBName.Text + "_khxxcc"
        TBxsd0 = TextBox_DBName.Text + "_xsd0"
        TBxsd1 = TextBox_DBName.Text + "_xsd1"
        TBxsd2 = TextBox_DBName.Text + "_xsd2"
        TBbm = TextBox_DBName.Text + "_bm"
        TBbm1 = TextBox_DBName.Text + "_bm1"
        TBzkc = TextBox_DBName.Text + "_zkc"
        TBrk = TextBox_DBName.Text + "_rk"
        TBck = TextBox_DBName.Text + "_ck"
        TBsg = TextBox_DBName.Text + "_sg"
        TBscrw = TextBox_DBName.Text + "_scrw"
        TBscpg = TextBox_DBName.Text + "_scpg"

        TBlist_yg = TextBox_DBName.Text + "_list_yg"
        TBlist_md = TextBox_DBName.Text + "_list_md"
        TBlist_kf = TextBox_DBName.Text + "_list_kf"
        TBlist_gh = TextBox_DBName.Text + "_list_gh"
        TBlist_sc = TextBox_DBName.Text + "_list_sc"
        TBlist_js = TextBox_DBName.Text + "_list_js"
        TBlist_cw = TextBox_DBName.Text + "_list_cw"

    End Sub

    '创建数据库和用户权限表
    Private Sub Button_Create_Click(sender As Object, e As EventArgs) Handles Button_Create.Click
        ' The connection is open only after an early exit from Button_GetYZM_Click. A full run of
        ' that handler or of sign-in closes it, and then this check stops the handler.
        If conn Is Nothing Then
            MsgBox("请先连接服务器")
            Exit Sub
        ElseIf conn.State = ConnectionState.Closed Then
            MsgBox("请先连接服务器")
            Exit Sub
        End If
        If TextBox_GSName.Text = "" Or TextBox_MailFormSmtp.Text = "" Or TextBox_MailFormAdd.Text = "" Or TextBox_MailFormPW.Text = "" Or TextBox_DBName.Text = "" Then
            MsgBox("警告：信息不完整，无法创建！")
            Exit Sub
        End If
        ' An existing database is reused, and the handler goes on to check the table.
        If DB_Exists(DBName) Then
            MsgBox("主数据库已存在")
        Else
            Try
                '创建新的数据库
                cmd = New MySqlCommand("CREATE DATABASE " & QuoteName(DBName), conn)
                RowsAffected = cmd.ExecuteNonQuery
            Catch ex As MySqlException
                MsgBox("创建新数据库警告：" & ex.Message)
                Exit Sub
            End Try
        End If
        ' This check runs before the USE below, so it looks in the session's current database:
        ' mysql after the missing-database exit, and DBName after the missing-table exit.
        If TB_Exists(TBuser) Then
            MsgBox("用户权限表已存在")
        Else
            Try
                cmd = New MySqlCommand("USE " & QuoteName(DBName), conn)
                RowsAffected = cmd.ExecuteNonQuery

                ' The column order here fixes the indexes read elsewhere: 0 to 9 are text fields,
                ' with 用户帐号 at 7 and 用户姓名 at 9, and 10 to 42 are 权限0 to 权限32.
                Dim SQL1 As String = "CREATE TABLE " & QuoteName(TBuser) + vbCrLf
                SQL1 += "(" + vbCrLf
                SQL1 += "数据库名称 VARCHAR(20)," + vbCrLf
                SQL1 += "本表名称 VARCHAR(20)," + vbCrLf
                SQL1 += "本表备注 VARCHAR(20)," + vbCrLf
                SQL1 += "公司名称 VARCHAR(50)," & vbCrLf
                SQL1 += "发件箱smtp VARCHAR(20)," + vbCrLf
                SQL1 += "发件箱地址 VARCHAR(30)," + vbCrLf
                SQL1 += "发件箱密码 VARCHAR(20)," + vbCrLf
                SQL1 += "用户帐号 VARCHAR(13)," & vbCrLf
                SQL1 += "收件箱地址 VARCHAR(30)," & vbCrLf
                SQL1 += "用户姓名 VARCHAR(10)," & vbCrLf
                '权限字段
                SQL1 += "权限0 tinyint(1)," + vbCrLf
                SQL1 += "权限1 tinyint(1)," + vbCrLf
                SQL1 += "权限2 tinyint(1)," + vbCrLf
                SQL1 += "权限3 tinyint(1)," + vbCrLf
                SQL1 += "权限4 tinyint(1)," + vbCrLf
                SQL1 += "权限5 tinyint(1)," + vbCrLf
                SQL1 += "权限6 tinyint(1)," + vbCrLf
                SQL1 += "权限7 tinyint(1)," + vbCrLf
                SQL1 += "权限8 tinyint(1)," + vbCrLf
                SQL1 += "权限9 tinyint(1)," + vbCrLf
                SQL1 += "权限10 tinyint(1)," + vbCrLf
                SQL1 += "权限11 tinyint(1)," + vbCrLf
                SQL1 += "权限12 tinyint(1)," + vbCrLf
                SQL1 += "权限13 tinyint(1)," + vbCrLf
                SQL1 += "权限14 tinyint(1)," + vbCrLf
                SQL1 += "权限15 tinyint(1)," + vbCrLf
                SQL1 += "权限16 tinyint(1)," + vbCrLf
                SQL1 += "权限17 tinyint(1)," + vbCrLf
                SQL1 += "权限18 tinyint(1)," + vbCrLf
                SQL1 += "权限19 tinyint(1)," + vbCrLf
                SQL1 += "权限20 tinyint(1)," + vbCrLf
                SQL1 += "权限21 tinyint(1)," + vbCrLf
                SQL1 += "权限22 tinyint(1)," + vbCrLf
                SQL1 += "权限23 tinyint(1)," + vbCrLf
                SQL1 += "权限24 tinyint(1)," + vbCrLf
                SQL1 += "权限25 tinyint(1)," + vbCrLf
                SQL1 += "权限26 tinyint(1)," + vbCrLf
                SQL1 += "权限27 tinyint(1)," + vbCrLf
                SQL1 += "权限28 tinyint(1)," + vbCrLf
                SQL1 += "权限29 tinyint(1)," + vbCrLf
                SQL1 += "权限30 tinyint(1)," + vbCrLf
                SQL1 += "权限31 tinyint(1)," + vbCrLf
                SQL1 += "权限32 tinyint(1)" + vbCrLf
                SQL1 += ");" + vbCrLf
                cmd = New MySqlCommand(SQL1, conn)  '创建用户权限表
                RowsAffected = cmd.ExecuteNonQuery
                '插入管理员信息
                Dim Str_T1 As String = "INSERT INTO " + QuoteName(TBuser) + "(数据库名称,本表名称,本表备注,公司名称,发件箱smtp,发件箱地址,发件箱密码,用户帐号,收件箱地址,用户姓名)VALUES("
                Dim Str_T2 As String = "@dbname,@tbname,'用户权限表',@gsname,@smtp,@fromadd,@frompw,@user,@toadd,'系统管理员')"
                cmd = New MySqlCommand(Str_T1 + Str_T2, conn)
                cmd.Parameters.AddWithValue("@dbname", DBName)
                cmd.Parameters.AddWithValue("@tbname", TBuser)
                cmd.Parameters.AddWithValue("@gsname", TextBox_GSName.Text)
                cmd.Parameters.AddWithValue("@smtp", TextBox_MailFormSmtp.Text)
                cmd.Parameters.AddWithValue("@fromadd", TextBox_MailFormAdd.Text)
                cmd.Parameters.AddWithValue("@frompw", TextBox_MailFormPW.Text)
                cmd.Parameters.AddWithValue("@user", ComboBox_User.Text)
                cmd.Parameters.AddWithValue("@toadd", TextBox_MailFormAdd.Text)
                RowsAffected = cmd.ExecuteNonQuery
            Catch ex As MySqlException
                MsgBox("创建用户权限表警告：" & ex.Message)
                Exit Sub
            End Try
        End If
        '刷新登录
        Button_SignOut.Enabled = True
        ' Calling the sign-out handler closes conn and puts the form back in its signed-out state,
        ' so the new account has to sign in from the start.
        Button_SignOut_Click(Button_SignOut, EventArgs.Empty)
        MsgBox("开户成功，请重新登录！")
    End Sub

    '获取第二个验证码
    Private Sub Button_GetYZM2_Click(sender As Object, e As EventArgs) Handles Button_GetYZM2.Click
        ' A new Sign_YZM2 is made on every click, even when Mode_OK is 0 and no mail is sent.
        ' Modes 1 and 4 mail the address typed in TextBox_MailToAdd, and modes 2 and 3 mail the
        ' signed-in user's own 收件箱地址.
        Sign_YZM2 = GetYZM()
        Select Case Mode_OK
            Case 1
                If SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, TextBox_MailToAdd.Text, "验证码" & Sign_YZM2 & "准备注册新用户，", Sign_GSMC, Nothing) Then
                    MsgBox("验证码已发送")
                Else : MsgBox("发送失败，请检查收件箱地址")
                End If
            Case 2
                If SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, Sign_MailToAdd, "验证码" & Sign_YZM2 & "准备删除旧用户，", Sign_GSMC, Nothing) Then
                    MsgBox("验证码已发送")
                Else
                    MsgBox("发送失败，请检查收件箱地址")
                End If
            Case 3
                If SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, Sign_MailToAdd, "验证码" & Sign_YZM2 & "准备重置密码，", Sign_GSMC, Nothing) Then
                    MsgBox("验证码已发送")
                Else
                    MsgBox("发送失败，请检查收件箱地址")
                End If
            Case 4
                If SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, TextBox_MailToAdd.Text, "验证码" & Sign_YZM2 & "准备修改用户信息", Sign_GSMC, Nothing) Then
                    MsgBox("验证码已发送")
                Else
                    MsgBox("发送失败，请检查收件箱地址")
                End If
        End Select
        TextBox_YZM2.Text = ""
        TextBox_YZM2.Focus()
    End Sub

    '创建新用户
    Private Sub Label_CREATE_USER_Click(sender As Object, e As EventArgs) Handles Label_CREATE_USER.Click
        ' Label_OK.Left moves the marker under the chosen label: 6, 86, 185 and 315 for modes 1 to
        ' 4. In mode 1 the account can be typed freely, and the old-password box stays disabled.
        Mode_OK = 1
        Label_OK.Left = 6
        Button_OK.Text = "确认注册此用户"
        ComboBox_User2.Text = ""
        ComboBox_User2.DropDownStyle = ComboBoxStyle.DropDown
        TextBox_FullName.Text = ""
        TextBox_PW0.Text = ""
        TextBox_PW1.Text = ""
        TextBox_PW2.Text = ""
        TextBox_MailToAdd.Text = ""
        ComboBox_User2.Enabled = True
        TextBox_FullName.Enabled = True
        TextBox_PW0.Enabled = False
        TextBox_PW1.Enabled = True
        TextBox_PW2.Enabled = True
        TextBox_MailToAdd.Enabled = True
        Button_OK.Visible = True
    End Sub
    '删除旧用户
    Private Sub Label_DROP_USER_Click(sender As Object, e As EventArgs) Handles Label_DROP_USER.Click
        ' DropDownList limits the choice to the accounts loaded by GetFromTBuserAll, and every
        ' other input is disabled.
        Mode_OK = 2
        Label_OK.Left = 86
        Button_OK.Text = "确认删除此用户"
        ComboBox_User2.Enabled = True
        ComboBox_User2.DropDownStyle = ComboBoxStyle.DropDownList
        TextBox_FullName.Enabled = False
        TextBox_PW0.Enabled = False
        TextBox_PW1.Enabled = False
        TextBox_PW2.Enabled = False
        TextBox_MailToAdd.Enabled = False
        Button_OK.Visible = True
    End Sub
    '密码重置
    Private Sub Label_ResetPW_Click(sender As Object, e As EventArgs) Handles Label_ResetPW.Click
        ' The password boxes are cleared and then disabled, so only the account can be chosen in
        ' this mode.
        Mode_OK = 3
        Label_OK.Left = 185
        Button_OK.Text = "确认给此用户重置密码"
        TextBox_PW0.Text = ""
        TextBox_PW1.Text = ""
        TextBox_PW2.Text = ""
        ComboBox_User2.Enabled = True
        ComboBox_User2.DropDownStyle = ComboBoxStyle.DropDownList
        TextBox_FullName.Enabled = False
        TextBox_PW0.Enabled = False
        TextBox_PW1.Enabled = False
        TextBox_PW2.Enabled = False
        TextBox_MailToAdd.Enabled = False
        Button_OK.Visible = True
    End Sub

    '用户信息修改
    Private Sub Label_MUP_Click(sender As Object, e As EventArgs) Handles Label_MUP.Click
        ' The fields are prefilled with the signed-in user's values, and the account box is
        ' locked, so this mode only ever edits the current account.
        Mode_OK = 4
        Label_OK.Left = 315
        Button_OK.Text = "确认修改当前用户信息"
        TextBox_PW0.Text = ""
        TextBox_PW1.Text = ""
        TextBox_PW2.Text = ""
        ComboBox_User2.Text = Sign_User
        TextBox_FullName.Text = Sign_FullName
        TextBox_MailToAdd.Text = Sign_MailToAdd
        ComboBox_User2.Enabled = False
        TextBox_FullName.Enabled = True
        TextBox_PW0.Enabled = True
        TextBox_PW1.Enabled = True
        TextBox_PW2.Enabled = True
        TextBox_MailToAdd.Enabled = True
        Button_OK.Visible = True
    End Sub
End Class
