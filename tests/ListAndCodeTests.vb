''' <summary>The department lists, the code table form (库房——录入编码表) and 库房——浏览编码表.</summary>
Public Class ListAndCodeTests
    ''' <summary>
    ''' Reads one column from the DataTable bound to the grid, so the assertions see the bound rows
    ''' rather than the painted cells; DataSource must be a DataTable and each value in that column
    ''' must convert to String.
    ''' </summary>
    Private Shared Function Shown(grid As DataGridView, column As String) As IEnumerable(Of String)
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(column)))
    End Function

    <Fact>
    Public Sub EachDepartmentListOpensOnItsTableAndAddsTheTypedEntry()
        Ready()
        Dim list = Module1.Form_List
        For Each p In {(Main.TabPage1, Main.ComboBox_KQ, "考勤——员工花名册", "yg"), (Main.TabPage2, Main.ComboBox_XS, "销售——门店列表", "md"),
                       (Main.TabPage3, Main.ComboBox_KF, "库房——库房列表", "kf"), (Main.TabPage4, Main.ComboBox_CG, "采购——供货方列表", "gh"),
                       (Main.TabPage5, Main.ComboBox_SC, "生产——生产部门列表", "sc"), (Main.TabPage6, Main.ComboBox_JS, "技术——技术部门列表", "js"),
                       (Main.TabPage7, Main.ComboBox_CW, "财务——财务部门列表", "cw")}
            ' An empty result means opening the page raised no message, after which the one shared
            ' list form must be visible under the chosen item's title.
            Assert.Empty(Page(p.Item1, p.Item2, p.Item3))
            Assert.True(list.Visible)
            Assert.Equal(p.Item3, list.Text)
            list.CodeBox.Text = "L" & p.Item4
            list.NameBox.Text = p.Item3
            list.EmailBox.Text = p.Item4 & "@example.com"
            list.AddressBox.Text = "一号路"
            list.RemarkBox.Text = "备注"
            Assert.Empty(Click(list.Button_OK))
            Assert.Contains("L" & p.Item4, Shown(list.DataGridView_List, "编码"))
            Assert.Equal({"L" & p.Item4, p.Item3, p.Item4 & "@example.com", "一号路", "备注"},
                         Query("SELECT * FROM ptest.ptest_list_" & p.Item4 & " WHERE 编码 = @p0", "L" & p.Item4).Rows.Cast(Of DataRow).Single().ItemArray)
        Next
        ' The form still shows the finance list here, and the longer address is refused, with the
        ' database error text carried in the failure message.
        list.EmailBox.Text = "finance.department@example.com"
        Assert.Equal({"添加失败：Data too long for column '邮箱' at row 1"}, Click(list.Button_OK))
        Pick(Main.ComboBox_CW, "财务——请选择")
    End Sub

    <Fact>
    Public Sub CodeFormAddsNewCodesOnlyFiltersAndFillsItsFieldsFromARow()
        Ready()
        Assert.Empty(Page(Main.TabPage3, Main.ComboBox_KF, "库房——录入编码表"))
        Dim form = Module1.Form_BMB
        Assert.True(form.Visible)
        ' With the first filter box ticked, AddCode enters a code through the form, after which
        ' the third code combo must be enabled.
        form.CheckBox_BM1.Checked = True
        AddCode("KT1", "S1", "001", "椅子")
        Assert.True(form.CodeCombo3.Enabled)
        AddCode("KT1", "S1", "002", "桌子")
        AddCode("KT2", "S9", "001", "柜子")
        ' This repeats KT1/S1/001 under another name; the query still finds three rows with 椅子
        ' first, so an existing code is not added again and keeps its first name.
        AddCode("KT1", "S1", "001", "别名")
        Assert.Equal({"椅子", "桌子", "柜子"}, Query("SELECT 编码4 FROM ptest.ptest_bm WHERE 编码1 LIKE 'KT%'").Rows.Cast(Of DataRow).Select(Function(r) r(0)))

        ' "KT" keeps both KT1 and KT2, "KT1" with "S" keeps the two KT1/S1 rows, and "2" in the
        ' third combo keeps only 002; since "002" does not start with "2", that last match is not
        ' a prefix match.
        Fill(form.CodeCombo1, "KT")
        Assert.Equal({"椅子", "桌子", "柜子"}, Shown(form.DataGridView_BM, "编码4"))
        Fill(form.CodeCombo1, "KT1")
        Fill(form.CodeCombo2, "S")
        Assert.Equal({"椅子", "桌子"}, Shown(form.DataGridView_BM, "编码4"))
        Fill(form.CodeCombo2, "S1")
        Fill(form.CodeCombo3, "2")
        Assert.Equal({"桌子"}, Shown(form.DataGridView_BM, "编码4"))

        ' Ticking BM4 clears BM1, yet BM5 can be ticked on top of BM4: its unmatched text empties
        ' the grid, and unticking it brings back the 柜 filter alone.
        form.CheckBox_BM4.Checked = True
        Assert.False(form.CheckBox_BM1.Checked)
        Fill(form.CodeBox4, "柜")
        Assert.Equal({"柜子"}, Shown(form.DataGridView_BM, "编码4"))
        form.CheckBox_BM5.Checked = True
        Fill(form.CodeBox5, "无此品牌")
        Assert.Empty(Shown(form.DataGridView_BM, "编码4"))
        form.CheckBox_BM5.Checked = False
        Assert.Equal({"柜子"}, Shown(form.DataGridView_BM, "编码4"))

        ' Clicking the first cell copies that row's four codes back into the entry fields and
        ' leaves the filtered grid as it was.
        ClickCell(form.DataGridView_BM, 0, 0)
        Assert.Equal({"KT2", "S9", "001", "柜子"}, {form.CodeCombo1.Text, form.CodeCombo2.Text, form.CodeCombo3.Text, form.CodeBox4.Text})
        Assert.Equal({"柜子"}, Shown(form.DataGridView_BM, "编码4"))
        form.CheckBox_BM1.Checked = True
        Pick(Main.ComboBox_KF, "库房——请选择")
    End Sub

    <Fact>
    Public Sub BrowseShowsTheCodeTable()
        Ready()
        ' The row is inserted directly so the table is not empty; the grid must then list every
        ' 编码4 in the same order as a plain SELECT returns them.
        Query("INSERT INTO ptest.ptest_bm (编码1, 编码2, 编码3, 编码4) VALUES ('LL', '1', '1', '浏览')")
        Assert.Empty(Page(Main.TabPage3, Main.ComboBox_KF, "库房——浏览编码表"))
        Assert.True(Main.DataGridView_KF1.Visible)
        Assert.Equal(Query("SELECT 编码4 FROM ptest.ptest_bm").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))), Shown(Main.DataGridView_KF1, "编码4"))
    End Sub
End Class
