' Lets the user look up, add and pick rows of the code table named by TBbm, and pushes the chosen
' codes into the main form's sales grid. Filtering has two exclusive modes. While CheckBox_BM1 is
' checked, typing in CodeCombo1–3 narrows the grid step by step: exact matches on the earlier
' codes, a LIKE match on the one being typed. Otherwise FilterByCheckedCodes ANDs LIKE matches on
' whichever of codes 4–11 are ticked. Clicking a grid row copies it into the fields, with DG_Click
' set so those text changes do not fire new queries.
Imports MySql.Data.MySqlClient
Public Class Form_BMB
    ''' <summary>
    ''' Holds the 11 code values of the clicked grid row. Index 0 maps to CodeCombo1 and index 10 to
    ''' CodeBox11.
    ''' </summary>
    Dim BM(10) As String
    ''' <summary>
    ''' True only while DataGridView_BM_CellClick is writing into the fields. Every filtering
    ''' handler checks it so it skips its query.
    ''' </summary>
    Dim DG_Click As Boolean

    ''' <summary>
    ''' Inserts the code combination if codes 1–3 are new, then refreshes the grid and, for the
    ''' sales title, appends the codes as a new row in Form_Main's grid. Any exception is reported
    ''' by message box, and the remaining steps are skipped.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        Try
            Dim da As Object
            Dim dt As DataTable
            Dim i As Integer

            ' Codes 1–3 act as the identity of a row here. A match on all three means the row
            ' already exists and nothing is inserted.
            da = New MySqlDataAdapter("select * from " & TBbm & " where 编码1 = @BM1 and 编码2 = @BM2 and 编码3 = @BM3", conn)
            da.SelectCommand.Parameters.AddWithValue("@BM1", CodeCombo1.Text)
            da.SelectCommand.Parameters.AddWithValue("@BM2", CodeCombo2.Text)
            da.SelectCommand.Parameters.AddWithValue("@BM3", CodeCombo3.Text)
            dt = New DataTable
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                ' New rows always get both prices set to 0.00. Codes 4–11 are stored exactly as
                ' typed.
                cmd = New MySqlCommand("INSERT INTO " & TBbm & "(编码1, 编码2, 编码3, 编码4, 编码5, 编码6, 编码7, 编码8, 编码9, 编码10, 编码11, 进单价, 出单价)" &
                                        "VALUES(@BM1, @BM2, @BM3, @BM4, @BM5, @BM6, @BM7, @BM8, @BM9, @BM10, @BM11, 0.00, 0.00)", conn)
                cmd.Parameters.AddWithValue("@BM1", CodeCombo1.Text)
                cmd.Parameters.AddWithValue("@BM2", CodeCombo2.Text)
                cmd.Parameters.AddWithValue("@BM3", CodeCombo3.Text)
                cmd.Parameters.AddWithValue("@BM4", CodeBox4.Text)
                cmd.Parameters.AddWithValue("@BM5", CodeBox5.Text)
                cmd.Parameters.AddWithValue("@BM6", CodeBox6.Text)
                cmd.Parameters.AddWithValue("@BM7", CodeBox7.Text)
                cmd.Parameters.AddWithValue("@BM8", CodeBox8.Text)
                cmd.Parameters.AddWithValue("@BM9", CodeBox9.Text)
                cmd.Parameters.AddWithValue("@BM10", CodeBox10.Text)
                cmd.Parameters.AddWithValue("@BM11", CodeBox11.Text)
                RowsAffected = cmd.ExecuteNonQuery()
            End If

            ' Clearing the columns before rebinding lets the grid rebuild its columns from the new
            ' DataTable rather than keep the old ones.
            DataGridView_BM.Columns.Clear()

            da = New MySqlDataAdapter("select * from " & TBbm & " where 编码1 like @BM1", conn)
            da.SelectCommand.Parameters.AddWithValue("@BM1", "%" & CodeCombo1.Text & "%")
            dt = New DataTable
            da.Fill(dt)
            DataGridView_BM.DataSource = dt

            ' The append runs whether or not a row was inserted, so picking an existing code still
            ' adds it to the sales grid.
            Select Case CurrentTitle
                Case "销售——新建销售单"
                    Form_Main.DataGridView_XS1.Rows.Add()
                    ' The values go to index i - 2, which is the added row when the grid keeps a
                    ' trailing new-row placeholder. For example, with only the placeholder
                    ' present, Count is 2 after Add, so the data lands at index 0 with serial
                    ' number 1.
                    i = Form_Main.DataGridView_XS1.Rows.Count
                    Form_Main.DataGridView_XS1(0, i - 2).Value = i - 1
                    Form_Main.DataGridView_XS1(1, i - 2).Value = CodeCombo1.Text
                    Form_Main.DataGridView_XS1(2, i - 2).Value = CodeCombo2.Text
                    Form_Main.DataGridView_XS1(3, i - 2).Value = CodeCombo3.Text
                    Form_Main.DataGridView_XS1(4, i - 2).Value = CodeBox4.Text
                    Form_Main.DataGridView_XS1(5, i - 2).Value = CodeBox5.Text
                    Form_Main.DataGridView_XS1(6, i - 2).Value = CodeBox6.Text
                    Form_Main.DataGridView_XS1(7, i - 2).Value = CodeBox7.Text
                    Form_Main.DataGridView_XS1(8, i - 2).Value = CodeBox8.Text
                    Form_Main.DataGridView_XS1(9, i - 2).Value = CodeBox9.Text
                    Form_Main.DataGridView_XS1(10, i - 2).Value = CodeBox10.Text
                    Form_Main.DataGridView_XS1(11, i - 2).Value = CodeBox11.Text

                Case "库房——录入编码表"

                Case Else
                    MsgBox("开发中……")
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the grid's height tracking the form's, always 152 pixels shorter than the form.
    ''' </summary>
    Private Sub Me_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        DataGridView_BM.Height = Me.Height - 152
    End Sub

    Private Sub Form_BMB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DataGridView_BM.ColumnHeadersHeight = 40
        DataGridView_BM.RowTemplate.Height = 40
        DataGridView_BM.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridView_BM.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader

        ' Starting in cascading mode also runs CheckBox_BM1_CheckedChanged, which clears the ticks
        ' on codes 4–11.
        CheckBox_BM1.Checked = True

    End Sub

    Private Sub CodeCombo1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CodeCombo1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Matches code 1 anywhere in its text. An empty box gives "%%", which matches every row with a
    ''' non-null code 1.
    ''' </summary>
    Private Sub CodeCombo1_TextChanged(sender As Object, e As EventArgs) Handles CodeCombo1.TextChanged
        If CheckBox_BM1.Checked And Not DG_Click Then
            Dim da As Object
            Dim dt As DataTable

            DataGridView_BM.Columns.Clear()

            da = New MySqlDataAdapter("select * from " & TBbm & " where 编码1 like @BM1", conn)
            da.SelectCommand.Parameters.AddWithValue("@BM1", "%" & CodeCombo1.Text & "%")
            dt = New DataTable
            da.Fill(dt)
            DataGridView_BM.DataSource = dt
        End If

    End Sub

    Private Sub CodeCombo2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CodeCombo2.SelectedIndexChanged

    End Sub

    Private Sub CodeCombo2_TextChanged(sender As Object, e As EventArgs) Handles CodeCombo2.TextChanged
        If CheckBox_BM1.Checked And Not DG_Click Then
            Dim da As Object
            Dim dt As DataTable

            DataGridView_BM.Columns.Clear()

            ' Code 1 must match exactly here, so typing code 2 only searches within the code 1
            ' already chosen.
            da = New MySqlDataAdapter("select * from " & TBbm & " where 编码1 = @BM1 and 编码2 like @BM2", conn)
            da.SelectCommand.Parameters.AddWithValue("@BM1", CodeCombo1.Text)
            da.SelectCommand.Parameters.AddWithValue("@BM2", "%" & CodeCombo2.Text & "%")

            dt = New DataTable
            da.Fill(dt)
            DataGridView_BM.DataSource = dt

        End If
    End Sub

    Private Sub CodeCombo3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CodeCombo3.SelectedIndexChanged

    End Sub

    Private Sub CodeCombo3_TextChanged(sender As Object, e As EventArgs) Handles CodeCombo3.TextChanged
        If CheckBox_BM1.Checked And Not DG_Click Then
            Dim da As Object
            Dim dt As DataTable

            DataGridView_BM.Columns.Clear()

            ' Third step of the cascade: codes 1 and 2 must match exactly and code 3 matches as a
            ' substring.
            da = New MySqlDataAdapter("select * from " & TBbm & " where 编码1 = @BM1 and 编码2 = @BM2 and 编码3 like @BM3", conn)
            da.SelectCommand.Parameters.AddWithValue("@BM1", CodeCombo1.Text)
            da.SelectCommand.Parameters.AddWithValue("@BM2", CodeCombo2.Text)
            da.SelectCommand.Parameters.AddWithValue("@BM3", "%" & CodeCombo3.Text & "%")
            dt = New DataTable
            da.Fill(dt)
            DataGridView_BM.DataSource = dt
        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs)
        If CheckBox_BM1.Checked Then
            CheckBox_BM4.Checked = False
            CheckBox_BM5.Checked = False
            CheckBox_BM6.Checked = False
            CheckBox_BM7.Checked = False
            CheckBox_BM8.Checked = False
            CheckBox_BM9.Checked = False
            CheckBox_BM10.Checked = False
            CheckBox_BM11.Checked = False
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    Sub FilterByCheckedCodes()
        If Not CheckBox_BM1.Checked And Not DG_Click Then
            Dim da As Object
            Dim dt As DataTable
            Dim i As Integer
            Dim str_Where As String = ""
            Dim Tb As TextBox
            Dim Chb As CheckBox
            Dim Pars As New List(Of MySqlParameter)

            For i = 4 To 11
                ' Finds the controls by name among the form's own Controls. A checkbox or textbox
                ' placed inside a container would not be found this way.
                Chb = Me.Controls("CheckBox_BM" & i)
                Tb = Me.Controls("CodeBox" & i)
                If Chb.Checked Then
                    If str_Where = "" Then
                        str_Where = " 编码" & i & " like @BM" & i
                    Else
                        str_Where &= " and 编码" & i & " like @BM" & i
                    End If
                    Pars.Add(New MySqlParameter("@BM" & i, "%" & Tb.Text & "%"))
                End If
            Next

            DataGridView_BM.Columns.Clear()
            ' With no box ticked there is no condition, so the whole table is shown.
            If str_Where = "" Then
                da = New MySqlDataAdapter("select * from " & TBbm, conn)
            Else
                da = New MySqlDataAdapter("select * from " & TBbm & " where " & str_Where, conn)
                For Each Par As MySqlParameter In Pars
                    da.SelectCommand.Parameters.Add(Par)
                Next
            End If

            dt = New DataTable
            da.Fill(dt)
            DataGridView_BM.DataSource = dt

        End If
    End Sub

    Private Sub CodeBox4_TextChanged(sender As Object, e As EventArgs) Handles CodeBox4.TextChanged
        FilterByCheckedCodes()
    End Sub

    Private Sub CodeBox5_TextChanged(sender As Object, e As EventArgs) Handles CodeBox5.TextChanged
        FilterByCheckedCodes()
    End Sub

    Private Sub CodeBox6_TextChanged(sender As Object, e As EventArgs) Handles CodeBox6.TextChanged
        FilterByCheckedCodes()
    End Sub

    Private Sub CodeBox7_TextChanged(sender As Object, e As EventArgs) Handles CodeBox7.TextChanged
        FilterByCheckedCodes()
    End Sub

    Private Sub CodeBox8_TextChanged(sender As Object, e As EventArgs) Handles CodeBox8.TextChanged
        FilterByCheckedCodes()
    End Sub

    Private Sub CodeBox9_TextChanged(sender As Object, e As EventArgs) Handles CodeBox9.TextChanged
        FilterByCheckedCodes()
    End Sub

    Private Sub CodeBox10_TextChanged(sender As Object, e As EventArgs) Handles CodeBox10.TextChanged
        FilterByCheckedCodes()
    End Sub

    Private Sub CodeBox11_TextChanged(sender As Object, e As EventArgs) Handles CodeBox11.TextChanged
        FilterByCheckedCodes()
    End Sub

    ''' <summary>
    ''' Fills all eleven fields from the clicked row. It relies on the grid's first 11 columns being
    ''' codes 1–11 in order, as they come back from "select *".
    ''' </summary>
    Private Sub DataGridView_BM_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_BM.CellClick
        Dim i, CurNum As Integer

        CurNum = DataGridView_BM.CurrentCell.RowIndex

        For i = 0 To 10
            BM(i) = DataGridView_BM(i, CurNum).Value
        Next

        ' Setting the flag before the assignments stops each field's TextChanged handler from
        ' re-querying and rebinding the grid mid-copy. The grid would otherwise be replaced while
        ' its row is still being read.
        DG_Click = True

        CodeCombo1.Text = BM(0)
        CodeCombo2.Text = BM(1)
        CodeCombo3.Text = BM(2)
        CodeBox4.Text = BM(3)
        CodeBox5.Text = BM(4)
        CodeBox6.Text = BM(5)
        CodeBox7.Text = BM(6)
        CodeBox8.Text = BM(7)
        CodeBox9.Text = BM(8)
        CodeBox10.Text = BM(9)
        CodeBox11.Text = BM(10)

        DG_Click = False
    End Sub

    ''' <summary>
    ''' Ticking any of codes 4–11 leaves cascading mode. Unticking one just re-runs the filter with
    ''' the remaining ticks.
    ''' </summary>
    Private Sub CheckBox_BM4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM4.CheckedChanged
        If CheckBox_BM4.Checked Then CheckBox_BM1.Checked = False
        FilterByCheckedCodes()
    End Sub

    Private Sub CheckBox_BM5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM5.CheckedChanged
        If CheckBox_BM5.Checked Then CheckBox_BM1.Checked = False
        FilterByCheckedCodes()
    End Sub

    Private Sub CheckBox_BM6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM6.CheckedChanged
        If CheckBox_BM6.Checked Then CheckBox_BM1.Checked = False
        FilterByCheckedCodes()
    End Sub

    Private Sub CheckBox_BM7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM7.CheckedChanged
        If CheckBox_BM7.Checked Then CheckBox_BM1.Checked = False
        FilterByCheckedCodes()
    End Sub

    Private Sub CheckBox_BM8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM8.CheckedChanged
        If CheckBox_BM8.Checked Then CheckBox_BM1.Checked = False
        FilterByCheckedCodes()
    End Sub

    Private Sub CheckBox_BM9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM9.CheckedChanged
        If CheckBox_BM9.Checked Then CheckBox_BM1.Checked = False
        FilterByCheckedCodes()
    End Sub

    Private Sub CheckBox_BM10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM10.CheckedChanged
        If CheckBox_BM10.Checked Then CheckBox_BM1.Checked = False
        FilterByCheckedCodes()
    End Sub

    Private Sub CheckBox_BM11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM11.CheckedChanged
        If CheckBox_BM11.Checked Then CheckBox_BM1.Checked = False
        FilterByCheckedCodes()
    End Sub

    ''' <summary>
    ''' Turning cascading mode on unticks codes 4–11. Their handlers still call
    ''' FilterByCheckedCodes, but it returns at once because CheckBox_BM1 is now checked.
    ''' </summary>
    Private Sub CheckBox_BM1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM1.CheckedChanged
        If CheckBox_BM1.Checked Then
            CheckBox_BM4.Checked = False
            CheckBox_BM5.Checked = False
            CheckBox_BM6.Checked = False
            CheckBox_BM7.Checked = False
            CheckBox_BM8.Checked = False
            CheckBox_BM9.Checked = False
            CheckBox_BM10.Checked = False
            CheckBox_BM11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Hiding rather than closing keeps this form instance and its field contents for the next time
    ''' it is shown.
    ''' </summary>
    Private Sub Button_Hide_Click(sender As Object, e As EventArgs) Handles Button_Hide.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' While the box is ticked CodeCombo3 cannot be edited, so code 3 keeps whatever text it
    ''' already has.
    ''' </summary>
    Private Sub CheckBox_BM3_Auto_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox_BM3_Auto.CheckedChanged
        If CheckBox_BM3_Auto.Checked Then
            CodeCombo3.Enabled = False
        Else
            CodeCombo3.Enabled = True
        End If
    End Sub
End Class
