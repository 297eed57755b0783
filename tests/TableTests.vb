''' <summary>The administrator's buttons that create tables, drop a table and drop the database.</summary>
Public Class TableTests
    ''' <summary>
    ''' Returns the schema's table names in alphabetical order with the database prefix and its
    ''' underscore cut off. For example, with database "ptest_tables" (12 characters),
    ''' "ptest_tables_khxx" becomes Substring(13), which is "khxx". The assertions below can then
    ''' list bare names.
    ''' </summary>
    Private Function Tables(database As String) As IEnumerable(Of String)
        Return Query("SELECT table_name FROM information_schema.tables WHERE table_schema = @p0 ORDER BY 1", database).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)).Substring(database.Length + 1))
    End Function

    ''' <summary>开户 on a new database, signs in to it and shows the 设置 tab.</summary>
    Private Shared Sub Fresh(database As String)
        ' The database is first opened through 开户 and then signed in to by name, so each test
        ' works on its own schema and not the shared one.
        OpenAccount(database)
        SignIn(database:=database)
        Run(Sub() Main.TabControl1.SelectedTab = Main.TabPage8)
    End Sub

    <Fact>
    Public Sub EachTableButtonCreatesItsTablesOnce()
        Fresh("ptest_tables")
        ' Pressed before the table it copies exists, this button reports that table as missing.
        ' TableButtons puts the khxx button ahead of khxxcc for this reason.
        Assert.Equal({"创建客户信息查重表警告：Table 'ptest_tables.ptest_tables_khxx' doesn't exist"}, Click(Main.Button_Create_TBkhxxcc))
        Dim texts = TableButtons().SelectMany(Function(b) Click(b)).ToList()
        Assert.DoesNotContain(texts, Function(t) t.Contains("警告"))
        ' Twelve buttons yield these 21 names, so some buttons create several tables. The "user"
        ' table comes from 开户.
        Assert.Equal({"bm", "bm1", "ck", "khxx", "khxxcc", "list_cw", "list_gh", "list_js", "list_kf", "list_md", "list_sc", "list_yg",
                      "rk", "scpg", "scrw", "sg", "user", "usercs", "xsd0", "xsd1", "zkc"}, Tables("ptest_tables"))
        Assert.Equal({"编码1", "名称", "型号", "单位"}, Query("SELECT 编码1, 编码4, 编码9, 编码11 FROM ptest_tables.ptest_tables_bm1").Rows.Cast(Of DataRow).Single().ItemArray)
        Assert.Equal({"请输入云服务器地址", "XSD", "SCPGD"}, Query("SELECT 云服务器地址, 销售单编号1, 生产派工单编号1 FROM ptest_tables.ptest_tables_usercs").Rows.Cast(Of DataRow).Single().ItemArray)
        ' The schema holds exactly one column of type decimal(5,2).
        Assert.Equal({"单项折扣"}, Query("SELECT column_name FROM information_schema.columns WHERE table_schema = 'ptest_tables' AND column_type = 'decimal(5,2)'").Rows.Cast(Of DataRow).Select(Function(r) r(0)))

        ' The second pass reports 19 tables as existing, and the single row of usercs shows that
        ' existing tables are not seeded again.
        texts = TableButtons().SelectMany(Function(b) Click(b)).ToList()
        Assert.Equal(19, texts.Count)
        Assert.All(texts, Sub(t) Assert.EndsWith("已存在", t))
        Assert.Single(Query("SELECT 1 FROM ptest_tables.ptest_tables_usercs").Rows)

        Ready()
        SignIn("clerk", ClerkPassword)
        ' The table is renamed through the administrator's own connection, so pressing the button
        ' as clerk attempts a CREATE. AddAccount grants clerk no CREATE right, so the server
        ' refuses it.
        Query("RENAME TABLE ptest.ptest_usercs TO ptest.usercs_kept")
        Try
            texts = Click(Main.Button_Create_TBusercs)
        Finally
            Query("RENAME TABLE ptest.usercs_kept TO ptest.ptest_usercs")
        End Try
        Assert.Equal({"创建【用户参数表】警告：CREATE command denied to user 'clerk'@'localhost' for table `ptest`.`ptest_usercs`"}, texts)
        SignOut()
    End Sub

    <Fact>
    Public Sub DropTableAndDropDatabaseActOnlyAfterYes()
        Fresh("ptest_drop")
        Click(Main.Button_Create_TBkhxx)
        Main.TextBox_DropTB.Text = "ptest_drop_khxx"
        ' Answering No returns only the question and leaves the table in place.
        Assert.Equal({"您确定要删除表‘ptest_drop_khxx’吗？"}, Click(Main.Button_DropTB, MsgBoxResult.No))
        Assert.Equal({"khxx", "user"}, Tables("ptest_drop"))
        Assert.Equal({"您确定要删除表‘ptest_drop_khxx’吗？", "已成功删除数据表‘ptest_drop_khxx’"}, Click(Main.Button_DropTB))
        Assert.Equal({"user"}, Tables("ptest_drop"))
        ' Once the table is gone, the question is still asked, and the server's error then comes
        ' back as a warning.
        Assert.Equal({"您确定要删除表‘ptest_drop_khxx’吗？", "删除数据表警告：Unknown table 'ptest_drop.ptest_drop_khxx'"}, Click(Main.Button_DropTB))

        Assert.Single(Click(Main.Button_DropDB, MsgBoxResult.No))
        Assert.Single(Query("SHOW DATABASES LIKE 'ptest_drop'").Rows)
        Assert.Equal({"您确定要删除主数据库‘ptest_drop’吗？如果删除，所有表格都将丢失！", "已成功删除主数据库‘ptest_drop’"}, Click(Main.Button_DropDB))
        Assert.Empty(Query("SHOW DATABASES LIKE 'ptest_drop'").Rows)
        SignOut()
    End Sub
End Class
