''' <summary>
''' Shows and saves fifteen settings: a server address plus a title and a first number for each of
''' seven document kinds. On load, Get_Usercs runs and the shared variables are then copied into the
''' text boxes. OK writes the boxes' current text as one new row into the table named by TBusercs,
''' using the shared cmd and conn, then closes the form. QUIT closes without writing anything.
''' </summary>
Public Class Form_Usercs

    Private Sub Form_Usercs_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Get_Usercs is called before any box is filled, so the boxes show whatever the variables
        ' hold after that call.
        Get_Usercs()
        TextBox_Server.Text = Server
        TextBox_kqb_bt.Text = KQB_BT
        TextBox_kqb_bh1.Text = KQB_BH1
        TextBox_xsd_bt.Text = XSD_BT
        TextBox_xsd_bh1.Text = XSD_BH1
        TextBox_rkd_bt.Text = RKD_BT
        TextBox_rkd_bh1.Text = RKD_BH1
        TextBox_ckd_bt.Text = CKD_BT
        TextBox_ckd_bh1.Text = CKD_BH1
        TextBox_sgd_bt.Text = SGD_BT
        TextBox_sgd_bh1.Text = SGD_BH1
        TextBox_scrwd_bt.Text = SCRWD_BT
        TextBox_scrwd_bh1.Text = SCRWD_BH1
        TextBox_scpgd_bt.Text = SCPGD_BT
        TextBox_scpgd_bh1.Text = SCPGD_BH1


    End Sub

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click

        Dim sqlInsert As String = "INSERT INTO " & TBusercs & "(云服务器地址, 考勤表标题, 考勤表编号1, 销售单标题, 销售单编号1, 入库单标题, 入库单编号1, 出库单标题, 出库单编号1, 申购单标题, 申购单编号1, 生产任务单标题, 生产任务单编号1, 生产派工单标题,生产派工单编号1)"
        Dim sqlValues As String = "VALUES" & "(@server, @kqb_bt, @kqb_bh1, @xsd_bt, @xsd_bh1, @rkd_bt, @rkd_bh1, @ckd_bt, @ckd_bh1, @sgd_bt, @sgd_bh1, @scrwd_bt, @scrwd_bh1, @scpgd_bt, @scpgd_bh1)"

        ' Each placeholder in sqlValues must stay in the same position as its column in sqlInsert,
        ' since the INSERT pairs them by position. The table name is joined in as text, not passed
        ' as a parameter.
        cmd = New MySql.Data.MySqlClient.MySqlCommand(sqlInsert & sqlValues, conn)
        cmd.Parameters.AddWithValue("@server", TextBox_Server.Text)
        cmd.Parameters.AddWithValue("@kqb_bt", TextBox_kqb_bt.Text)
        cmd.Parameters.AddWithValue("@kqb_bh1", TextBox_kqb_bh1.Text)
        cmd.Parameters.AddWithValue("@xsd_bt", TextBox_xsd_bt.Text)
        cmd.Parameters.AddWithValue("@xsd_bh1", TextBox_xsd_bh1.Text)
        cmd.Parameters.AddWithValue("@rkd_bt", TextBox_rkd_bt.Text)
        cmd.Parameters.AddWithValue("@rkd_bh1", TextBox_rkd_bh1.Text)
        cmd.Parameters.AddWithValue("@ckd_bt", TextBox_ckd_bt.Text)
        cmd.Parameters.AddWithValue("@ckd_bh1", TextBox_ckd_bh1.Text)
        cmd.Parameters.AddWithValue("@sgd_bt", TextBox_sgd_bt.Text)
        cmd.Parameters.AddWithValue("@sgd_bh1", TextBox_sgd_bh1.Text)
        cmd.Parameters.AddWithValue("@scrwd_bt", TextBox_scrwd_bt.Text)
        cmd.Parameters.AddWithValue("@scrwd_bh1", TextBox_scrwd_bh1.Text)
        cmd.Parameters.AddWithValue("@scpgd_bt", TextBox_scpgd_bt.Text)
        cmd.Parameters.AddWithValue("@scpgd_bh1", TextBox_scpgd_bh1.Text)
        ' conn must already be open here. If ExecuteNonQuery throws, the exception leaves this
        ' handler before Me.Close, so the form stays open. After a successful single-row insert,
        ' RowsAffected is 1.
        RowsAffected = cmd.ExecuteNonQuery
        Me.Close()

    End Sub

    Private Sub Button_QUIT_Click(sender As Object, e As EventArgs) Handles Button_QUIT.Click

        ' Closes without touching the database, so any text edited in the boxes is discarded.
        Me.Close()

    End Sub
End Class
