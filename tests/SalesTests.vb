''' <summary>The sales pages: 新建销售单, 录入客户信息 and the two customer queries.</summary>
Public Class SalesTests
    ''' <summary>
    ''' Returns the given column indexes of one sales-grid row as strings, in the order given;
    ''' Cells(0, 0, 4) gives the first row's sequence number and 编码4.
    ''' </summary>
    Private Shared Function Cells(row As Integer, ParamArray columns() As Integer) As IEnumerable(Of String)
        Return columns.Select(Function(c) CStr(Main.DataGridView_XS1(c, row).Value))
    End Function

    ''' <summary>
    ''' Returns the rows of the DataTable bound to the sales grid, so the counts below come from the
    ''' data rather than from the grid.
    ''' </summary>
    Private Shared Function Shown() As IEnumerable(Of DataRow)
        Return CType(Main.DataGridView_XS1.DataSource, DataTable).Rows.Cast(Of DataRow)
    End Function

    <Fact>
    Public Sub NewOrderProposesItsNumberTakesLinesFromTheCodeFormAndUploadsItsHeader()
        Ready()
        ' The proposed order number is built from three parts: the 销售单编号1 of the last parameters
        ' row, today's date as yyyyMMdd, and a counter; emptying ptest_xsd0 makes the counter
        ' start at "1".
        Dim prefix = CStr(Query("SELECT 销售单编号1 FROM ptest.ptest_usercs").Rows.Cast(Of DataRow).Last()(0))
        Dim today = Now.ToString("yyyyMMdd")
        Query("DELETE FROM ptest.ptest_xsd0")
        Assert.Empty(Page(Main.TabPage2, Main.ComboBox_XS, "销售——新建销售单"))
        Assert.Equal({prefix, today, "1"}, {Main.ComboBox_xsdh1.Text, Main.ComboBox_xsdh2.Text, Main.ComboBox_xsdh3.Text})
        ' An order dated yesterday with counter 7 still leaves today's counter at "1" after a
        ' reset, so orders from another day are not counted.
        Query("INSERT INTO ptest.ptest_xsd0 (销售单号1, 销售单号2, 销售单号3) VALUES (@p0, @p1, '7')", prefix, Now.AddDays(-1).ToString("yyyyMMdd"))
        Click(Main.Button_XS_Reset)
        Assert.Equal("1", Main.ComboBox_xsdh3.Text)
        Assert.True(Module1.Form_BMB.Visible)
        Assert.Equal({"表中无有效数据，无需上传。"}, Click(Main.Button_XS_UP))

        ' Each code entered in the still-visible code form appends a line to the sales grid; the
        ' second line holds sequence 2 and the four codes.
        AddCode("XS1", "A", "001", "椅子")
        AddCode("XS1", "A", "002", "桌子")
        Assert.Equal({"2", "XS1", "A", "002", "桌子"}, Cells(1, 0, 1, 2, 3, 4))
        ' Clicking column 15 of the first line removes it, and the remaining 桌子 line is renumbered
        ' from 2 to 1.
        ClickCell(Main.DataGridView_XS1, 15, 0)
        Assert.Equal(2, Main.DataGridView_XS1.Rows.Count)
        Assert.Equal({"1", "桌子"}, Cells(0, 0, 4))

        Main.ComboBox_md.Text = "一号店"
        Main.ComboBox_XSKHMC.Text = "王先生"
        Main.TextBox_XSXDRQ.Text = Now.ToString("yyyy-MM-dd")
        Main.TextBox_XSJHRQ.Text = Now.AddDays(7).ToString("yyyy-MM-dd")
        Main.XsMakeDateTextBox.Text = Now.ToString("yyyy-MM-dd")
        ' The amounts are chosen so that 360 + 840 = 1200.
        Main.TextBox_XSZJ.Text = "1200"
        Main.TextBox_XSDJ.Text = "360"
        Main.TextBox_XSWK.Text = "840"
        ' A successful upload clears the grid back to one row, stores the header total with two
        ' decimals ("1200.00") in ptest_xsd0, and stores the remaining line with 序号 1 in
        ' ptest_xsd1.
        Assert.Equal({"【新建销售单】上传成功！"}, Click(Main.Button_XS_UP))
        Assert.Equal(1, Main.DataGridView_XS1.Rows.Count)
        Assert.Equal({"一号店", "王先生", "1200.00"}, Query("SELECT 门店, 客户, 总计销售 FROM ptest.ptest_xsd0 WHERE 销售单号2 = @p0 AND 销售单号3 = '1'", today).Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) CStr(v)))
        Assert.Equal({"1", "XS1", "002", "桌子"}, Query("SELECT 序号, 编码1, 编码3, 编码4 FROM ptest.ptest_xsd1 WHERE 销售单号2 = @p0 AND 销售单号3 = '1'", today).Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) CStr(v)))

        AddCode("XS1", "A", "001", "椅子")
        Assert.Equal(2, Main.DataGridView_XS1.Rows.Count)
        ' Since today's order 1 now exists, a reset clears the grid and proposes counter "2".
        Click(Main.Button_XS_Reset)
        Assert.Equal(1, Main.DataGridView_XS1.Rows.Count)
        Assert.Equal({prefix, today, "2"}, {Main.ComboBox_xsdh1.Text, Main.ComboBox_xsdh2.Text, Main.ComboBox_xsdh3.Text})
        Pick(Main.ComboBox_XS, "销售——请选择")
    End Sub

    ''' <summary>
    ''' Fills the address and name fields; an empty estate also empties building and unit, producing
    ''' a line with no address, and each append must raise no message.
    ''' </summary>
    Private Shared Sub Append(estate As String, room As String)
        Main.ComboBox_XQMC.Text = estate
        Main.TextBox_LH.Text = If(estate = "", "", "1")
        Main.TextBox_DYH.Text = If(estate = "", "", "2")
        Main.TextBox_SH.Text = room
        Main.TextBox_KHXM.Text = "赵"
        Assert.Empty(Click(Main.Button_XSKH_Append))
    End Sub

    <Fact>
    Public Sub CustomerEntryAppendsDeletesAndUploadsTheRowsWithAnAddress()
        Ready()
        Assert.Empty(Page(Main.TabPage2, Main.ComboBox_XS, "销售——录入客户信息"))
        Assert.Equal({Now.Year.ToString, Now.Month.ToString, Now.Day.ToString}, {Main.TextBox_Year.Text, Main.TextBox_Month.Text, Main.TextBox_Day.Text})
        Assert.Equal({"表中无有效数据，无需上传。"}, Click(Main.Button_XS_UP))
        Append("录入花园", "101")
        Append("录入花园", "102")
        Append("", "")
        Append("录入花园", "103")
        ' Columns 0, 7, 10 and 14 are the sequence, estate, room and salesman; the salesman is the
        ' signed-in user's full name.
        Assert.Equal({"2", "录入花园", "102", "系统管理员"}, Cells(1, 0, 7, 10, 14))
        ' Deleting the second line (102) renumbers the rest, so the addressless line becomes 2 and
        ' room 103 becomes 3.
        ClickCell(Main.DataGridView_XS1, 15, 1)
        Assert.Equal({"2", "", "3", "103"}, Cells(1, 0, 10).Concat(Cells(2, 0, 10)))

        SignOut()
        ' While signed out the upload is refused and the grid keeps all its rows.
        Assert.Single(Click(Main.Button_XS_UP), Function(t) t.StartsWith("警告：无法上传，请先登录！请勿关闭本软件！"))
        Assert.Equal(4, Main.DataGridView_XS1.Rows.Count)
        Ready()
        ' Three lines are counted but only two are uploaded and none fails: the addressless line
        ' is neither saved nor reported as a failure, and the grid is cleared afterwards.
        Assert.Equal({"表中一共：3 条记录！" & vbCrLf & "上传成功：2 条" & vbCrLf & "上传失败：0 条"}, Click(Main.Button_XS_UP))
        Assert.Equal(1, Main.DataGridView_XS1.Rows.Count)
        ' The date comparison returns 1 for rows uploaded today, so each saved row shows room,
        ' salesman and "1".
        Dim rows = Query("SELECT 室号, 业务员, date(上传时间) = CURDATE() FROM ptest.ptest_khxx WHERE 小区名称 = '录入花园' ORDER BY 序号").Rows.Cast(Of DataRow)
        Assert.Equal({"101", "系统管理员", "1", "103", "系统管理员", "1"}, rows.SelectMany(Function(r) r.ItemArray.Select(Function(v) CStr(v))))
        Pick(Main.ComboBox_XS, "销售——请选择")
    End Sub

    ''' <summary>
    ''' Takes triples of room, salesman and days ago, and sets each upload time to now minus that
    ''' many days; the array length must be a multiple of three or the index runs past its end.
    ''' </summary>
    Private Shared Sub Customers(estate As String, ParamArray roomsAndSalesmen() As String)
        For i = 0 To roomsAndSalesmen.Length - 1 Step 3
            Query("INSERT INTO ptest.ptest_khxx (小区名称, 楼号, 单元号, 室号, 业务员, 上传时间) VALUES (@p0, '1', '1', @p1, @p2, @p3)",
                  estate, roomsAndSalesmen(i), roomsAndSalesmen(i + 1), Now.AddDays(-CInt(roomsAndSalesmen(i + 2))).ToString("yyyy/MM/dd HH:mm:ss"))
        Next
    End Sub

    <Fact>
    Public Sub AllCustomersAdministratorSeesAllAndDeletesAnotherUserSeesOwnAndIsRefused()
        Ready()
        Customers("查询苑", "1", "店员", "0", "2", "系统管理员", "0")
        Assert.Empty(Page(Main.TabPage2, Main.ComboBox_XS, "销售——查询所有客户信息"))
        ' The administrator's list must hold every row of ptest_khxx.
        Assert.Equal(CLng(Query("SELECT COUNT(*) FROM ptest.ptest_khxx").Rows(0)(0)), Shown().Count)
        Dim row = Shown().ToList().FindIndex(Function(r) CStr(r("小区名称")) = "查询苑" And CStr(r("室号")) = "2")
        Dim id = Shown()(row)("序号")
        ' Clicking the row's first cell puts its 序号 into the delete button's caption, and deleting
        ' removes that row from both the table and the grid.
        ClickCell(Main.DataGridView_XS1, 0, row)
        Assert.Equal("删除记录：序号" & id, Main.Button_XS_DelOne.Text)
        Assert.Equal({"当前记录项已删除！"}, Click(Main.Button_XS_DelOne))
        Assert.Empty(Query("SELECT 1 FROM ptest.ptest_khxx WHERE 序号 = @p0", id).Rows)
        Assert.DoesNotContain(id, Shown().Select(Function(r) r("序号")))

        SignIn("clerk", ClerkPassword)
        Assert.Empty(Page(Main.TabPage2, Main.ComboBox_XS, "销售——查询所有客户信息"))
        ' The clerk sees only rows whose 业务员 is 店员, and a delete attempt is refused without
        ' removing any of them.
        Assert.Equal(CLng(Query("SELECT COUNT(*) FROM ptest.ptest_khxx WHERE 业务员 = '店员'").Rows(0)(0)), Shown().Count)
        Assert.All(Shown(), Sub(r) Assert.Equal("店员", r("业务员")))
        ClickCell(Main.DataGridView_XS1, 0, 0)
        Assert.Equal({"警告：权限不足！请先登陆系统管理员帐号"}, Click(Main.Button_XS_DelOne))
        Assert.Equal(Shown().Count, CInt(Query("SELECT COUNT(*) FROM ptest.ptest_khxx WHERE 业务员 = '店员'").Rows(0)(0)))
        Pick(Main.ComboBox_XS, "销售——请选择")
        SignOut()
    End Sub

    <Fact>
    Public Sub DuplicateReportKeepsOneRowPerSalesmanAndListsRoomsRecordedBySeveral()
        Ready()
        ' Rows in id order: ids(0) 101 by 店员 one day ago, ids(1) 101 by 店员 today, ids(2) 101 by
        ' 系统管理员 two days ago, ids(3) 102 by 店员 today, ids(4) 103 by 店员 and ids(5) 103 by 系统管理员,
        ' both ten days ago.
        Customers("重复苑", "101", "店员", "1", "101", "店员", "0", "101", "系统管理员", "2", "102", "店员", "0", "103", "店员", "10", "103", "系统管理员", "10")
        Dim ids = Query("SELECT 序号 FROM ptest.ptest_khxx WHERE 小区名称 = '重复苑' ORDER BY 序号").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToList()
        Assert.Empty(Page(Main.TabPage2, Main.ComboBox_XS, "销售——查询重复客户信息"))
        Dim report = Shown().Where(Function(r) CStr(r("小区名称")) = "重复苑").Select(Function(r) CStr(r("室号")) & CStr(r("业务员")) & CInt(r("序号")))
        ' For the administrator, room 101 shows one row per salesman: 店员's newer ids(1) and
        ' 系统管理员's ids(2). Room 103 is absent although two salesmen recorded it, and both of its
        ' rows are ten days old.
        Assert.Equal({"101店员" & ids(1), "101系统管理员" & ids(2)}, report.OrderBy(Function(s) s))

        SignIn("clerk", ClerkPassword)
        Assert.Empty(Page(Main.TabPage2, Main.ComboBox_XS, "销售——查询重复客户信息"))
        report = Shown().Where(Function(r) CStr(r("小区名称")) = "重复苑").Select(Function(r) CStr(r("室号")) & CStr(r("业务员")) & CInt(r("序号")))
        ' For the clerk, both of the clerk's own 101 rows and the ten-day-old 103 row are listed,
        ' while 102, recorded by the clerk alone, is not.
        Assert.Equal({"101店员" & ids(0), "101店员" & ids(1), "103店员" & ids(4)}, report.OrderBy(Function(s) s))
        Pick(Main.ComboBox_XS, "销售——请选择")
        SignOut()
    End Sub
End Class
