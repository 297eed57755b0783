''' <summary>
''' Form whose OK button calls Insert_List then Show_List, and whose load handler sets the grid's
''' header and row heights to 40 and sizes columns by header text.
''' </summary>
Public Class Form_List

    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click

        Insert_List()   '调用 插入表单数据
        Show_List()     '表单显示,不带参数
    End Sub


    Private Sub Form_List_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        With DataGridView_List
            .ColumnHeadersHeight = 40	'设置列标头高度
            ' RowTemplate applies only to rows created after this point, so it must be set before
            ' rows are added.
            .RowTemplate.Height = 40
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing	'禁止用户调整列标头高度
            ' Columns fit header text alone, so longer cell values may be cut off.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader		'设置DataGridView控件列宽的自动调整模式  按列标头文字自动调整宽度。
        End With

    End Sub
End Class
