' Handles account administration and sales uploads for the form, sending every statement through
' the shared MySQL connection conn and the shared fields cmd and RowsAffected. Button_OK accepts a
' one-time code held in Sign_YZM2, then acts on Mode_OK. The actions are registering, deleting,
' resetting a password or updating the signed-in user's details. Most actions end by mailing the
' user through SendMail, and some refresh the list with GetFromTBuserAll and Button_QX. The sales
' tab fills DataGridView_XS1 through Button_XSKH_Append, trims it by cell clicks, and Button_XS_UP
' writes it to the customer table or to an order header plus its lines.
Imports ZwSoft.ZwCAD.ApplicationServices
Imports ZwSoft.ZwCAD.DatabaseServices
Imports ZwSoft.ZwCAD.EditorInput
Imports ZwSoft.ZwCAD.Geometry
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ' The code typed into TextBox_YZM2 must equal Sign_YZM2. Every branch draws a fresh code
        ' and clears the box, so a code serves a single attempt, whether it passes or fails.
        If TextBox_YZM2.Text = "" Then
            MsgBox("请先获取并输入验证码")
            Sign_YZM2 = GetYZM()
            TextBox_YZM2.Text = ""
        ElseIf TextBox_YZM2.Text <> Sign_YZM2 Then
            MsgBox("验证码错误，请重新获取并输入")
            Sign_YZM2 = GetYZM()
            TextBox_YZM2.Text = ""
        Else
            ' The code is renewed before the action runs, so a code that has already passed cannot
            ' trigger a second action.
            Sign_YZM2 = GetYZM()
            TextBox_YZM2.Text = ""
            ' Mode_OK picks the action: 1 registers, 2 deletes, 3 resets a password and 4 updates
            ' the current user. Any other value does nothing after the code check.
            Select Case Mode_OK
                Case 1 '新用户注册
                    ' The duplicate test looks only at the names loaded into ComboBox_User. An
                    ' account on the server that is missing from that list passes the test, and
                    ' CREATE USER IF NOT EXISTS then raises no error for it.
                    If ComboBox_User.Items.Contains(ComboBox_User2.Text) Then
                        MsgBox("警告：该用户已存在！")
                    ElseIf ComboBox_User2.Text <> "" And TextBox_FullName.Text <> "" And TextBox_PW1.Text <> "" And TextBox_PW2.Text <> "" And TextBox_MailToAdd.Text <> "" Then
                        If TextBox_PW1.Text <> TextBox_PW2.Text Then
                            MsgBox("您两次输入的新密码不一致，请重新输入！")
                        Else
                            ' Account name and password are placed into the statement text as
                            ' quoted literals after MySqlHelper.EscapeString, with host '%'. The
                            ' steps run in order: create the account, grant rights, flush, then
                            ' insert the table row. There is no transaction, so a step that throws
                            ' leaves the earlier steps in effect.
                            Try
                                '用户创建
                                cmd = New MySqlCommand("CREATE USER IF NOT EXISTS '" & MySqlHelper.EscapeString(ComboBox_User2.Text) & "'@'%' IDENTIFIED BY '" & MySqlHelper.EscapeString(TextBox_PW1.Text) & "';", conn)
                                RowsAffected = cmd.ExecuteNonQuery()
                                ' GRANT quotes the name with backticks, so embedded backticks are
                                ' doubled rather than passed through EscapeString. A user may read and
                                ' write table rows on the server (sign-in opens the mysql database), and
                                ' RELOAD lets FLUSH PRIVILEGES follow a change of the user's own
                                ' password; creating, dropping and granting stay with the administrator.
                                cmd = New MySqlCommand("GRANT SELECT, INSERT, UPDATE, DELETE, RELOAD ON *.* TO `" & ComboBox_User2.Text.Replace("`", "``") & "`@`%`;", conn) '添加进用户管理组
                                RowsAffected = cmd.ExecuteNonQuery()
                                cmd = New MySqlCommand("FLUSH PRIVILEGES;", conn)
                                RowsAffected = cmd.ExecuteNonQuery()
                                ' The table name TBuser is joined into the SQL text, while every
                                ' value is a parameter. 本表备注 is fixed to the literal '用户权限表'.
                                Dim DOstr0 As String = "INSERT INTO " & TBuser & "(" & _
                                    "数据库名称,本表名称,本表备注,公司名称,发件箱smtp,发件箱地址,发件箱密码,用户帐号,收件箱地址,用户姓名" & _
                                    ")VALUES("
                                Dim DOstr1 As String = "@DBName,@TBName,'用户权限表',@GSName,@MailFormSmtp,@MailFormAdd,@MailFormPW,@UserName,@MailToAdd,@FullName)"
                                '添加数据行
                                cmd = New MySqlCommand(DOstr0 & DOstr1, conn)
                                cmd.Parameters.AddWithValue("@DBName", DBName)
                                cmd.Parameters.AddWithValue("@TBName", TBuser)
                                cmd.Parameters.AddWithValue("@GSName", TextBox_GSName.Text)
                                cmd.Parameters.AddWithValue("@MailFormSmtp", TextBox_MailFormSmtp.Text)
                                cmd.Parameters.AddWithValue("@MailFormAdd", TextBox_MailFormAdd.Text)
                                cmd.Parameters.AddWithValue("@MailFormPW", TextBox_MailFormPW.Text)
                                cmd.Parameters.AddWithValue("@UserName", ComboBox_User2.Text)
                                cmd.Parameters.AddWithValue("@MailToAdd", TextBox_MailToAdd.Text)
                                cmd.Parameters.AddWithValue("@FullName", TextBox_FullName.Text)
                                RowsAffected = cmd.ExecuteNonQuery()
                                ' Only when the row went in does the list reload and the grid
                                ' re-query through Button_QX. The notice mail goes out with the
                                ' Sign_ sender settings, not the sender fields just saved.
                                If RowsAffected > 0 Then
                                    GetFromTBuserAll()
                                    Button_QX.PerformClick()
                                    SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, TextBox_MailToAdd.Text, "用户‘" & ComboBox_User2.Text & "’已成功注册！", Sign_GSMC, Nothing)
                                    MsgBox("新用户注册成功")
                                Else
                                    MsgBox("注册失败")
                                End If
                            Catch ex As MySqlException
                                MsgBox("注册失败：" & ex.Message)
                            End Try
                        End If
                    Else
                        MsgBox("警告：填写内容不完整或不符合规范，无法注册！")
                    End If
                Case 2 '删除用户
                    If MsgBox("您确定要删除该用户吗？", MsgBoxStyle.YesNo, "请再次确认") = MsgBoxResult.Yes Then
                        Try
                            ' The name is captured before GetFromTBuserAll and the grid refresh,
                            ' so the mail names the deleted account even if those calls change the
                            ' combo box text.
                            Dim deletedUser As String = ComboBox_User2.Text
                            ' DROP USER runs before the row delete. If it throws, the table row is
                            ' kept and only the generic failure message appears.
                            cmd = New MySqlCommand("DROP USER '" & MySqlHelper.EscapeString(ComboBox_User2.Text) & "'@'%';", conn)
                            RowsAffected = cmd.ExecuteNonQuery()
                            cmd = New MySqlCommand("DELETE FROM " & TBuser & " WHERE 用户帐号 = @UserName;", conn)
                            cmd.Parameters.AddWithValue("@UserName", ComboBox_User2.Text)
                            RowsAffected = cmd.ExecuteNonQuery() '用户帐号表数据删除
                            GetFromTBuserAll()
                            Button_QX.PerformClick()
                            SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, TextBox_MailToAdd.Text, "用户‘" & deletedUser & "’已被删除！", Sign_GSMC, Nothing)
                            MsgBox("已删除并通知该用户！")
                        Catch ex As Exception
                            MsgBox("操作失败")
                        End Try
                    End If
                Case 3 '重置密码
                    ' The two new-password boxes only have to match; their text is not used. The
                    ' password that is set is "Cz" followed by a fresh GetYZM result, and it is
                    ' sent to the user in the mail body.
                    If TextBox_PW1.Text = TextBox_PW2.Text Then
                        Try
                            Dim newpw As String = "Cz" & GetYZM()
                            ' A reset always sets the mysql_native_password plugin, whatever
                            ' plugin the account had before.
                            cmd = New MySqlCommand("ALTER USER '" & MySqlHelper.EscapeString(ComboBox_User2.Text) & "'@'%' IDENTIFIED WITH mysql_native_password BY '" & MySqlHelper.EscapeString(newpw) & "';", conn)
                            RowsAffected = cmd.ExecuteNonQuery()
                            cmd = New MySqlCommand("FLUSH PRIVILEGES;", conn)
                            RowsAffected = cmd.ExecuteNonQuery()
                            SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, TextBox_MailToAdd.Text, "用户‘" & ComboBox_User2.Text & "’,您的密码已被重置为‘" & newpw & "’请及时修改！", Sign_GSMC, Nothing)
                            MsgBox("重置后的密码已发送至用户收件箱，请及时登录并修改密码！")
                        Catch ex As Exception
                            MsgBox("密码重置失败：请检查密码格式！")
                        End Try
                    Else
                        MsgBox("密码重置失败：您两次输入的新密码不一致，请重新输入！")
                    End If
                Case 4 '更新个人信息
                    '1信息更新
                    If TextBox_FullName.Text = "" Or TextBox_MailToAdd.Text = "" Then
                        MsgBox("修改失败：姓名和收件箱地址不能为空！")
                    Else
                        Try
                            ' Name and mail address are updated by separate statements, so if the
                            ' second one fails the new name has already been saved.
                            cmd = New MySqlCommand("UPDATE " & TBuser & " SET 用户姓名=@FullName WHERE 用户帐号=@UserName;", conn)
                            cmd.Parameters.AddWithValue("@FullName", TextBox_FullName.Text)
                            cmd.Parameters.AddWithValue("@UserName", ComboBox_User2.Text)
                            RowsAffected = cmd.ExecuteNonQuery()
                            cmd = New MySqlCommand("UPDATE " & TBuser & " SET 收件箱地址=@MailToAdd WHERE 用户帐号=@UserName;", conn)
                            cmd.Parameters.AddWithValue("@MailToAdd", TextBox_MailToAdd.Text)
                            cmd.Parameters.AddWithValue("@UserName", ComboBox_User2.Text)
                            RowsAffected = cmd.ExecuteNonQuery()
                            SendMail(Sign_MailFromSmtp, Sign_MailFromAdd, Sign_MailFromPW, TextBox_MailToAdd.Text, "用户‘" & ComboBox_User2.Text & "’,您的信息已经修改！", Sign_GSMC, Nothing)
                            MsgBox("当前用户的姓名和收件箱地址已更新！")
                        Catch ex As MySqlException
                            MsgBox("修改失败：" & ex.Message)
                        End Try
                    End If
                    '密码修改
                    If TextBox_PW1.Text <> "" Or TextBox_PW2.Text <> "" Then
                        If TextBox_PW0.Text <> TextBox_PW.Text Then
                            MsgBox("当前用户密码修改失败：原密码错误，请重新输入")
                        Else
                            If TextBox_PW1.Text <> TextBox_PW2.Text Then
                                MsgBox("当前用户密码修改失败：您两次输入的新密码不一致，请重新输入！")
                            Else
                                Try
                                    cmd = New MySqlCommand("ALTER USER '" & MySqlHelper.EscapeString(ComboBox_User2.Text) & "'@'%' IDENTIFIED WITH mysql_native_password BY '" & MySqlHelper.EscapeString(TextBox_PW1.Text) & "';", conn)
                                    RowsAffected = cmd.ExecuteNonQuery()
                                    cmd = New MySqlCommand("FLUSH PRIVILEGES;", conn)
                                    RowsAffected = cmd.ExecuteNonQuery()
                                    ' Signing out right after the change makes the user log in
                                    ' again with the new password.
                                    Button_SignOut.PerformClick()
                                    MsgBox("提示：当前用户密码已修改，请重新登录！")
                                Catch ex As Exception
                                    MsgBox("当前用户密码修改失败：请检查密码格式！")
                                End Try
                            End If
                        End If
                    End If
            End Select
        End If
        '
    End Sub
    '
    Private Sub Button_Update_Click(sender As Object, e As EventArgs) Handles Button_Update.Click
        ' Both values are written before the command is queued, so they are in place when
        ' UPDATE_JK runs.
        Tempkey.SetValue("Install", InstallKey) '写入动态加载命令
        Tempkey.SetValue("NowVer", NOWVER) '写入版本号数值
        '
        Dim doc As Document = ZwSoft.ZwCAD.ApplicationServices.Application.DocumentManager.MdiActiveDocument
        ' SendStringToExecute queues the text for the active document to run after this handler
        ' returns. The trailing space ends the command like Enter, and the last argument echoes it
        ' on the command line.
        doc.SendStringToExecute("UPDATE_JK ", False, False, True)
    End Sub
    '
    Private Sub Button_QX_Click(sender As Object, e As EventArgs) Handles Button_QX.Click
        ' Builds the column list ",权限0,权限1,…,权限32", which is 33 permission columns appended after
        ' account, mail and name.
        Dim strsql As String = ""
        For i = 0 To 32
            strsql = strsql + ",权限" & i
        Next

        Dim da As New MySqlDataAdapter("select 用户帐号,收件箱地址,用户姓名" & strsql & " from " & TBuser, conn)
        Dim dt As New DataTable()
        da.Fill(dt)
        ' Existing columns are cleared before rebinding so columns from an earlier data source do
        ' not linger.
        DataGridView_User.Columns.Clear()
        DataGridView_User.DataSource = dt
        ' Freezing column 2 (用户姓名) also freezes the columns to its left, keeping account, mail and
        ' name visible while scrolling across the permission columns.
        DataGridView_User.Columns(2).Frozen = True
    End Sub
    '
    Private Sub Button_ShowTBbm_Click(sender As Object, e As EventArgs)
        Dim da As New MySqlDataAdapter("select * from " & TBbm, conn)
        Dim dt As New DataTable()
        da.Fill(dt)
        DataGridView_User.Columns.Clear()
        DataGridView_User.DataSource = dt
        ' Column index 2 requires the TBbm result to have at least three columns.
        DataGridView_User.Columns(2).Frozen = True
    End Sub
    '
    Private Sub TextBox_YZM2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_YZM2.TextChanged
        ' Shows Label_YZMOK2 while the typed text matches the current code, and hides it
        ' otherwise.
        If TextBox_YZM2.Text = Sign_YZM2 Then
            Label_YZMOK2.Visible = True
        Else
            Label_YZMOK2.Visible = False
        End If
    End Sub
    '
    Private Sub ComboBox_User2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_User2.SelectedIndexChanged
        ' UserFullNamelist and UserMaillist are indexed by the combo box position, so they must
        ' hold entries in the same order as its items. LoadDown suppresses this while loading.
        If LoadDown Then
            TextBox_FullName.Text = UserFullNamelist(ComboBox_User2.SelectedIndex)
            TextBox_MailToAdd.Text = UserMaillist(ComboBox_User2.SelectedIndex)
        End If
    End Sub
    '
    Private Sub Button_XS_UP_Click(sender As Object, e As EventArgs) Handles Button_XS_UP.Click
        ' Rows.Count includes the grid's trailing new-row line, so a count of 1 means no data
        ' rows.
        If DataGridView_XS1.Rows.Count - 1 = 0 Then
            MsgBox("表中无有效数据，无需上传。")
            Exit Sub
        End If
        '
        Select Case ComboBox_XS.Text
            Case "销售——录入客户信息"
                Try
                    Dim DOstr0 As String = "INSERT INTO " & TBkhxx & "(" & _
                                "年, 月, 日, 时, 分, 秒, 小区名称, 楼号, 单元号, 室号, 客户姓名, 手机, 备注, 业务员, 上传时间" & _
                                ")VALUES("
                    '
                    Dim DOstr1 As String = ""
                    Dim SucSum As Integer = 0
                    Dim FalSum As Integer = 0
                    ' The last index is Count - 2, which skips the new-row line. A row is sent
                    ' only if at least one of columns 7 to 10 (小区名称, 楼号, 单元号, 室号) is filled.
                    ' Skipped rows count as neither success nor failure, so the two totals can add
                    ' up to less than the total shown.
                    For i = 0 To DataGridView_XS1.Rows.Count - 2
                        If DataGridView_XS1(7, i).Value <> "" Or DataGridView_XS1(8, i).Value <> "" Or DataGridView_XS1(9, i).Value <> "" Or DataGridView_XS1(10, i).Value <> "" Then
                            DOstr1 = "@v1,@v2,@v3,@v4,@v5,@v6,@v7,@v8,@v9,@v10,@v11,@v12,@v13,@v14,@UploadTime)"
                            '添加数据行
                            cmd = New MySqlCommand(DOstr0 & DOstr1, conn)
                            ' Grid columns 1 to 14 map in order onto 年 … 业务员; column 0 (序号) is not
                            ' sent. Prefixing "" turns an empty cell into an empty string rather
                            ' than NULL.
                            For k = 1 To 14
                                cmd.Parameters.AddWithValue("@v" & k, "" & DataGridView_XS1(k, i).Value)
                            Next
                            ' The upload time is sent as text, formatted from Now by the current
                            ' culture.
                            cmd.Parameters.AddWithValue("@UploadTime", "" & Now())
                            RowsAffected = cmd.ExecuteNonQuery()
                            If RowsAffected > 0 Then
                                SucSum += 1
                            Else
                                FalSum += 1
                            End If
                        End If
                    Next
                    MsgBox("表中一共：" & DataGridView_XS1.Rows.Count - 1 & " 条记录！" & vbCrLf & "上传成功：" & SucSum & " 条" & vbCrLf & "上传失败：" & FalSum & " 条")
                    ' A full success clears the grid; otherwise the user decides, so failed rows
                    ' can be kept for another try.
                    If FalSum = 0 Then
                        DataGridView_XS1.Rows.Clear()
                    ElseIf MsgBox("表中数据未能全部成功上传，你还需要清空表格吗？", MsgBoxStyle.YesNo, "请确认") = MsgBoxResult.Yes Then
                        DataGridView_XS1.Rows.Clear()
                    End If
                Catch ex As Exception
                    ' The visibility of Button_SignOut serves as the signed-in test when choosing
                    ' the warning.
                    If Button_SignOut.Visible Then
                        MsgBox("警告：无法上传，请尝试重新登录，再重新上传！请勿关闭本软件！" & ex.Message)
                    Else
                        MsgBox("警告：无法上传，请先登录！请勿关闭本软件！" & ex.Message)
                    End If
                End Try
            Case "销售——新建销售单"
                '先关闭打开的表单
                Close_Form_BMB()
                Try
                    Dim DOstr0 As String = "INSERT INTO " & TBxsd0 & "(" & _
                            "销售单号1, 销售单号2, 销售单号3,门店,客户,设计,业务,会员,下单日期,交货日期,发货地址,收货地址,总计销售,定金,尾款,备注,下单员,制单日期)"
                    ' The order's header is one row built from the form fields, every value sent as
                    ' text; its lines follow from the grid.
                    Dim DOstr1 As String = "VALUES(@xsdh1,@xsdh2,@xsdh3,@md,@khmc,"
                    Dim DOstr2 As String = "@sj,@yw,@hy,@xdrq,@jhrq,@fhdz,@shdz,"
                    Dim DOstr3 As String = "@zj,@dj,@wk,@bz,@xdy,@zdrq)"
                    cmd = New MySqlCommand(DOstr0 & DOstr1 & DOstr2 & DOstr3, conn)
                    cmd.Parameters.AddWithValue("@xsdh1", ComboBox_xsdh1.Text)
                    cmd.Parameters.AddWithValue("@xsdh2", ComboBox_xsdh2.Text)
                    cmd.Parameters.AddWithValue("@xsdh3", ComboBox_xsdh3.Text)
                    cmd.Parameters.AddWithValue("@md", ComboBox_md.Text)
                    cmd.Parameters.AddWithValue("@khmc", ComboBox_XSKHMC.Text)
                    cmd.Parameters.AddWithValue("@sj", ComboBox_XSSJ.Text)
                    cmd.Parameters.AddWithValue("@yw", ComboBox_XSYW.Text)
                    cmd.Parameters.AddWithValue("@hy", ComboBox_XSHY.Text)
                    cmd.Parameters.AddWithValue("@xdrq", TextBox_XSXDRQ.Text)
                    cmd.Parameters.AddWithValue("@jhrq", TextBox_XSJHRQ.Text)
                    cmd.Parameters.AddWithValue("@fhdz", TextBox_XSFHDZ.Text)
                    cmd.Parameters.AddWithValue("@shdz", TextBox_XSSHDZ.Text)
                    cmd.Parameters.AddWithValue("@zj", TextBox_XSZJ.Text)
                    cmd.Parameters.AddWithValue("@dj", TextBox_XSDJ.Text)
                    cmd.Parameters.AddWithValue("@wk", TextBox_XSWK.Text)
                    cmd.Parameters.AddWithValue("@bz", TextBox_XSBZ.Text)
                    cmd.Parameters.AddWithValue("@xdy", TextBox_XSXDY.Text)
                    cmd.Parameters.AddWithValue("@zdrq", XsMakeDateTextBox.Text)
                    RowsAffected = cmd.ExecuteNonQuery()
                    ' Each grid line, placeholder row skipped, goes to TBxsd1 under the order's
                    ' number: grid columns 0 to 14 are 序号, 编码1 to 编码11, 数量, 单价 and 金额,
                    ' and an empty cell is sent as NULL.
                    For i = 0 To DataGridView_XS1.Rows.Count - 2
                        ' Unlike the customer upload, every line is sent with no filter on empty
                        ' rows. The header and each line are separate statements, so a failure
                        ' partway keeps the header and the lines already inserted.
                        cmd = New MySqlCommand("INSERT INTO " & TBxsd1 & "(销售单号1, 销售单号2, 销售单号3, 序号, 编码1, 编码2, 编码3, 编码4, 编码5, 编码6, 编码7, 编码8, 编码9, 编码10, 编码11, 数量, 单价, 金额)" & _
                                "VALUES(@xsdh1,@xsdh2,@xsdh3,@v0,@v1,@v2,@v3,@v4,@v5,@v6,@v7,@v8,@v9,@v10,@v11,@v12,@v13,@v14)", conn)
                        cmd.Parameters.AddWithValue("@xsdh1", ComboBox_xsdh1.Text)
                        cmd.Parameters.AddWithValue("@xsdh2", ComboBox_xsdh2.Text)
                        cmd.Parameters.AddWithValue("@xsdh3", ComboBox_xsdh3.Text)
                        For k = 0 To 14
                            cmd.Parameters.AddWithValue("@v" & k, DataGridView_XS1(k, i).Value)
                        Next
                        RowsAffected = cmd.ExecuteNonQuery()
                    Next
                    MsgBox("【新建销售单】上传成功！")
                    ' The grid is cleared only after the header and every line are inserted
                    ' without an exception.
                    DataGridView_XS1.Rows.Clear()
                Catch ex As Exception
                    If Button_SignOut.Visible Then
                        MsgBox("警告：【新建销售单】无法上传，请尝试重新登录，再重新上传！请勿关闭本软件！" & ex.Message)
                    Else
                        MsgBox("警告：【新建销售单】无法上传，请先登录！请勿关闭本软件！" & ex.Message)
                    End If
                End Try
        End Select
        '
    End Sub
    '
    Private Sub Button_XSKH_Append_Click(sender As Object, e As EventArgs) Handles Button_XSKH_Append.Click
        ' Rows.Add places the new row before the trailing new-row line, so afterwards it sits at
        ' index Count - 2 and its 序号 is Count - 1. For example, an empty grid has Count 1, reaches
        ' 2 after the add, and row 0 gets 序号 1.
        DataGridView_XS1.Rows.Add()
        Dim ROWIndex As Integer = DataGridView_XS1.Rows.Count
        DataGridView_XS1.Item(0, ROWIndex - 2).Value = ROWIndex - 1
        DataGridView_XS1.Item(1, ROWIndex - 2).Value = TextBox_Year.Text
        DataGridView_XS1.Item(2, ROWIndex - 2).Value = TextBox_Month.Text
        DataGridView_XS1.Item(3, ROWIndex - 2).Value = TextBox_Day.Text
        DataGridView_XS1.Item(4, ROWIndex - 2).Value = TextBox_Hour.Text
        DataGridView_XS1.Item(5, ROWIndex - 2).Value = TextBox_Minute.Text
        DataGridView_XS1.Item(6, ROWIndex - 2).Value = TextBox_Second.Text
        '
        DataGridView_XS1.Item(7, ROWIndex - 2).Value = ComboBox_XQMC.Text
        DataGridView_XS1.Item(8, ROWIndex - 2).Value = TextBox_LH.Text
        DataGridView_XS1.Item(9, ROWIndex - 2).Value = TextBox_DYH.Text
        DataGridView_XS1.Item(10, ROWIndex - 2).Value = TextBox_SH.Text
        DataGridView_XS1.Item(11, ROWIndex - 2).Value = TextBox_KHXM.Text
        DataGridView_XS1.Item(12, ROWIndex - 2).Value = TextBox_SJ.Text
        DataGridView_XS1.Item(13, ROWIndex - 2).Value = TextBox_BZ.Text
        ' Column 14 (业务员) is filled with the signed-in user's full name, not with a form field.
        DataGridView_XS1.Item(14, ROWIndex - 2).Value = Sign_FullName
    End Sub
    '
    Private Sub DataGridView_XS1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_XS1.CellContentClick
        ' The clicked row is stored in XSDATA1_Row, and the delete button's caption shows that
        ' row's 序号.
        XSDATA1_Row = e.RowIndex
        Button_XS_DelOne.Text = "删除记录：序号" & DataGridView_XS1(0, XSDATA1_Row).Value
        '删除单行数据
        If Not DataGridView_XS1.CurrentCell.Value = Nothing Then
            ' Clicking a cell whose value is "删除此行" removes its row. When column 0 is headed 序号,
            ' the remaining data rows are renumbered 1, 2, 3 … so the numbers stay continuous.
            If DataGridView_XS1.CurrentCell.Value.ToString = "删除此行" Then
                DataGridView_XS1.Rows.Remove(DataGridView_XS1.CurrentRow)
                If DataGridView_XS1.Columns(0).HeaderText = "序号" Then
                    For i = 0 To DataGridView_XS1.Rows.Count - 2
                        DataGridView_XS1(0, i).Value = i + 1
                    Next
                End If
            End If
        End If
    End Sub
    '
    Private Sub Button_Create_TBbm_Click(sender As Object, e As EventArgs) Handles Button_Create_TBbm.Click
        Create_TBbm()
    End Sub
    '
End Class
