' Helpers for the form: a wait that keeps the UI responsive, MySQL identifier quoting, existence
' checks for databases and tables, a random six-digit number, and plain-text SMTP mail. Both
' existence checks use the form's shared connection conn, so conn must be open first. Each check
' reports absence by catching the MySQL error rather than by reading results.
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.IO.Ports
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Spins until more than HowLong milliseconds of TickCount have passed; for example, starting
    ''' at tick 1000 with 500, it stops after tick 1500. DoEvents lets the form handle events
    ''' meanwhile, so other handlers may run during the wait.
    ''' </summary>
    Private Sub Delay(ByVal HowLong As Long)
        Dim i As Long = My.Computer.Clock.TickCount
        Do
            Application.DoEvents()
        Loop Until ((i + HowLong) < My.Computer.Clock.TickCount)
        Return
    End Sub
    Private Shared Function QuoteIdentifier(ByVal Name As String) As String
        If String.IsNullOrEmpty(Name) Then Return ""
        ' Backticks are doubled before dots are split, so shop.my`t becomes `shop`.`my``t` and a
        ' dotted name addresses a table in another database.
        Return "`" & Name.Replace("`", "``").Replace(".", "`.`") & "`"
    End Function
    Private Function DB_Exists(ByVal DBName As String)
        Try
            ' An unknown database makes the server raise MySqlException, which becomes False; the
            ' shared cmd and RowsAffected are overwritten.
            cmd = New MySqlCommand("SHOW CREATE DATABASE " & QuoteIdentifier(DBName), conn)
            RowsAffected = cmd.ExecuteNonQuery()
            Return True
        Catch ex As MySqlException
            Return False
        End Try
    End Function
    Private Function TB_Exists(ByVal TBName As String)
        Try
            ' Only the success of the fill counts, not its rows, so an empty table still returns
            ' True.
            Dim datadapter As MySqlDataAdapter = New MySqlDataAdapter("select * from " & QuoteIdentifier(TBName), conn)
            Dim datatable As DataTable = New DataTable
            datadapter.Fill(datatable)
            Return True
        Catch ex As MySqlException
            Return False
        End Try
    End Function

    Private Function GetYZM()
        Using rd As New RNGCryptoServiceProvider
            Dim bytes(3) As Byte
            rd.GetBytes(bytes)
            ' Mod 900000 keeps the draw in 0..899999 before the offset is added; for example, a
            ' raw value of 1,000,000 gives 100000, plus 100000, which is 200000.
            Return 100000 + CInt(BitConverter.ToUInt32(bytes, 0) Mod 900000UI)
        End Using
    End Function


    Private Function SendMail(ByVal MailFrom_Smtp As String, ByVal MailFrom_Add As String, ByVal MailFrom_PW As String, ByVal MailTo_Add As String, ByVal Subject As String, ByVal Content As String, Optional ByVal AttachFile As Hashtable = Nothing) As Boolean
        Dim client As New SmtpClient
        Dim msg As New MailMessage
        Try
            '设置smtp主机
            client.Host = MailFrom_Smtp
            '身份验证
            client.Credentials = New System.Net.NetworkCredential(MailFrom_Add, MailFrom_PW) '126邮箱需授权码，QQ需独立密码，163未知,网易与腾讯邮箱经测试登录密码可用
            '邮件优先级
            msg.Priority = System.Net.Mail.MailPriority.Normal
            '邮件正文是html
            msg.IsBodyHtml = False
            '发件人
            msg.From = New MailAddress(MailFrom_Add)
            '收件人
            msg.To.Add(MailTo_Add)    '收件人
            '主题
            msg.Subject = Subject
            '内容
            msg.Body = Content
            '添加附件
            If Not AttachFile Is Nothing Then
                If AttachFile.Count <> 0 Then
                    Dim FileKey As String
                    For Each FileKey In AttachFile.Keys
                        ' Each key becomes the attachment's shown name and its value is the file
                        ' path.
                        Dim attFile As System.Net.Mail.Attachment = New System.Net.Mail.Attachment(CStr(AttachFile.Item(FileKey)))
                        attFile.Name = FileKey
                        msg.Attachments.Add(attFile)
                    Next
                End If
            End If
            '发送邮件
            client.Send(msg)
            Return True
        Catch
            Return False
        Finally
            msg.Dispose()
            client.Dispose()
        End Try
    End Function

End Class
