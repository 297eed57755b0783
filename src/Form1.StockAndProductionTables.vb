' Creates five MySQL tables, namely the outbound, purchase-request, production-task,
' production-dispatch and user-parameter tables named in the messages, with one button handler per
' table. It also seeds the parameter table with one default row. Each create handler first calls
' TB_Exists on its table name. Only when that returns False does it switch the connection to
' DBName, build a CREATE TABLE statement line by line and run it, then report success or the
' MySqlException text in a message box. Every handler writes to the same form-level cmd and
' RowsAffected over conn, so conn must already be open when a button is pressed.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When TB_Exists(TBck) returns True, only a notice is shown, so pressing the button again
    ''' never reissues the CREATE statement.
    ''' </summary>
    Private Sub Button_Create_TBck_Click(sender As Object, e As EventArgs) Handles Button_Create_TBck.Click
        '创建 出库单表
        If TB_Exists(TBck) Then
            MsgBox("【出库表】已存在")
        Else
            ' Only MySqlException is caught below; other exceptions, such as the
            ' InvalidOperationException raised when ExecuteNonQuery runs on a closed conn,
            ' propagate out of the handler.
            Try
                ' USE makes DBName the connection's default database, so the unqualified table
                ' name in the following CREATE TABLE is created there; every handler in this file
                ' repeats this step before its CREATE.
                cmd = New MySqlCommand("USE " & DBName, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                ' Each column sits on its own line ending in a comma, except the last one before
                ' the closing parenthesis; appending a column after the last means adding a comma
                ' to the line before it.
                Dim sqlstr As String = "CREATE TABLE " & TBck & vbCrLf
                sqlstr &= "(" & vbCrLf
                ' The slip number is split across three columns of 8, 8 and 4 characters, and the
                ' same 8/8/4 split is used for every number column in this file.
                sqlstr &= "出库单号1 VARCHAR(8)," & vbCrLf
                sqlstr &= "出库单号2 VARCHAR(8)," & vbCrLf 'D
                sqlstr &= "出库单号3 VARCHAR(4)," & vbCrLf 'E
                sqlstr &= "库房 VARCHAR(20)," & vbCrLf 'F
                sqlstr &= "库房经办人 VARCHAR(10)," & vbCrLf 'G
                sqlstr &= "单位 VARCHAR(20)," & vbCrLf 'H
                sqlstr &= "单位经办人 VARCHAR(10)," & vbCrLf 'I
                sqlstr &= "日期 DATE," & vbCrLf 'J

                ' In MySQL, INT(4) and INT(8) only set a display width; the storable range is that
                ' of INT whatever number is in brackets.
                sqlstr &= "序号 INT(4)," & vbCrLf 'K

                ' 编码1 to 编码11 repeat with identical widths (three of 10, six of 30, one of 50, one
                ' of 10) in the request, task and dispatch tables, so a width changed here has to
                ' be changed in each of them for the tables to match.
                sqlstr &= "编码1 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码2 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码3 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码4 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码5 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码6 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码7 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码8 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码9 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码10 VARCHAR(50)," & vbCrLf
                sqlstr &= "编码11 VARCHAR(10)," & vbCrLf

                sqlstr &= "数量 INT(8)," & vbCrLf 'L
                ' DECIMAL(10,2) keeps 10 digits with 2 after the point, so the largest magnitude it
                ' holds is 99999999.99.
                sqlstr &= "单价 DECIMAL(10,2)," & vbCrLf 'M
                sqlstr &= "金额 DECIMAL(10,2)," & vbCrLf 'N
                sqlstr &= "备注 VARCHAR(50)" & vbCrLf 'O

                sqlstr &= ");" & vbCrLf

                cmd = New MySqlCommand(sqlstr, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                ' This message is reached only if both the USE and the CREATE completed without
                ' throwing.
                MsgBox("已成功创建【出库表】")

            Catch ex As MySqlException
                MsgBox("创建【出库表】警告：" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the outbound layout with 申购人 in place of the four warehouse and unit columns, and
    ''' adds a trailing 用途 column; that is why 备注 ends in a comma here while 用途 closes the list.
    ''' </summary>
    Private Sub Button_Create_TBsg_Click(sender As Object, e As EventArgs) Handles Button_Create_TBsg.Click
        '创建 申购单表
        If TB_Exists(TBsg) Then
            MsgBox("【申购表】已存在")
        Else
            Try
                cmd = New MySqlCommand("USE " & DBName, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                Dim sqlstr As String = "CREATE TABLE " & TBsg & vbCrLf
                sqlstr &= "(" & vbCrLf
                sqlstr &= "申购单号1 VARCHAR(8)," & vbCrLf
                sqlstr &= "申购单号2 VARCHAR(8)," & vbCrLf 'D
                sqlstr &= "申购单号3 VARCHAR(4)," & vbCrLf 'E
                sqlstr &= "申购人 VARCHAR(10)," & vbCrLf 'F
                sqlstr &= "日期 DATE," & vbCrLf 'G

                sqlstr &= "序号 INT(4)," & vbCrLf 'H

                sqlstr &= "编码1 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码2 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码3 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码4 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码5 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码6 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码7 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码8 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码9 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码10 VARCHAR(50)," & vbCrLf
                sqlstr &= "编码11 VARCHAR(10)," & vbCrLf

                sqlstr &= "数量 INT(8)," & vbCrLf 'I
                sqlstr &= "单价 DECIMAL(10,2)," & vbCrLf
                sqlstr &= "金额 DECIMAL(10,2)," & vbCrLf
                sqlstr &= "备注 VARCHAR(50)," & vbCrLf

                '增加用途栏
                sqlstr &= "用途 VARCHAR(50)" & vbCrLf

                sqlstr &= ");" & vbCrLf

                cmd = New MySqlCommand(sqlstr, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                MsgBox("已成功创建【申购表】")

            Catch ex As MySqlException
                MsgBox("创建【申购表】警告：" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The task table has a maker/auditor pair of names and dates, and three quantity columns
    ''' before 任务数量. It also has a sales-slip reference split 8/8/4 with its own line number, and
    ''' four batch date and quantity pairs.
    ''' </summary>
    Private Sub Button_Create_TBscrw_Click(sender As Object, e As EventArgs) Handles Button_Create_TBscrw.Click
        '创建 生产任务
        If TB_Exists(TBscrw) Then
            MsgBox("【生产任务表】已存在")
        Else
            Try
                cmd = New MySqlCommand("USE " & DBName, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                Dim sqlstr As String = "CREATE TABLE " & TBscrw & vbCrLf
                sqlstr &= "(" & vbCrLf
                sqlstr &= "生产任务单号1 VARCHAR(8)," & vbCrLf
                sqlstr &= "生产任务单号2 VARCHAR(8)," & vbCrLf 'D
                sqlstr &= "生产任务单号3 VARCHAR(4)," & vbCrLf 'E
                sqlstr &= "制单人 VARCHAR(10)," & vbCrLf 'F
                sqlstr &= "制单日期 DATE," & vbCrLf 'G
                sqlstr &= "审核人 VARCHAR(10)," & vbCrLf 'H
                sqlstr &= "审核日期 DATE," & vbCrLf 'I

                sqlstr &= "序号 INT(4)," & vbCrLf 'J

                sqlstr &= "编码1 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码2 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码3 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码4 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码5 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码6 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码7 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码8 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码9 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码10 VARCHAR(50)," & vbCrLf
                sqlstr &= "编码11 VARCHAR(10)," & vbCrLf

                sqlstr &= "订单数量 INT(8)," & vbCrLf
                sqlstr &= "库存数量 INT(8)," & vbCrLf
                sqlstr &= "差额数量 INT(8)," & vbCrLf 'K

                '2019-07-04 任务数量可调
                sqlstr &= "任务数量 INT(8)," & vbCrLf 'L

                sqlstr &= "备注 VARCHAR(50)," & vbCrLf 'M

                sqlstr &= "关联销售单号1 VARCHAR(8)," & vbCrLf 'N
                sqlstr &= "关联销售单号2 VARCHAR(8)," & vbCrLf 'O
                sqlstr &= "关联销售单号3 VARCHAR(4)," & vbCrLf 'P

                sqlstr &= "关联销售单序号 INT(4)," & vbCrLf 'Q

                '2019-07-03
                sqlstr &= "1批日期 DATE," & vbCrLf 'R
                sqlstr &= "1批数量 INT(8)," & vbCrLf 'S
                sqlstr &= "2批日期 DATE," & vbCrLf 'T
                sqlstr &= "2批数量 INT(8)," & vbCrLf 'U
                sqlstr &= "3批日期 DATE," & vbCrLf 'V
                sqlstr &= "3批数量 INT(8)," & vbCrLf 'W
                sqlstr &= "4批日期 DATE," & vbCrLf 'X
                sqlstr &= "4批数量 INT(8)" & vbCrLf 'Y
                sqlstr &= ");" & vbCrLf

                cmd = New MySqlCommand(sqlstr, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                MsgBox("已成功创建【生产任务表】")

            Catch ex As MySqlException
                MsgBox("创建【生产任务表】警告：" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The dispatch table reuses the task number columns but places 序号 directly after them, before
    ''' the maker and auditor columns, and keeps a separate 关联任务序号 column.
    ''' </summary>
    Private Sub Button_Create_TBscpg_Click(sender As Object, e As EventArgs) Handles Button_Create_TBscpg.Click
        '创建 生产派工表
        If TB_Exists(TBscpg) Then
            MsgBox("【生产派工表】已存在")
        Else
            Try
                cmd = New MySqlCommand("USE " & DBName, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                Dim sqlstr As String = "CREATE TABLE " & TBscpg & vbCrLf
                sqlstr &= "(" & vbCrLf
                sqlstr &= "生产任务单号1 VARCHAR(8)," & vbCrLf
                sqlstr &= "生产任务单号2 VARCHAR(8)," & vbCrLf 'D
                sqlstr &= "生产任务单号3 VARCHAR(4)," & vbCrLf 'E
                sqlstr &= "序号 INT(4)," & vbCrLf 'F
                sqlstr &= "制单人 VARCHAR(10)," & vbCrLf 'G
                sqlstr &= "制单日期 DATE," & vbCrLf 'H
                sqlstr &= "审核人 VARCHAR(10)," & vbCrLf 'I
                sqlstr &= "审核日期 DATE," & vbCrLf 'J

                sqlstr &= "关联任务序号 INT(4)," & vbCrLf 'K

                sqlstr &= "编码1 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码2 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码3 VARCHAR(10)," & vbCrLf
                sqlstr &= "编码4 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码5 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码6 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码7 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码8 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码9 VARCHAR(30)," & vbCrLf
                sqlstr &= "编码10 VARCHAR(50)," & vbCrLf
                sqlstr &= "编码11 VARCHAR(10)," & vbCrLf

                sqlstr &= "工序说明 VARCHAR(50)," & vbCrLf
                sqlstr &= "派发数量 INT(8)," & vbCrLf
                sqlstr &= "计划完成日期 DATE," & vbCrLf
                sqlstr &= "承接方 VARCHAR(10)," & vbCrLf

                sqlstr &= "完成数量 INT(8)," & vbCrLf
                sqlstr &= "合格数量 INT(8)," & vbCrLf
                sqlstr &= "次品数量 INT(8)," & vbCrLf
                sqlstr &= "废品数量 INT(8)," & vbCrLf

                sqlstr &= "实际完成日期 DATE," & vbCrLf
                sqlstr &= "质检员 VARCHAR(10)," & vbCrLf
                sqlstr &= "质检日期 DATE," & vbCrLf

                '中间关联单号
                sqlstr &= "关联入库单号1 VARCHAR(8)," & vbCrLf
                sqlstr &= "关联入库单号2 VARCHAR(8)," & vbCrLf
                sqlstr &= "关联入库单号3 VARCHAR(4)" & vbCrLf
                sqlstr &= ");" & vbCrLf

                cmd = New MySqlCommand(sqlstr, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                MsgBox("已成功创建【生产派工表】")

            Catch ex As MySqlException
                MsgBox("创建【生产派工表】警告：" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one continues past the If block: whether the table was just
    ''' created or already existed, control reaches the row check below.
    ''' </summary>
    Private Sub Button_Create_TBusercs_Click(sender As Object, e As EventArgs) Handles Button_Create_TBusercs.Click
        '创建 用户参数表
        If TB_Exists(TBusercs) Then
            MsgBox("【用户参数表】已存在")
        Else
            Try
                cmd = New MySqlCommand("USE " & DBName, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                Dim sqlstr As String = "CREATE TABLE " & TBusercs & vbCrLf
                sqlstr &= "(" & vbCrLf
                sqlstr &= "云服务器地址 VARCHAR(50)," & vbCrLf

                ' Each document type has a 50-character title column and an 8-character 编号1
                ' column; the seeded prefixes must fit that width, for example 'SCRWD' and 'SCPGD'
                ' use 5 of the 8.
                sqlstr &= "考勤表标题 VARCHAR(50)," & vbCrLf
                sqlstr &= "考勤表编号1 VARCHAR(8)," & vbCrLf

                sqlstr &= "销售单标题 VARCHAR(50)," & vbCrLf
                sqlstr &= "销售单编号1 VARCHAR(8)," & vbCrLf

                sqlstr &= "入库单标题 VARCHAR(50)," & vbCrLf
                sqlstr &= "入库单编号1 VARCHAR(8)," & vbCrLf

                sqlstr &= "出库单标题 VARCHAR(50)," & vbCrLf
                sqlstr &= "出库单编号1 VARCHAR(8)," & vbCrLf

                sqlstr &= "申购单标题 VARCHAR(50)," & vbCrLf
                sqlstr &= "申购单编号1 VARCHAR(8)," & vbCrLf

                sqlstr &= "生产任务单标题 VARCHAR(50)," & vbCrLf
                sqlstr &= "生产任务单编号1 VARCHAR(8)," & vbCrLf

                sqlstr &= "生产派工单标题 VARCHAR(50)," & vbCrLf
                sqlstr &= "生产派工单编号1 VARCHAR(8)" & vbCrLf

                sqlstr &= ");" & vbCrLf

                cmd = New MySqlCommand(sqlstr, conn)
                RowsAffected = cmd.ExecuteNonQuery()
                MsgBox("已成功创建【用户参数表】")

            Catch ex As MySqlException
                MsgBox("创建【用户参数表】警告：" & ex.Message)
                ' Exit Sub keeps a failed CREATE from falling through to the SELECT below on a
                ' table that may not exist.
                Exit Sub
            End Try
        End If

        '#### 检查并添加空白记录，以免无法更新
        Dim daUsercs As MySqlDataAdapter
        Dim dtUsercs As DataTable
        ' This read is outside any Try, so a failure here propagates out of the handler instead of
        ' showing a message box.
        daUsercs = New MySqlDataAdapter("select * from " & TBusercs, conn)
        dtUsercs = New DataTable
        daUsercs.Fill(dtUsercs)
        ' Any existing row skips the INSERT, so repeated presses leave the table at one seed row;
        ' only an empty table gets the default row.
        If dtUsercs.Rows.Count > 0 Then GoTo Done

        Dim sqlInsert As String = "INSERT INTO " & TBusercs
        ' Columns and values are matched by position, 15 of each, so a new column needs its name
        ' added here and its default at the same position in sqlValues.
        sqlInsert &= "(云服务器地址, 考勤表标题, 考勤表编号1, 销售单标题, 销售单编号1, 入库单标题, 入库单编号1, 出库单标题, 出库单编号1, 申购单标题, 申购单编号1, 生产任务单标题, 生产任务单编号1, 生产派工单标题,生产派工单编号1)"
        ' The first value is placeholder text for the server address, and each later pair supplies
        ' a title and a number prefix in the order of the column list above.
        Dim sqlValues As String = "VALUES('请输入云服务器地址', '考勤表', 'KQB', '销售单', 'XSD', '入库单', 'RKD', '出库单', 'CKD', '申购单', 'SGD', '生产任务单', 'SCRWD', '生产派工单', 'SCPGD')"
        cmd = New MySqlCommand(sqlInsert & sqlValues, conn)
        RowsAffected = cmd.ExecuteNonQuery()

Done:

    End Sub

    ''' <summary>
    ''' The handler only delegates to Set_DQJM, so everything this button does comes from that
    ''' method.
    ''' </summary>
    Private Sub Button_XS_Reset_Click(sender As Object, e As EventArgs) Handles Button_XS_Reset.Click
        '###2019-05-23纠正当前期间，重新设定当期
        Set_DQJM()
    End Sub

    ''' <summary>
    ''' The body is empty, so pressing Button1 has no effect.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub

End Class
