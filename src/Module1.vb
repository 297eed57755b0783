' Holds the shared state of the program: one MySQL connection and command, one instance of each
' form, table names and settings kept as strings, cached name lists and the parts of new document
' numbers. Main starts the message loop on Form_Main, and every other routine reads or writes
' these module-level fields. Insert_List and Show_List choose their table by matching CurrentTitle
' against seven fixed titles. Get_Usercs loads settings, and Get_New_XSDH uses XSD_BH1 from them
' to build a three-part sales number. The table-name fields and conn must be set before any query
' routine runs, since each one puts the table name directly into its SQL.
Imports MySql.Data.MySqlClient

Module Module1
    ''' <summary>
    ''' Every query here uses this connection, and no code in this module opens it. Calls to
    ''' ExecuteNonQuery need it already open, while a data adapter's Fill can open and close it
    ''' itself.
    ''' </summary>
    Public conn As MySqlConnection
    ''' <summary>
    ''' Insert_List replaces this command on each call, and Add_List_Parameters adds its parameters
    ''' to whatever command is stored here.
    ''' </summary>
    Public cmd As MySqlCommand

    ''' <summary>
    ''' These instances are created when the module first loads and are reused by the Open and Close
    ''' routines. Form_Usercs is the only form that gets replaced.
    ''' </summary>
    Public Form_Main As New Form1
    Public Form_BMB As New Form_BMB
    Public Form_List As New Form_List
    Public Form_Usercs As New Form_Usercs

    ''' <summary>
    ''' All start empty; a query built before they are set names no table, so the SQL fails.
    ''' </summary>
    Public DBName As String = ""
    Public TBuser As String = ""
    Public TBusercs As String = ""
    Public Server As String = ""

    ''' <summary>
    ''' Get_Usercs fills these pairs from columns 1 to 14 of the settings table. XSD_BH1 becomes the
    ''' first part of a new sales number.
    ''' </summary>
    Public KQB_BT As String = ""
    Public KQB_BH1 As String = ""

    Public XSD_BT As String = ""
    Public XSD_BH1 As String = ""
    Public RKD_BT As String = ""
    Public RKD_BH1 As String = ""
    Public CKD_BT As String = ""
    Public CKD_BH1 As String = ""
    Public SGD_BT As String = ""
    Public SGD_BH1 As String = ""
    Public SCRWD_BT As String = ""
    Public SCRWD_BH1 As String = ""
    Public SCPGD_BT As String = ""
    Public SCPGD_BH1 As String = ""

    Public TBkq As String = ""

    Public TBkhxx As String = ""
    Public TBkhxxcc As String = ""

    Public TBxsd0 As String = ""
    Public TBxsd1 As String = ""
    Public TBxsd2 As String = ""

    Public TBbm As String = ""
    Public TBbm1 As String = ""
    Public TBzkc As String = ""
    Public TBrk As String = ""
    Public TBck As String = ""
    Public TBsg As String = ""
    Public TBscrw As String = ""
    Public TBscpg As String = ""

    Public TBlist_yg As String = ""
    Public TBlist_md As String = ""
    Public TBlist_kf As String = ""
    Public TBlist_gh As String = ""
    Public TBlist_sc As String = ""
    Public TBlist_js As String = ""
    Public TBlist_cw As String = ""

    ''' <summary>
    ''' Chooses the table in Insert_List and Show_List, and becomes the caption of Form_List and
    ''' Form_BMB.
    ''' </summary>
    Public CurrentTitle As String
    ''' <summary>
    ''' Each GetList routine does ReDim to the row count k, which gives k+1 slots. With 3 rows,
    ''' indices 0 to 2 hold names and index 3 stays Nothing.
    ''' </summary>
    Public List_yg(0) As String
    Public List_md(0) As String
    Public List_kf(0) As String
    Public List_gh(0) As String
    Public List_sc(0) As String
    Public List_js(0) As String
    Public List_cw(0) As String

    Public SalesCodes() As String
    ''' <summary>
    ''' Four slots, but Get_New_XSDH uses only 1 to 3: prefix, date text and sequence number.
    ''' </summary>
    Public New_XSDH(3) As String
    Public New_RKDH(3) As String
    Public New_CKDH(3) As String
    Public New_SGDH(3) As String
    Public New_SCRWDH(3) As String
    Public New_SCPGDH(3) As String

    ''' <summary>
    ''' Overwritten by each routine that runs a command, so it only reflects the latest call.
    ''' </summary>
    Public RowsAffected As Integer

    Public Sub Main()
        Application.Run(Form_Main)
    End Sub

    Public Sub GetList_yg()
        Dim dta As New MySqlDataAdapter("select * from " + TBlist_yg, conn)
        ' Runs the select once on its own before Fill runs it again, and this call needs conn to
        ' be open.
        RowsAffected = dta.SelectCommand.ExecuteNonQuery
        Dim dtb As New DataTable
        dta.Fill(dtb)
        ' With an empty table the array keeps its previous contents.
        If dtb.Rows.Count > 0 Then
            ' The count is narrowed to Int16, so this only works for up to 32767 rows.
            Dim k As Int16 = dtb.Rows.Count
            ReDim List_yg(k)
            For t = 0 To k - 1
                ' Takes the second column by position.
                List_yg(t) = dtb.Rows(t).Item(1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same steps as GetList_yg, reading TBlist_md into List_md.
    ''' </summary>
    Public Sub GetList_md()
        Dim dta As New MySqlDataAdapter("select * from " + TBlist_md, conn)
        RowsAffected = dta.SelectCommand.ExecuteNonQuery
        Dim dtb As New DataTable
        dta.Fill(dtb)
        If dtb.Rows.Count > 0 Then
            Dim k As Int16 = dtb.Rows.Count
            ReDim List_md(k)
            For t = 0 To k - 1
                List_md(t) = dtb.Rows(t).Item(1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same steps as GetList_yg, reading TBlist_kf into List_kf.
    ''' </summary>
    Public Sub GetList_kf()
        Dim dta As New MySqlDataAdapter("select * from " + TBlist_kf, conn)
        RowsAffected = dta.SelectCommand.ExecuteNonQuery
        Dim dtb As New DataTable
        dta.Fill(dtb)
        If dtb.Rows.Count > 0 Then
            Dim k As Int16 = dtb.Rows.Count
            ReDim List_kf(k)
            For t = 0 To k - 1
                List_kf(t) = dtb.Rows(t).Item(1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same steps as GetList_yg, reading TBlist_gh into List_gh.
    ''' </summary>
    Public Sub GetList_gh()
        Dim dta As New MySqlDataAdapter("select * from " + TBlist_gh, conn)
        RowsAffected = dta.SelectCommand.ExecuteNonQuery
        Dim dtb As New DataTable
        dta.Fill(dtb)
        If dtb.Rows.Count > 0 Then
            Dim k As Int16 = dtb.Rows.Count
            ReDim List_gh(k)
            For t = 0 To k - 1
                List_gh(t) = dtb.Rows(t).Item(1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same steps as GetList_yg, reading TBlist_sc into List_sc.
    ''' </summary>
    Public Sub GetList_sc()
        Dim dta As New MySqlDataAdapter("select * from " + TBlist_sc, conn)
        RowsAffected = dta.SelectCommand.ExecuteNonQuery
        Dim dtb As New DataTable
        dta.Fill(dtb)
        If dtb.Rows.Count > 0 Then
            Dim k As Int16 = dtb.Rows.Count
            ReDim List_sc(k)
            For t = 0 To k - 1
                List_sc(t) = dtb.Rows(t).Item(1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same steps as GetList_yg, reading TBlist_js into List_js.
    ''' </summary>
    Public Sub GetList_js()
        Dim dta As New MySqlDataAdapter("select * from " + TBlist_js, conn)
        RowsAffected = dta.SelectCommand.ExecuteNonQuery
        Dim dtb As New DataTable
        dta.Fill(dtb)
        If dtb.Rows.Count > 0 Then
            Dim k As Int16 = dtb.Rows.Count
            ReDim List_js(k)
            For t = 0 To k - 1
                List_js(t) = dtb.Rows(t).Item(1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same steps as GetList_yg, reading TBlist_cw into List_cw.
    ''' </summary>
    Public Sub GetList_cw()
        Dim dta As New MySqlDataAdapter("select * from " + TBlist_cw, conn)
        RowsAffected = dta.SelectCommand.ExecuteNonQuery
        Dim dtb As New DataTable
        dta.Fill(dtb)
        If dtb.Rows.Count > 0 Then
            Dim k As Int16 = dtb.Rows.Count
            ReDim List_cw(k)
            For t = 0 To k - 1
                List_cw(t) = dtb.Rows(t).Item(1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the forms and their contents remain for the next Show.
    ''' Form_Main is left as it is.
    ''' </summary>
    Public Sub Close_AllForm()
        Form_Usercs.Hide()
        Form_List.Hide()
        Form_BMB.Hide()
    End Sub

    Public Sub Open_Form_Usercs()
        ' A fresh instance is created on every open, unlike the other forms, which are reused; the
        ' previous one is disposed.
        Form_Usercs.Dispose()
        Form_Usercs = New Form_Usercs
        Form_Usercs.Show()
    End Sub

    Public Sub Close_Form_Usercs()
        Form_Usercs.Hide()
    End Sub

    ''' <summary>
    ''' The caption is taken from CurrentTitle, so set the title before calling this.
    ''' </summary>
    Public Sub Open_Form_BMB()
        Form_BMB.Show()
        Form_BMB.Text = CurrentTitle
    End Sub

    Public Sub Close_Form_BMB()
        Form_BMB.Hide()
    End Sub

    ''' <summary>
    ''' The grid is refilled on every open, using the table that matches CurrentTitle.
    ''' </summary>
    Public Sub Open_Form_List()
        Form_List.Show()
        Show_List()
    End Sub

    ''' <summary>
    ''' Values come from the Form_List text boxes at the time of the call. This must follow the
    ''' creation of a fresh cmd, or the names would be added twice to one command.
    ''' </summary>
    Private Sub Add_List_Parameters()
        cmd.Parameters.AddWithValue("@code", Form_List.CodeBox.Text)
        cmd.Parameters.AddWithValue("@name", Form_List.NameBox.Text)
        cmd.Parameters.AddWithValue("@email", Form_List.EmailBox.Text)
        cmd.Parameters.AddWithValue("@address", Form_List.AddressBox.Text)
        cmd.Parameters.AddWithValue("@remark", Form_List.RemarkBox.Text)
    End Sub

    ''' <summary>
    ''' All seven tables get the same five column names. Only the table name changes with
    ''' CurrentTitle.
    ''' </summary>
    Public Sub Insert_List()
        Select Case CurrentTitle
            Case "考勤——员工花名册"
                cmd = New MySqlCommand("INSERT INTO " + TBlist_yg + "(编码, 名称, 邮箱, 地址, 备注)" + _
                                "VALUES(@code, @name, @email, @address, @remark)", conn)
                Add_List_Parameters()
            Case "销售——门店列表"
                cmd = New MySqlCommand("INSERT INTO " + TBlist_md + "(编码, 名称, 邮箱, 地址, 备注)" + _
                                "VALUES(@code, @name, @email, @address, @remark)", conn)
                Add_List_Parameters()
            Case "库房——库房列表"
                cmd = New MySqlCommand("INSERT INTO " + TBlist_kf + "(编码, 名称, 邮箱, 地址, 备注)" + _
                                "VALUES(@code, @name, @email, @address, @remark)", conn)
                Add_List_Parameters()
            Case "采购——供货方列表"
                cmd = New MySqlCommand("INSERT INTO " + TBlist_gh + "(编码, 名称, 邮箱, 地址, 备注)" + _
                                "VALUES(@code, @name, @email, @address, @remark)", conn)
                Add_List_Parameters()
            Case "生产——生产部门列表"
                cmd = New MySqlCommand("INSERT INTO " + TBlist_sc + "(编码, 名称, 邮箱, 地址, 备注)" + _
                                "VALUES(@code, @name, @email, @address, @remark)", conn)
                Add_List_Parameters()
            Case "技术——技术部门列表"
                cmd = New MySqlCommand("INSERT INTO " + TBlist_js + "(编码, 名称, 邮箱, 地址, 备注)" + _
                                "VALUES(@code, @name, @email, @address, @remark)", conn)
                Add_List_Parameters()
            Case "财务——财务部门列表"
                cmd = New MySqlCommand("INSERT INTO " + TBlist_cw + "(编码, 名称, 邮箱, 地址, 备注)" + _
                                "VALUES(@code, @name, @email, @address, @remark)", conn)
                Add_List_Parameters()
        End Select
        ' A database error is shown in a message box, and RowsAffected then keeps its earlier
        ' value.
        Try
            RowsAffected = cmd.ExecuteNonQuery
        Catch ex As MySqlException
            MsgBox("添加失败：" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Da is declared As Object, so Fill is bound at run time. An unknown title shows a warning and
    ''' leaves the grid as it was.
    ''' </summary>
    Public Sub Show_List()
        Form_List.Text = CurrentTitle
        Dim Da As Object
        Select Case CurrentTitle
            Case "考勤——员工花名册"
                Da = New MySqlDataAdapter("select * from " + TBlist_yg, conn)
            Case "销售——门店列表"
                Da = New MySqlDataAdapter("select * from " + TBlist_md, conn)
            Case "库房——库房列表"
                Da = New MySqlDataAdapter("select * from " + TBlist_kf, conn)
            Case "采购——供货方列表"
                Da = New MySqlDataAdapter("select * from " + TBlist_gh, conn)
            Case "生产——生产部门列表"
                Da = New MySqlDataAdapter("select * from " + TBlist_sc, conn)
            Case "技术——技术部门列表"
                Da = New MySqlDataAdapter("select * from " + TBlist_js, conn)
            Case "财务——财务部门列表"
                Da = New MySqlDataAdapter("select * from " + TBlist_cw, conn)
            Case Else
                MsgBox("警告：未能识别的列表")
                Exit Sub
        End Select
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' Each call binds a new DataTable, which replaces what the grid showed before.
        Form_List.DataGridView_List.DataSource = Dt
    End Sub

    Public Sub Close_Form_List()
        Form_List.Hide()
    End Sub

    ''' <summary>
    ''' Uses Fill alone, so unlike the GetList routines it does not run the query twice.
    ''' </summary>
    Public Sub Get_Usercs()
        Dim dta As New MySqlDataAdapter("select * from " + TBusercs, conn)
        Dim dtb As New DataTable
        dta.Fill(dtb)
        If dtb.Rows.Count > 0 Then
            ' Each save in Form_Usercs adds a row, so the last row returned is the one saved last.
            ' Fields are taken by position 0 to 14. If the table is empty, every setting keeps its
            ' previous value.
            Dim lastRow As DataRow = dtb.Rows(dtb.Rows.Count - 1)
            Server = lastRow.Item(0)
            KQB_BT = lastRow.Item(1)
            KQB_BH1 = lastRow.Item(2)
            XSD_BT = lastRow.Item(3)
            XSD_BH1 = lastRow.Item(4)
            RKD_BT = lastRow.Item(5)
            RKD_BH1 = lastRow.Item(6)
            CKD_BT = lastRow.Item(7)
            CKD_BH1 = lastRow.Item(8)
            SGD_BT = lastRow.Item(9)
            SGD_BH1 = lastRow.Item(10)
            SCRWD_BT = lastRow.Item(11)
            SCRWD_BH1 = lastRow.Item(12)
            SCPGD_BT = lastRow.Item(13)
            SCPGD_BH1 = lastRow.Item(14)
        End If
    End Sub

    ''' <summary>
    ''' Builds prefix, date and daily sequence for a new sales number from the last row of TBxsd0.
    ''' </summary>
    Public Sub Get_New_XSDH()
        Dim dta As New MySqlDataAdapter("select * from " + TBxsd0, conn)
        Dim dtb As New DataTable
        dta.Fill(dtb)

        New_XSDH(1) = XSD_BH1
        ' Each month and day is padded to two digits. Month "3" has length 1, so StrDup(1, "0")
        ' adds "0" to give "03"; month "11" gets StrDup(0) and stays "11".
        New_XSDH(2) = Now.Year.ToString + StrDup(2 - Len(Now.Month.ToString), "0") + Now.Month.ToString + StrDup(2 - Len(Now.Day.ToString), "0") + Now.Day.ToString
        If dtb.Rows.Count > 0 Then
            ' Depends on the select returning rows in insertion order, since it reads the last
            ' one. Column 1 is compared with today's date text. If the stored date is earlier,
            ' numbering restarts at 1. Otherwise column 2 is incremented, so a last sequence of 7
            ' gives 8.
            If dtb.Rows(dtb.Rows.Count - 1).Item(1) < New_XSDH(2) Then
                New_XSDH(3) = 1
            Else
                New_XSDH(3) = dtb.Rows(dtb.Rows.Count - 1).Item(2) + 1
            End If
        Else
            ' An empty table also starts the sequence at 1.
            New_XSDH(3) = 1
        End If

        ' Puts the three parts into the Form_Main combo boxes, and they are not saved here.
        Form_Main.ComboBox_xsdh1.Text = New_XSDH(1)
        Form_Main.ComboBox_xsdh2.Text = New_XSDH(2)
        Form_Main.ComboBox_xsdh3.Text = New_XSDH(3)
    End Sub
End Module
