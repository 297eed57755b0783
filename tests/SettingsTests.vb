''' <summary>设置——编辑用户参数表.</summary>
Public Class SettingsTests
    <Fact>
    Public Sub SavedParametersAreWhatTheFormAndTheNextOrderNumberUse()
        Ready()
        ' The form must open showing the server address and both number prefixes from the last row
        ' of the parameters table.
        Dim latest = Query("SELECT 云服务器地址, 销售单编号1, 生产派工单编号1 FROM ptest.ptest_usercs").Rows.Cast(Of DataRow).Last()
        Assert.Empty(Page(Main.TabPage8, Main.ComboBox_SZ, "设置——编辑用户参数表"))
        Dim form = Module1.Form_Usercs
        Assert.True(form.Visible)
        Assert.Equal(latest.ItemArray, {form.TextBox_Server.Text, form.TextBox_xsd_bh1.Text, form.TextBox_scpgd_bh1.Text})

        form.TextBox_xsd_bh1.Text = "XS2"
        ' OK saves and hides the form, while QUIT drops the later "XS3" edit, so reopening still
        ' shows "XS2".
        Assert.Empty(Click(form.Button_OK))
        Assert.False(form.Visible)
        Page(Main.TabPage8, Main.ComboBox_SZ, "设置——编辑用户参数表")
        Assert.Equal("XS2", Module1.Form_Usercs.TextBox_xsd_bh1.Text)
        Module1.Form_Usercs.TextBox_xsd_bh1.Text = "XS3"
        Click(Module1.Form_Usercs.Button_QUIT)
        Page(Main.TabPage8, Main.ComboBox_SZ, "设置——编辑用户参数表")
        Assert.Equal("XS2", Module1.Form_Usercs.TextBox_xsd_bh1.Text)
        Pick(Main.ComboBox_SZ, "设置——请选择")

        SignIn()
        ' The new sales order takes the saved "XS2" as the first part of its number.
        Page(Main.TabPage2, Main.ComboBox_XS, "销售——新建销售单")
        Assert.Equal("XS2", Main.ComboBox_xsdh1.Text)
        Pick(Main.ComboBox_XS, "销售——请选择")
    End Sub
End Class
