<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_List
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_BM8 = New System.Windows.Forms.Label()
        Me.Label_BM7 = New System.Windows.Forms.Label()
        Me.Label_BM6 = New System.Windows.Forms.Label()
        Me.RemarkBox = New System.Windows.Forms.TextBox()
        Me.AddressBox = New System.Windows.Forms.TextBox()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.NameBox = New System.Windows.Forms.TextBox()
        Me.Label_BM5 = New System.Windows.Forms.Label()
        Me.Label_BM4 = New System.Windows.Forms.Label()
        Me.CodeBox = New System.Windows.Forms.TextBox()
        Me.DataGridView_List = New System.Windows.Forms.DataGridView()
        Me.Button_OK = New System.Windows.Forms.Button()
        CType(Me.DataGridView_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label_BM8
        '
        Me.Label_BM8.Location = New System.Drawing.Point(1178, 591)
        Me.Label_BM8.Name = "Label_BM8"
        Me.Label_BM8.Size = New System.Drawing.Size(279, 26)
        Me.Label_BM8.TabIndex = 861
        Me.Label_BM8.Text = "备注"
        Me.Label_BM8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BM7
        '
        Me.Label_BM7.Location = New System.Drawing.Point(712, 591)
        Me.Label_BM7.Name = "Label_BM7"
        Me.Label_BM7.Size = New System.Drawing.Size(500, 26)
        Me.Label_BM7.TabIndex = 860
        Me.Label_BM7.Text = "地址"
        Me.Label_BM7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BM6
        '
        Me.Label_BM6.Location = New System.Drawing.Point(466, 591)
        Me.Label_BM6.Name = "Label_BM6"
        Me.Label_BM6.Size = New System.Drawing.Size(240, 26)
        Me.Label_BM6.TabIndex = 859
        Me.Label_BM6.Text = "邮箱"
        Me.Label_BM6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RemarkBox
        '
        Me.RemarkBox.Location = New System.Drawing.Point(1178, 620)
        Me.RemarkBox.Name = "RemarkBox"
        Me.RemarkBox.Size = New System.Drawing.Size(279, 29)
        Me.RemarkBox.TabIndex = 858
        '
        'AddressBox
        '
        Me.AddressBox.Location = New System.Drawing.Point(712, 620)
        Me.AddressBox.Name = "AddressBox"
        Me.AddressBox.Size = New System.Drawing.Size(460, 29)
        Me.AddressBox.TabIndex = 857
        '
        'EmailBox
        '
        Me.EmailBox.Location = New System.Drawing.Point(466, 620)
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(240, 29)
        Me.EmailBox.TabIndex = 856
        '
        'NameBox
        '
        Me.NameBox.Location = New System.Drawing.Point(260, 620)
        Me.NameBox.Name = "NameBox"
        Me.NameBox.Size = New System.Drawing.Size(200, 29)
        Me.NameBox.TabIndex = 855
        '
        'Label_BM5
        '
        Me.Label_BM5.Location = New System.Drawing.Point(260, 591)
        Me.Label_BM5.Name = "Label_BM5"
        Me.Label_BM5.Size = New System.Drawing.Size(200, 26)
        Me.Label_BM5.TabIndex = 854
        Me.Label_BM5.Text = "名称"
        Me.Label_BM5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BM4
        '
        Me.Label_BM4.Location = New System.Drawing.Point(14, 591)
        Me.Label_BM4.Name = "Label_BM4"
        Me.Label_BM4.Size = New System.Drawing.Size(240, 26)
        Me.Label_BM4.TabIndex = 853
        Me.Label_BM4.Text = "编码"
        Me.Label_BM4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CodeBox
        '
        Me.CodeBox.Location = New System.Drawing.Point(14, 620)
        Me.CodeBox.Name = "CodeBox"
        Me.CodeBox.Size = New System.Drawing.Size(240, 29)
        Me.CodeBox.TabIndex = 852
        '
        'DataGridView_List
        '
        Me.DataGridView_List.BackgroundColor = System.Drawing.Color.DodgerBlue
        Me.DataGridView_List.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_List.Location = New System.Drawing.Point(14, 14)
        Me.DataGridView_List.Margin = New System.Windows.Forms.Padding(5)
        Me.DataGridView_List.Name = "DataGridView_List"
        Me.DataGridView_List.RowTemplate.Height = 23
        Me.DataGridView_List.Size = New System.Drawing.Size(1516, 572)
        Me.DataGridView_List.TabIndex = 851
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_OK.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_OK.Location = New System.Drawing.Point(1463, 594)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(71, 58)
        Me.Button_OK.TabIndex = 862
        Me.Button_OK.Text = "确定"
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'Form_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1544, 661)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Label_BM8)
        Me.Controls.Add(Me.Label_BM7)
        Me.Controls.Add(Me.Label_BM6)
        Me.Controls.Add(Me.RemarkBox)
        Me.Controls.Add(Me.AddressBox)
        Me.Controls.Add(Me.EmailBox)
        Me.Controls.Add(Me.NameBox)
        Me.Controls.Add(Me.Label_BM5)
        Me.Controls.Add(Me.Label_BM4)
        Me.Controls.Add(Me.CodeBox)
        Me.Controls.Add(Me.DataGridView_List)
        Me.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Name = "Form_List"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form_List"
        Me.TopMost = True
        CType(Me.DataGridView_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label_BM8 As Windows.Forms.Label
    Friend WithEvents Label_BM7 As Windows.Forms.Label
    Friend WithEvents Label_BM6 As Windows.Forms.Label
    Friend WithEvents RemarkBox As Windows.Forms.TextBox
    Friend WithEvents AddressBox As Windows.Forms.TextBox
    Friend WithEvents EmailBox As Windows.Forms.TextBox
    Friend WithEvents NameBox As Windows.Forms.TextBox
    Friend WithEvents Label_BM5 As Windows.Forms.Label
    Friend WithEvents Label_BM4 As Windows.Forms.Label
    Friend WithEvents CodeBox As Windows.Forms.TextBox
    Friend WithEvents DataGridView_List As Windows.Forms.DataGridView
    Friend WithEvents Button_OK As Windows.Forms.Button
End Class
