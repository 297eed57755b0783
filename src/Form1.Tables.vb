' Creates the MySQL tables the application uses and handles several admin, grid and selection
' events on the main form. Every database routine shares the form-level conn, cmd and RowsAffected
' fields. Each table builder checks TB_Exists first and stops with a message if the table is
' already there. Otherwise it runs USE DBName, builds a CREATE TABLE statement line by line and
' executes it. Any MySqlException is caught and shown in a MsgBox. The remaining handlers copy
' combo box text into CurrentTitle before calling Set_DQJM, edit the stock-in grid, delete a
' customer row, and drop a table or database after the user confirms.
Imports MySql.Data.MySqlClient
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '创建对应的数据表
#Region "创建对应的数据表"
    '创建编码表及其模本表
    Private Sub Create_TBbm()
        '检查数据表是否存在
        If TB_Exists(TBbm) Then
            ' Only the code table is checked: a template table left without it is dropped and
            ' made again below.
            MsgBox("编码表已存在")
            Exit Sub
        End If

        '创建数据表
        Try
            ' USE switches conn to DBName, so the unqualified table names in the statements that
            ' follow on the same connection are created in that database.
            cmd = New MySqlCommand("USE " & DBName, conn) '选择数据库
            RowsAffected = cmd.ExecuteNonQuery()

            ' The columns 编码1 to 编码11 appear with the same types in TBbm, TBxsd1, TBzkc and TBrk,
            ' so a code row's values fit any of those tables column for column.
            Dim sqlstr As String = "CREATE TABLE " & TBbm & vbCrLf
            sqlstr += "(" & vbCrLf
            sqlstr += "编码1 VARCHAR(10)," & vbCrLf '品类编码
            sqlstr += "编码2 VARCHAR(10)," & vbCrLf '品系编码
            sqlstr += "编码3 VARCHAR(10)," & vbCrLf '单品编码
            sqlstr += "编码4 VARCHAR(30)," & vbCrLf '名称
            sqlstr += "编码5 VARCHAR(30)," & vbCrLf '品牌
            sqlstr += "编码6 VARCHAR(30)," & vbCrLf '材质
            sqlstr += "编码7 VARCHAR(30)," & vbCrLf '颜色
            sqlstr += "编码8 VARCHAR(30)," & vbCrLf '规格
            sqlstr += "编码9 VARCHAR(30)," & vbCrLf '型名
            sqlstr += "编码10 VARCHAR(50)," & vbCrLf '备注
            sqlstr += "编码11 VARCHAR(10)," & vbCrLf '单位
            ' Prices and amounts are DECIMAL(10,2), up to 99999999.99.
            sqlstr += "进单价 DECIMAL(10,2)," & vbCrLf
            sqlstr += "出单价 DECIMAL(10,2)" & vbCrLf
            sqlstr += ");" & vbCrLf

            ' The assembled text runs as a single statement, so a bad column definition fails the
            ' whole CREATE and nothing is made.
            cmd = New MySqlCommand(sqlstr, conn)
            RowsAffected = cmd.ExecuteNonQuery()

            '创建模本表
            If TB_Exists(TBbm1) Then
                ' Dropping an existing template first means it always ends up with exactly the one
                ' caption row inserted below, instead of gaining another on each run.
                cmd = New MySqlCommand("DROP TABLE " & TBbm1 & ";", conn)
                RowsAffected = cmd.ExecuteNonQuery()
            End If
            ' LIKE gives TBbm1 the same column definitions as the TBbm just created, so the
            ' template follows any change made to TBbm's columns.
            cmd = New MySqlCommand("CREATE TABLE IF Not EXISTS " & TBbm1 & " (Like " & TBbm & ");", conn)
            RowsAffected = cmd.ExecuteNonQuery()
            ' The template row stores caption text in the code columns and 0.00 in both price
            ' columns, so it holds labels rather than a real item.
            cmd = New MySqlCommand("INSERT INTO " & TBbm1 & "(编码1, 编码2, 编码3, 编码4, 编码5, 编码6, 编码7, 编码8, 编码9, 编码10, 编码11, 进单价, 出单价)VALUES('编码1', '编码2', '编码3', '名称', '品牌', '材质', '颜色', '规格', '型号', '备注', '单位', 0.00, 0.00)", conn)
            RowsAffected = cmd.ExecuteNonQuery()

            MsgBox("已成功创建：编码表")
        Catch ex As MySqlException
            ' A failure after the first CREATE leaves TBbm in place without TBbm1. The existence
            ' check at the top then stops every later run until TBbm is dropped.
            MsgBox("创建编码表警告：" & ex.Message)
            Exit Sub
        End Try

    End Sub

    '创建客户信息表
    Private Sub Button_Create_TBkhxx_Click(sender As Object, e As EventArgs) Handles Button_Create_TBkhxx.Click
        Create_TBkhxx()
    End Sub
    ''' <summary>
    ''' Builds the customer table. TBkhxxcc is later cloned from this table with LIKE, so it must be
    ''' created before the duplicate-check table.
    ''' </summary>
    Private Sub Create_TBkhxx()
        '检查数据表是否存在
        If TB_Exists(TBkhxx) Then
            MsgBox("客户信息表已存在")
            Exit Sub
        End If

        '创建数据表
        Try
            cmd = New MySqlCommand("USE " & DBName, conn) '选择数据库
            RowsAffected = cmd.ExecuteNonQuery()

            Dim sqlstr As String = "CREATE TABLE " & TBkhxx & vbCrLf
            sqlstr += "(" & vbCrLf
            ' In MySQL the (8) in INT(8) is only a display width and does not limit the range. 序号
            ' is filled automatically and is the key that the delete handler matches on.
            sqlstr += "序号 INT(8)PRIMARY KEY AUTO_INCREMENT," & vbCrLf
            ' The timestamp is split into separate text fields for year, month, day, hour, minute
            ' and second, so comparisons on them are string comparisons.
            sqlstr += "年 VARCHAR(4)," & vbCrLf
            sqlstr += "月 VARCHAR(2)," & vbCrLf
            sqlstr += "日 VARCHAR(2)," & vbCrLf
            sqlstr += "时 VARCHAR(2)," & vbCrLf
            sqlstr += "分 VARCHAR(2)," & vbCrLf
            sqlstr += "秒 VARCHAR(2)," & vbCrLf
            sqlstr += "小区名称 VARCHAR(20)," & vbCrLf
            sqlstr += "楼号 VARCHAR(4)," & vbCrLf
            sqlstr += "单元号 VARCHAR(4)," & vbCrLf
            sqlstr += "室号 VARCHAR(4)," & vbCrLf
            sqlstr += "客户姓名 VARCHAR(10)," & vbCrLf
            sqlstr += "手机 VARCHAR(14)," & vbCrLf
            sqlstr += "备注 VARCHAR(20)," & vbCrLf
            sqlstr += "业务员 VARCHAR(10)," & vbCrLf
            sqlstr += "上传时间 VARCHAR(30)" & vbCrLf
            sqlstr += ");" & vbCrLf

            cmd = New MySqlCommand(sqlstr, conn)
            RowsAffected = cmd.ExecuteNonQuery()

            MsgBox("成功创建：客户信息表")
        Catch ex As MySqlException
            MsgBox("创建客户信息表警告：" & ex.Message)
            Exit Sub
        End Try

    End Sub

    '创建销售单主表和头尾表
    Private Sub Button_Create_TBxsd_Click(sender As Object, e As EventArgs) Handles Button_Create_TBxsd.Click
        '创建销售单表的头尾
        If TB_Exists(TBxsd0) Then
            MsgBox("销售单表头尾已存在")
        Else
            Try
                cmd = New MySqlCommand("USE " & DBName, conn) '选择数据库
                RowsAffected = cmd.ExecuteNonQuery()

                Dim sqlstr As String = "CREATE TABLE " & TBxsd0 & vbCrLf
                sqlstr += "(" & vbCrLf
                ' The order number is stored in three parts, and TBxsd1 repeats the same three
                ' columns. That shared number is what ties line rows to a header row.
                sqlstr += "销售单号1 VARCHAR(8)," & vbCrLf
                sqlstr += "销售单号2 VARCHAR(8)," & vbCrLf
                sqlstr += "销售单号3 VARCHAR(4)," & vbCrLf
                sqlstr += "门店 VARCHAR(20)," & vbCrLf
                sqlstr += "客户 VARCHAR(20)," & vbCrLf
                sqlstr += "设计 VARCHAR(10)," & vbCrLf
                sqlstr += "业务 VARCHAR(10)," & vbCrLf
                sqlstr += "会员 VARCHAR(10)," & vbCrLf
                sqlstr += "下单日期 DATE," & vbCrLf
                sqlstr += "交货日期 DATE," & vbCrLf
                sqlstr += "发货地址 VARCHAR(50)," & vbCrLf
                sqlstr += "收货地址 VARCHAR(50)," & vbCrLf
                sqlstr += "总计销售 DECIMAL(10,2)," & vbCrLf
                sqlstr += "定金 DECIMAL(10,2)," & vbCrLf
                sqlstr += "尾款 DECIMAL(10,2)," & vbCrLf
                sqlstr += "备注 VARCHAR(50)," & vbCrLf
                sqlstr += "下单员 VARCHAR(10)," & vbCrLf
                sqlstr += "制单日期 DATE" & vbCrLf
                sqlstr += ");" & vbCrLf

                cmd = New MySqlCommand(sqlstr, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                MsgBox("成功创建：销售单表头尾")
            Catch ex As MySqlException
                MsgBox("创建销售单表头尾警告：" & ex.Message)
                Exit Sub
            End Try
        End If

        '创建销售单主表
        If TB_Exists(TBxsd1) Then
            MsgBox("销售单主表已存在")
        Else
            Try
                cmd = New MySqlCommand("USE " & DBName, conn) '选择数据库
                RowsAffected = cmd.ExecuteNonQuery()

                Dim sqlstr As String = "CREATE TABLE " & TBxsd1 & vbCrLf
                sqlstr += "(" & vbCrLf
                sqlstr += "销售单号1 VARCHAR(8)," & vbCrLf
                sqlstr += "销售单号2 VARCHAR(8)," & vbCrLf
                sqlstr += "销售单号3 VARCHAR(4)," & vbCrLf

                ' Unlike 序号 in the customer table, this 序号 is neither a key nor auto-increment.
                ' Duplicate or missing line numbers are accepted, and the caller has to supply the
                ' value.
                sqlstr += "序号 INT(8)," & vbCrLf
                sqlstr += "编码1 VARCHAR(10)," & vbCrLf
                sqlstr += "编码2 VARCHAR(10)," & vbCrLf
                sqlstr += "编码3 VARCHAR(10)," & vbCrLf
                sqlstr += "编码4 VARCHAR(30)," & vbCrLf
                sqlstr += "编码5 VARCHAR(30)," & vbCrLf
                sqlstr += "编码6 VARCHAR(30)," & vbCrLf
                sqlstr += "编码7 VARCHAR(30)," & vbCrLf
                sqlstr += "编码8 VARCHAR(30)," & vbCrLf
                sqlstr += "编码9 VARCHAR(30)," & vbCrLf
                sqlstr += "编码10 VARCHAR(50)," & vbCrLf
                sqlstr += "编码11 VARCHAR(10)," & vbCrLf
                sqlstr += "数量 INT(8)," & vbCrLf
                sqlstr += "单价 DECIMAL(10,2)," & vbCrLf
                sqlstr += "金额 DECIMAL(10,2)," & vbCrLf
                ' DECIMAL(5,2) allows values up to 999.99, which is a smaller range than the price
                ' and amount columns.
                sqlstr += "单项折扣 DECIMAL(5,2)," & vbCrLf
                sqlstr += "备注 VARCHAR(50)" & vbCrLf
                sqlstr += ");" & vbCrLf

                cmd = New MySqlCommand(sqlstr, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                MsgBox("成功创建：销售单主表")
            Catch ex As MySqlException
                MsgBox("创建销售单主表警告：" & ex.Message)
                Exit Sub
            End Try
        End If


    End Sub
    Private Sub Create_TBxsd()

    End Sub

    '创建客户信息查重表
    Private Sub Button_Create_TBkhxxcc_Click(sender As Object, e As EventArgs) Handles Button_Create_TBkhxxcc.Click
        '检查数据表是否存在
        If TB_Exists(TBkhxxcc) Then
            MsgBox("客户信息查重表已存在")
            Exit Sub
        End If

        Try
            cmd = New MySqlCommand("USE " & DBName, conn) '选择数据库
            RowsAffected = cmd.ExecuteNonQuery()

            ' LIKE copies TBkhxx's column definitions, including the auto-increment primary key on
            ' 序号. TBkhxx must already exist.
            cmd = New MySqlCommand("CREATE TABLE IF Not EXISTS " & TBkhxxcc & " (Like " & TBkhxx & ");", conn)
            RowsAffected = cmd.ExecuteNonQuery()

            MsgBox("成功创建：客户信息查重表")
        Catch ex As MySqlException
            MsgBox("创建客户信息查重表警告：" & ex.Message)
            Exit Sub
        End Try

    End Sub

    '删除当前记录
    Private Sub Button_XS_DelOne_Click(sender As Object, e As EventArgs) Handles Button_XS_DelOne.Click
        ' Deletion is only handled while ComboBox_XS shows the customer query. For any other view
        ' the click does nothing.
        Select Case ComboBox_XS.Text
            Case "销售——查询所有客户信息"
                ' Only index 0 of ComboBox_User may delete. Any other selection gets the
                ' permission warning and no SQL is run.
                If ComboBox_User.SelectedIndex = 0 Then
                    Try
                        cmd = New MySqlCommand("Delete From " & TBkhxx & " Where 序号 = @xh", conn)
                        ' The key is taken from column 0 of the row at XSDATA1_Row and passed as a
                        ' parameter, so the grid's first column must hold 序号.
                        cmd.Parameters.AddWithValue("@xh", DataGridView_XS1.Item(0, XSDATA1_Row).Value)
                        RowsAffected = cmd.ExecuteNonQuery()
                        ' Because 序号 is the primary key, a successful delete affects exactly one
                        ' row. A result of 0 means no row matched, and that count is shown as the
                        ' error code.
                        If RowsAffected = 1 Then
                            ' Setting Nothing assigns index 0. Selecting the query item again then
                            ' raises SelectedIndexChanged, which sets CurrentTitle and calls
                            ' Set_DQJM to refresh the view. This only triggers a change when the
                            ' query item is not itself at index 0.
                            ComboBox_XS.SelectedIndex = Nothing
                            ComboBox_XS.SelectedIndex = ComboBox_XS.Items.IndexOf("销售——查询所有客户信息")
                            MsgBox("当前记录项已删除！")
                        Else
                            MsgBox("删除失败！错误码：" & RowsAffected)
                            Exit Sub
                        End If
                    Catch ex As MySqlException
                        MsgBox("删除当前一项记录：" & ex.Message)
                        Exit Sub
                    End Try
                Else
                    MsgBox("警告：权限不足！请先登陆系统管理员帐号")
                End If
            Case Else
        End Select

    End Sub

    '设置密码的事件
    Private Sub TextBox_PW_TextChanged(sender As Object, e As EventArgs) Handles TextBox_PW.TextChanged

    End Sub
    Private Sub TextBox_PW_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_PW.KeyPress
        ' Pressing Enter in the password box acts like clicking the verification-code button.
        If e.KeyChar = ControlChars.Cr Then
            '回车
            Button_GetYZM.PerformClick() '点击获取验证码按钮
        End If
    End Sub

    '入库管理的数据表操作
#Region "入库管理的数据表操作"

    '入库制单——数据录入正确后，点击 录入完成 按钮，添加一行
    Private Sub Button_LRBM_OK_Click(sender As Object, e As EventArgs)

        DataGridView_KF1.Rows.Add() '添加一行

    End Sub

    '新行功能——点击“删除此行”时删除该行
    Private Sub DataGridView_KF1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_KF1.CellContentClick
        '先检查当前单元格是否有内容
        If Not DataGridView_KF1.CurrentCell.Value = Nothing Then
            If DataGridView_KF1.CurrentCell.Value.ToString() = "删除此行" Then
                ' The row is removed only when the clicked cell's text is exactly "删除此行", so
                ' clicks on any other content leave the grid unchanged.
                DataGridView_KF1.Rows.Remove(DataGridView_KF1.CurrentRow)
                '如果列名是序号，则自动重新排列
                If DataGridView_KF1.Columns(0).HeaderText = "序号" Then
                    MsgBox("首列为序号，将自动重新排列")
                    ' The loop stops at Count - 2 and treats the last row as the blank entry row.
                    ' For example, four rows left after the removal get the numbers 1, 2 and 3,
                    ' and the last row stays empty.
                    For index As Integer = 0 To DataGridView_KF1.Rows.Count - 2
                        DataGridView_KF1.Item(0, index).Value = index + 1
                    Next
                End If
            End If
        End If

    End Sub

    '录入编码表——上传前检查表中是否有有效数据
    Private Sub Button_KF_UP_Click(sender As Object, e As EventArgs) Handles Button_KF_UP.Click
        Select Case ComboBox_KF.Text
            Case "库房——录入编码表"
                ' Rows.Count - 1 also leaves out the trailing entry row, so n1 = 0 means the grid
                ' holds nothing besides that empty row.
                Dim n1 = DataGridView_KF1.Rows.Count - 1

                If n1 = 0 Then
                    MsgBox("表中无有效数据，无需上传。")
                    Exit Sub
                End If

            Case Else
        End Select


    End Sub

    '浏览编码表——删除所选行
    Private Sub Button_KF_DelOne_Click(sender As Object, e As EventArgs)
        Select Case ComboBox_KF.Text
            Case "库房——浏览编码表"
                MsgBox("此功能开发中……")
                Exit Sub

            Case Else
        End Select


    End Sub

#End Region
    '入库管理的数据表操作

    '库区管理的数据表操作
#Region "库区管理的数据表操作"


#End Region
    '库区管理的数据表操作

    '删除主数据库和数据表
#Region "删除主数据库和数据表"
    Private Sub Button_DropTB_Click(sender As Object, e As EventArgs) Handles Button_DropTB.Click

        ' The drop runs only when the user answers Yes. Answering No does nothing and shows no
        ' message.
        If MsgBox("您确定要删除表‘" & TextBox_DropTB.Text & "’吗？", vbYesNo, "请再次确认") = vbYes Then

            Try
                ' The name typed in TextBox_DropTB goes through QuoteIdentifier before it is
                ' placed in the SQL. No USE runs here, so the table is looked up in whichever
                ' database conn has selected at that moment.
                cmd = New MySqlCommand("DROP TABLE " & QuoteIdentifier(TextBox_DropTB.Text) & ";", conn)
                RowsAffected = cmd.ExecuteNonQuery()

                MsgBox("已成功删除数据表‘" & TextBox_DropTB.Text & "’")
            Catch ex As MySqlException
                MsgBox("删除数据表警告：" & ex.Message)
                Exit Sub
            End Try

        End If

    End Sub

    ''' <summary>
    ''' The database name comes from TextBox_DBName.Text, not the DBName field. It is dropped
    ''' together with every table in it once the user confirms.
    ''' </summary>
    Private Sub Button_DropDB_Click(sender As Object, e As EventArgs) Handles Button_DropDB.Click

        If MsgBox("您确定要删除主数据库‘" & TextBox_DBName.Text & "’吗？如果删除，所有表格都将丢失！", vbYesNo, "请再次确认") = vbYes Then

            Try
                cmd = New MySqlCommand("DROP DATABASE " & QuoteIdentifier(TextBox_DBName.Text) & ";", conn)
                RowsAffected = cmd.ExecuteNonQuery()

                MsgBox("已成功删除主数据库‘" & TextBox_DBName.Text & "’")
            Catch ex As MySqlException
                MsgBox("删除主数据库警告：" & ex.Message)
                Exit Sub
            End Try

        End If


    End Sub

#End Region
    '删除主数据库和数据表

#End Region
    '创建对应的数据表

    '登陆以后  设置当前状态
#Region "登陆以后  设置当前状态"

    '设置当前功能、选项
#Region "设置当前功能、选项"
    '设置当前选项的事件
    Private Sub ComboBox_KQ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_KQ.SelectedIndexChanged
        ' CurrentTitle is set before Set_DQJM runs, so it already holds the new selection's text.
        ' Every combo box handler below repeats this two-step order for its own box.
        CurrentTitle = ComboBox_KQ.Text
        Set_DQJM()
    End Sub

    '设置选项的事件
    Private Sub ComboBox_XS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_XS.SelectedIndexChanged
        CurrentTitle = ComboBox_XS.Text
        Set_DQJM()
    End Sub

    Private Sub ComboBox_KF_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_KF.SelectedIndexChanged
        CurrentTitle = ComboBox_KF.Text
        Set_DQJM()
    End Sub

    Private Sub ComboBox_CG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_CG.SelectedIndexChanged
        CurrentTitle = ComboBox_CG.Text
        Set_DQJM()
    End Sub
    Private Sub ComboBox_SC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_SC.SelectedIndexChanged
        CurrentTitle = ComboBox_SC.Text
        Set_DQJM()
    End Sub

    Private Sub ComboBox_JS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_JS.SelectedIndexChanged
        CurrentTitle = ComboBox_JS.Text
        Set_DQJM()
    End Sub

    Private Sub ComboBox_CW_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_CW.SelectedIndexChanged
        CurrentTitle = ComboBox_CW.Text
        Set_DQJM()
    End Sub

    Private Sub ComboBox_SZ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_SZ.SelectedIndexChanged
        CurrentTitle = ComboBox_SZ.Text
        Set_DQJM()
    End Sub
#End Region

    '创建通用数据列表
#Region "创建通用数据列表"
    ''' <summary>
    ''' Builds one generic list table with the columns 编码, 名称, 邮箱, 地址 and 备注, using the name passed
    ''' in. The seven list tables therefore share this layout.
    ''' </summary>
    Private Sub Create_TBlist(str As String)
        '检查数据表是否存在
        If TB_Exists(str) Then
            ' An existing table only produces a message naming it. Because Exit Sub leaves only
            ' this routine, the caller moves on to the next table.
            MsgBox("编码表" & str & "已存在")
            Exit Sub
        End If

        '创建数据表
        Try
            cmd = New MySqlCommand("USE " & DBName, conn) '选择数据库
            RowsAffected = cmd.ExecuteNonQuery()

            Dim sqlstr As String = "CREATE TABLE " & str & vbCrLf
            sqlstr += "(" & vbCrLf
            sqlstr += "编码 VARCHAR(20)," & vbCrLf
            sqlstr += "名称 VARCHAR(20)," & vbCrLf
            sqlstr += "邮箱 VARCHAR(20)," & vbCrLf
            sqlstr += "地址 VARCHAR(50)," & vbCrLf
            sqlstr += "备注 VARCHAR(50)" & vbCrLf
            sqlstr += ");" & vbCrLf

            cmd = New MySqlCommand(sqlstr, conn)
            RowsAffected = cmd.ExecuteNonQuery()

            MsgBox("已成功创建通用列表：" & str)
        Catch ex As MySqlException
            MsgBox("创建通用列表 " & str & " 时警告：" & ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub Button_Create_TBlist_Click(sender As Object, e As EventArgs) Handles Button_Create_TBlist.Click
        ' Each call runs on its own, so an existing or failing table shows its own message and the
        ' remaining lists are still attempted. Seven tables means up to seven message boxes.
        Create_TBlist(TBlist_yg)
        Create_TBlist(TBlist_md)
        Create_TBlist(TBlist_kf)
        Create_TBlist(TBlist_gh)
        Create_TBlist(TBlist_sc)
        Create_TBlist(TBlist_js)
        Create_TBlist(TBlist_cw)

    End Sub
#End Region

#End Region
    '登陆以后  设置当前状态

    Private Sub GroupBox_Server_Enter(sender As Object, e As EventArgs) Handles GroupBox_Server.Enter

    End Sub

    '创建总库存表
    Private Sub Button_Create_TBzkc_Click(sender As Object, e As EventArgs) Handles Button_Create_TBzkc.Click
        '检查数据表是否存在
        If TB_Exists(TBzkc) Then
            ' Unlike the code and customer builders, this one uses If/Else rather than returning
            ' early. The effect is the same, since nothing follows the If block.
            MsgBox("【总库存表】已存在")
        Else
            Try
                cmd = New MySqlCommand("USE " & DBName, conn) '选择数据库
                RowsAffected = cmd.ExecuteNonQuery()

                Dim sqlstr As String = "CREATE TABLE " & TBzkc & vbCrLf
                sqlstr += "(" & vbCrLf
                ' 库房 comes before the item code columns, so a stock row is identified by warehouse
                ' plus item codes.
                sqlstr += "库房 VARCHAR(20)," & vbCrLf
                sqlstr += "编码1 VARCHAR(10)," & vbCrLf
                sqlstr += "编码2 VARCHAR(10)," & vbCrLf
                sqlstr += "编码3 VARCHAR(10)," & vbCrLf
                sqlstr += "编码4 VARCHAR(30)," & vbCrLf
                sqlstr += "编码5 VARCHAR(30)," & vbCrLf
                sqlstr += "编码6 VARCHAR(30)," & vbCrLf
                sqlstr += "编码7 VARCHAR(30)," & vbCrLf
                sqlstr += "编码8 VARCHAR(30)," & vbCrLf
                sqlstr += "编码9 VARCHAR(30)," & vbCrLf
                sqlstr += "编码10 VARCHAR(50)," & vbCrLf
                sqlstr += "编码11 VARCHAR(10)," & vbCrLf
                sqlstr += "进单价 DECIMAL(10,2)," & vbCrLf
                sqlstr += "出单价 DECIMAL(10,2)," & vbCrLf
                ' 成本金额 and 销售金额 use DECIMAL(10,2), the same bound as the unit prices.
                sqlstr += "数量 INT(8)," & vbCrLf
                sqlstr += "成本金额 DECIMAL(10,2)," & vbCrLf
                sqlstr += "销售金额 DECIMAL(10,2)," & vbCrLf
                ' 下限数量 is stored next to 数量 for each stock row as a whole-number count.
                sqlstr += "下限数量 INT(8)," & vbCrLf
                sqlstr += "备注 VARCHAR(50)" & vbCrLf
                sqlstr += ");" & vbCrLf

                cmd = New MySqlCommand(sqlstr, conn)
                RowsAffected = cmd.ExecuteNonQuery()

                MsgBox("已成功创建【总库存表】")
            Catch ex As MySqlException
                MsgBox("创建【总库存表】警告：" & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub

    '创建入库表
    Private Sub Button_Create_TBrk_Click(sender As Object, e As EventArgs) Handles Button_Create_TBrk.Click

        '检查数据表是否存在
        If TB_Exists(TBrk) Then
            MsgBox("【入库表】已存在")
            Exit Sub
        End If

        '创建数据表
        Try
            cmd = New MySqlCommand("USE " & DBName, conn) '选择数据库
            RowsAffected = cmd.ExecuteNonQuery()

            ' A stock-in receipt is stored as one flat table. The receipt number, supplier,
            ' warehouse and date are repeated on every item row beside the per-item 序号, codes,
            ' quantity and amount.
            Dim sqlstr As String = "CREATE TABLE " & TBrk & vbCrLf
            sqlstr += "(" & vbCrLf
            sqlstr += "入库单号1 VARCHAR(8)," & vbCrLf
            sqlstr += "入库单号2 VARCHAR(8)," & vbCrLf
            sqlstr += "入库单号3 VARCHAR(4)," & vbCrLf
            sqlstr += "单位 VARCHAR(20)," & vbCrLf
            sqlstr += "单位经办人 VARCHAR(10)," & vbCrLf
            sqlstr += "库房 VARCHAR(20)," & vbCrLf
            sqlstr += "库房经办人 VARCHAR(10)," & vbCrLf
            sqlstr += "日期 DATE," & vbCrLf
            ' 序号 here is INT(4), a display width only. It is not a key, so item rows are told
            ' apart by receipt number together with 序号.
            sqlstr += "序号 INT(4)," & vbCrLf
            sqlstr += "编码1 VARCHAR(10)," & vbCrLf
            sqlstr += "编码2 VARCHAR(10)," & vbCrLf
            sqlstr += "编码3 VARCHAR(10)," & vbCrLf
            sqlstr += "编码4 VARCHAR(30)," & vbCrLf
            sqlstr += "编码5 VARCHAR(30)," & vbCrLf
            sqlstr += "编码6 VARCHAR(30)," & vbCrLf
            sqlstr += "编码7 VARCHAR(30)," & vbCrLf
            sqlstr += "编码8 VARCHAR(30)," & vbCrLf
            sqlstr += "编码9 VARCHAR(30)," & vbCrLf
            sqlstr += "编码10 VARCHAR(50)," & vbCrLf
            sqlstr += "编码11 VARCHAR(10)," & vbCrLf
            sqlstr += "数量 INT(8)," & vbCrLf
            sqlstr += "单价 DECIMAL(10,2)," & vbCrLf
            sqlstr += "金额 DECIMAL(10,2)," & vbCrLf
            sqlstr += "备注 VARCHAR(50)" & vbCrLf
            sqlstr += ");" & vbCrLf

            cmd = New MySqlCommand(sqlstr, conn)
            RowsAffected = cmd.ExecuteNonQuery()

            MsgBox("已成功创建【入库表】")
        Catch ex As MySqlException
            MsgBox("创建【入库表】警告：" & ex.Message)
            Exit Sub
        End Try
    End Sub

End Class
