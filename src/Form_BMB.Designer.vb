<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form_BMB
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DataGridView_BM = New System.Windows.Forms.DataGridView()
        Me.Label_BM10 = New System.Windows.Forms.Label()
        Me.CodeBox11 = New System.Windows.Forms.TextBox()
        Me.Label_BM11 = New System.Windows.Forms.Label()
        Me.CodeBox10 = New System.Windows.Forms.TextBox()
        Me.Label_BM9 = New System.Windows.Forms.Label()
        Me.CodeBox9 = New System.Windows.Forms.TextBox()
        Me.Label_BM8 = New System.Windows.Forms.Label()
        Me.Label_BM7 = New System.Windows.Forms.Label()
        Me.Label_BM6 = New System.Windows.Forms.Label()
        Me.Label_BM3 = New System.Windows.Forms.Label()
        Me.Label_BM2 = New System.Windows.Forms.Label()
        Me.CodeCombo3 = New System.Windows.Forms.ComboBox()
        Me.CodeCombo2 = New System.Windows.Forms.ComboBox()
        Me.CodeBox8 = New System.Windows.Forms.TextBox()
        Me.CodeBox7 = New System.Windows.Forms.TextBox()
        Me.CodeBox6 = New System.Windows.Forms.TextBox()
        Me.CodeBox5 = New System.Windows.Forms.TextBox()
        Me.Label_BM5 = New System.Windows.Forms.Label()
        Me.Label_BM4 = New System.Windows.Forms.Label()
        Me.CodeBox4 = New System.Windows.Forms.TextBox()
        Me.CodeCombo1 = New System.Windows.Forms.ComboBox()
        Me.Label_BM1 = New System.Windows.Forms.Label()
        Me.CheckBox_BM4 = New System.Windows.Forms.CheckBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.CheckBox_BM5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_BM6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_BM7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_BM8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_BM9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_BM10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_BM11 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_BM1 = New System.Windows.Forms.CheckBox()
        Me.Button_Hide = New System.Windows.Forms.Button()
        Me.CheckBox_BM3_Auto = New System.Windows.Forms.CheckBox()
        CType(Me.DataGridView_BM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView_BM
        '
        Me.DataGridView_BM.BackgroundColor = System.Drawing.Color.DodgerBlue
        Me.DataGridView_BM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_BM.Location = New System.Drawing.Point(10, 106)
        Me.DataGridView_BM.Margin = New System.Windows.Forms.Padding(5)
        Me.DataGridView_BM.Name = "DataGridView_BM"
        Me.DataGridView_BM.RowTemplate.Height = 23
        Me.DataGridView_BM.Size = New System.Drawing.Size(1520, 213)
        Me.DataGridView_BM.TabIndex = 0
        '
        'Label_BM10
        '
        Me.Label_BM10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM10.Location = New System.Drawing.Point(1224, 9)
        Me.Label_BM10.Name = "Label_BM10"
        Me.Label_BM10.Size = New System.Drawing.Size(104, 26)
        Me.Label_BM10.TabIndex = 856
        Me.Label_BM10.Text = "编码10"
        Me.Label_BM10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CodeBox11
        '
        Me.CodeBox11.Location = New System.Drawing.Point(1334, 38)
        Me.CodeBox11.Name = "CodeBox11"
        Me.CodeBox11.Size = New System.Drawing.Size(100, 29)
        Me.CodeBox11.TabIndex = 855
        Me.CodeBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_BM11
        '
        Me.Label_BM11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM11.Location = New System.Drawing.Point(1330, 9)
        Me.Label_BM11.Name = "Label_BM11"
        Me.Label_BM11.Size = New System.Drawing.Size(104, 26)
        Me.Label_BM11.TabIndex = 854
        Me.Label_BM11.Text = "编码11"
        Me.Label_BM11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CodeBox10
        '
        Me.CodeBox10.Location = New System.Drawing.Point(1228, 38)
        Me.CodeBox10.Name = "CodeBox10"
        Me.CodeBox10.Size = New System.Drawing.Size(100, 29)
        Me.CodeBox10.TabIndex = 853
        Me.CodeBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_BM9
        '
        Me.Label_BM9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM9.Location = New System.Drawing.Point(1120, 9)
        Me.Label_BM9.Name = "Label_BM9"
        Me.Label_BM9.Size = New System.Drawing.Size(104, 26)
        Me.Label_BM9.TabIndex = 852
        Me.Label_BM9.Text = "编码9"
        Me.Label_BM9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CodeBox9
        '
        Me.CodeBox9.Location = New System.Drawing.Point(1122, 38)
        Me.CodeBox9.Name = "CodeBox9"
        Me.CodeBox9.Size = New System.Drawing.Size(100, 29)
        Me.CodeBox9.TabIndex = 851
        Me.CodeBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_BM8
        '
        Me.Label_BM8.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM8.Location = New System.Drawing.Point(1014, 9)
        Me.Label_BM8.Name = "Label_BM8"
        Me.Label_BM8.Size = New System.Drawing.Size(104, 26)
        Me.Label_BM8.TabIndex = 850
        Me.Label_BM8.Text = "编码8"
        Me.Label_BM8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BM7
        '
        Me.Label_BM7.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM7.Location = New System.Drawing.Point(908, 9)
        Me.Label_BM7.Name = "Label_BM7"
        Me.Label_BM7.Size = New System.Drawing.Size(104, 26)
        Me.Label_BM7.TabIndex = 849
        Me.Label_BM7.Text = "编码7"
        Me.Label_BM7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BM6
        '
        Me.Label_BM6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM6.Location = New System.Drawing.Point(802, 9)
        Me.Label_BM6.Name = "Label_BM6"
        Me.Label_BM6.Size = New System.Drawing.Size(104, 26)
        Me.Label_BM6.TabIndex = 848
        Me.Label_BM6.Text = "编码6"
        Me.Label_BM6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BM3
        '
        Me.Label_BM3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM3.Location = New System.Drawing.Point(348, 9)
        Me.Label_BM3.Name = "Label_BM3"
        Me.Label_BM3.Size = New System.Drawing.Size(124, 26)
        Me.Label_BM3.TabIndex = 847
        Me.Label_BM3.Text = "编码3"
        Me.Label_BM3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BM2
        '
        Me.Label_BM2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM2.Location = New System.Drawing.Point(159, 9)
        Me.Label_BM2.Name = "Label_BM2"
        Me.Label_BM2.Size = New System.Drawing.Size(164, 26)
        Me.Label_BM2.TabIndex = 846
        Me.Label_BM2.Text = "编码2"
        Me.Label_BM2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CodeCombo3
        '
        Me.CodeCombo3.Enabled = False
        Me.CodeCombo3.FormattingEnabled = True
        Me.CodeCombo3.Location = New System.Drawing.Point(343, 38)
        Me.CodeCombo3.Name = "CodeCombo3"
        Me.CodeCombo3.Size = New System.Drawing.Size(129, 27)
        Me.CodeCombo3.TabIndex = 845
        '
        'CodeCombo2
        '
        Me.CodeCombo2.FormattingEnabled = True
        Me.CodeCombo2.Location = New System.Drawing.Point(161, 38)
        Me.CodeCombo2.Name = "CodeCombo2"
        Me.CodeCombo2.Size = New System.Drawing.Size(160, 27)
        Me.CodeCombo2.TabIndex = 844
        '
        'CodeBox8
        '
        Me.CodeBox8.Location = New System.Drawing.Point(1016, 38)
        Me.CodeBox8.Name = "CodeBox8"
        Me.CodeBox8.Size = New System.Drawing.Size(100, 29)
        Me.CodeBox8.TabIndex = 843
        Me.CodeBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CodeBox7
        '
        Me.CodeBox7.Location = New System.Drawing.Point(910, 38)
        Me.CodeBox7.Name = "CodeBox7"
        Me.CodeBox7.Size = New System.Drawing.Size(100, 29)
        Me.CodeBox7.TabIndex = 842
        Me.CodeBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CodeBox6
        '
        Me.CodeBox6.Location = New System.Drawing.Point(804, 38)
        Me.CodeBox6.Name = "CodeBox6"
        Me.CodeBox6.Size = New System.Drawing.Size(100, 29)
        Me.CodeBox6.TabIndex = 841
        Me.CodeBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CodeBox5
        '
        Me.CodeBox5.Location = New System.Drawing.Point(697, 38)
        Me.CodeBox5.Name = "CodeBox5"
        Me.CodeBox5.Size = New System.Drawing.Size(100, 29)
        Me.CodeBox5.TabIndex = 840
        Me.CodeBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_BM5
        '
        Me.Label_BM5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM5.Location = New System.Drawing.Point(699, 9)
        Me.Label_BM5.Name = "Label_BM5"
        Me.Label_BM5.Size = New System.Drawing.Size(100, 26)
        Me.Label_BM5.TabIndex = 839
        Me.Label_BM5.Text = "编码5"
        Me.Label_BM5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_BM4
        '
        Me.Label_BM4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM4.Location = New System.Drawing.Point(489, 9)
        Me.Label_BM4.Name = "Label_BM4"
        Me.Label_BM4.Size = New System.Drawing.Size(204, 26)
        Me.Label_BM4.TabIndex = 838
        Me.Label_BM4.Text = "编码4"
        Me.Label_BM4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CodeBox4
        '
        Me.CodeBox4.Location = New System.Drawing.Point(491, 38)
        Me.CodeBox4.Name = "CodeBox4"
        Me.CodeBox4.Size = New System.Drawing.Size(200, 29)
        Me.CodeBox4.TabIndex = 837
        Me.CodeBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CodeCombo1
        '
        Me.CodeCombo1.FormattingEnabled = True
        Me.CodeCombo1.Location = New System.Drawing.Point(10, 38)
        Me.CodeCombo1.Name = "CodeCombo1"
        Me.CodeCombo1.Size = New System.Drawing.Size(145, 27)
        Me.CodeCombo1.TabIndex = 836
        '
        'Label_BM1
        '
        Me.Label_BM1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_BM1.Location = New System.Drawing.Point(12, 9)
        Me.Label_BM1.Name = "Label_BM1"
        Me.Label_BM1.Size = New System.Drawing.Size(120, 26)
        Me.Label_BM1.TabIndex = 835
        Me.Label_BM1.Text = "编码1"
        Me.Label_BM1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox_BM4
        '
        Me.CheckBox_BM4.AutoSize = True
        Me.CheckBox_BM4.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM4.Location = New System.Drawing.Point(557, 73)
        Me.CheckBox_BM4.Name = "CheckBox_BM4"
        Me.CheckBox_BM4.Size = New System.Drawing.Size(73, 25)
        Me.CheckBox_BM4.TabIndex = 857
        Me.CheckBox_BM4.Text = "名称"
        Me.CheckBox_BM4.UseVisualStyleBackColor = True
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_OK.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_OK.Location = New System.Drawing.Point(1461, 38)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(71, 56)
        Me.Button_OK.TabIndex = 858
        Me.Button_OK.Text = "确定"
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'CheckBox_BM5
        '
        Me.CheckBox_BM5.AutoSize = True
        Me.CheckBox_BM5.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBox_BM5.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM5.Location = New System.Drawing.Point(712, 73)
        Me.CheckBox_BM5.Name = "CheckBox_BM5"
        Me.CheckBox_BM5.Size = New System.Drawing.Size(73, 25)
        Me.CheckBox_BM5.TabIndex = 859
        Me.CheckBox_BM5.Text = "品牌"
        Me.CheckBox_BM5.UseVisualStyleBackColor = True
        '
        'CheckBox_BM6
        '
        Me.CheckBox_BM6.AutoSize = True
        Me.CheckBox_BM6.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM6.Location = New System.Drawing.Point(817, 73)
        Me.CheckBox_BM6.Name = "CheckBox_BM6"
        Me.CheckBox_BM6.Size = New System.Drawing.Size(73, 25)
        Me.CheckBox_BM6.TabIndex = 860
        Me.CheckBox_BM6.Text = "材质"
        Me.CheckBox_BM6.UseVisualStyleBackColor = True
        '
        'CheckBox_BM7
        '
        Me.CheckBox_BM7.AutoSize = True
        Me.CheckBox_BM7.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM7.Location = New System.Drawing.Point(923, 73)
        Me.CheckBox_BM7.Name = "CheckBox_BM7"
        Me.CheckBox_BM7.Size = New System.Drawing.Size(73, 25)
        Me.CheckBox_BM7.TabIndex = 861
        Me.CheckBox_BM7.Text = "颜色"
        Me.CheckBox_BM7.UseVisualStyleBackColor = True
        '
        'CheckBox_BM8
        '
        Me.CheckBox_BM8.AutoSize = True
        Me.CheckBox_BM8.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM8.Location = New System.Drawing.Point(1029, 73)
        Me.CheckBox_BM8.Name = "CheckBox_BM8"
        Me.CheckBox_BM8.Size = New System.Drawing.Size(73, 25)
        Me.CheckBox_BM8.TabIndex = 862
        Me.CheckBox_BM8.Text = "规格"
        Me.CheckBox_BM8.UseVisualStyleBackColor = True
        '
        'CheckBox_BM9
        '
        Me.CheckBox_BM9.AutoSize = True
        Me.CheckBox_BM9.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM9.Location = New System.Drawing.Point(1136, 73)
        Me.CheckBox_BM9.Name = "CheckBox_BM9"
        Me.CheckBox_BM9.Size = New System.Drawing.Size(73, 25)
        Me.CheckBox_BM9.TabIndex = 863
        Me.CheckBox_BM9.Text = "型号"
        Me.CheckBox_BM9.UseVisualStyleBackColor = True
        '
        'CheckBox_BM10
        '
        Me.CheckBox_BM10.AutoSize = True
        Me.CheckBox_BM10.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM10.Location = New System.Drawing.Point(1239, 73)
        Me.CheckBox_BM10.Name = "CheckBox_BM10"
        Me.CheckBox_BM10.Size = New System.Drawing.Size(73, 25)
        Me.CheckBox_BM10.TabIndex = 864
        Me.CheckBox_BM10.Text = "备注"
        Me.CheckBox_BM10.UseVisualStyleBackColor = True
        '
        'CheckBox_BM11
        '
        Me.CheckBox_BM11.AutoSize = True
        Me.CheckBox_BM11.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM11.Location = New System.Drawing.Point(1353, 73)
        Me.CheckBox_BM11.Name = "CheckBox_BM11"
        Me.CheckBox_BM11.Size = New System.Drawing.Size(73, 25)
        Me.CheckBox_BM11.TabIndex = 865
        Me.CheckBox_BM11.Text = "单位"
        Me.CheckBox_BM11.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(478, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(8, 97)
        Me.GroupBox1.TabIndex = 869
        Me.GroupBox1.TabStop = False
        '
        'CheckBox_BM1
        '
        Me.CheckBox_BM1.AutoSize = True
        Me.CheckBox_BM1.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM1.Location = New System.Drawing.Point(12, 73)
        Me.CheckBox_BM1.Name = "CheckBox_BM1"
        Me.CheckBox_BM1.Size = New System.Drawing.Size(219, 25)
        Me.CheckBox_BM1.TabIndex = 870
        Me.CheckBox_BM1.Text = "按编码1、2、3筛选"
        Me.CheckBox_BM1.UseVisualStyleBackColor = True
        '
        'Button_Hide
        '
        Me.Button_Hide.BackColor = System.Drawing.Color.Red
        Me.Button_Hide.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Hide.ForeColor = System.Drawing.Color.White
        Me.Button_Hide.Location = New System.Drawing.Point(1459, 2)
        Me.Button_Hide.Name = "Button_Hide"
        Me.Button_Hide.Size = New System.Drawing.Size(71, 33)
        Me.Button_Hide.TabIndex = 871
        Me.Button_Hide.Text = "隐藏"
        Me.Button_Hide.UseVisualStyleBackColor = False
        '
        'CheckBox_BM3_Auto
        '
        Me.CheckBox_BM3_Auto.AutoSize = True
        Me.CheckBox_BM3_Auto.Checked = True
        Me.CheckBox_BM3_Auto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_BM3_Auto.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox_BM3_Auto.Location = New System.Drawing.Point(343, 73)
        Me.CheckBox_BM3_Auto.Name = "CheckBox_BM3_Auto"
        Me.CheckBox_BM3_Auto.Size = New System.Drawing.Size(129, 25)
        Me.CheckBox_BM3_Auto.TabIndex = 872
        Me.CheckBox_BM3_Auto.Text = "编码3自动"
        Me.CheckBox_BM3_Auto.UseVisualStyleBackColor = True
        '
        'Form_BMB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1544, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox_BM3_Auto)
        Me.Controls.Add(Me.Button_Hide)
        Me.Controls.Add(Me.CheckBox_BM1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CheckBox_BM11)
        Me.Controls.Add(Me.CheckBox_BM10)
        Me.Controls.Add(Me.CheckBox_BM9)
        Me.Controls.Add(Me.CheckBox_BM8)
        Me.Controls.Add(Me.CheckBox_BM7)
        Me.Controls.Add(Me.CheckBox_BM6)
        Me.Controls.Add(Me.CheckBox_BM5)
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.CheckBox_BM4)
        Me.Controls.Add(Me.Label_BM10)
        Me.Controls.Add(Me.CodeBox11)
        Me.Controls.Add(Me.Label_BM11)
        Me.Controls.Add(Me.CodeBox10)
        Me.Controls.Add(Me.Label_BM9)
        Me.Controls.Add(Me.CodeBox9)
        Me.Controls.Add(Me.Label_BM8)
        Me.Controls.Add(Me.Label_BM7)
        Me.Controls.Add(Me.Label_BM6)
        Me.Controls.Add(Me.Label_BM3)
        Me.Controls.Add(Me.Label_BM2)
        Me.Controls.Add(Me.CodeCombo3)
        Me.Controls.Add(Me.CodeCombo2)
        Me.Controls.Add(Me.CodeBox8)
        Me.Controls.Add(Me.CodeBox7)
        Me.Controls.Add(Me.CodeBox6)
        Me.Controls.Add(Me.CodeBox5)
        Me.Controls.Add(Me.Label_BM5)
        Me.Controls.Add(Me.Label_BM4)
        Me.Controls.Add(Me.CodeBox4)
        Me.Controls.Add(Me.CodeCombo1)
        Me.Controls.Add(Me.Label_BM1)
        Me.Controls.Add(Me.DataGridView_BM)
        Me.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "Form_BMB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "编码列表"
        Me.TopMost = True
        CType(Me.DataGridView_BM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView_BM As DataGridView
    Friend WithEvents Label_BM10 As Label
    Friend WithEvents CodeBox11 As TextBox
    Friend WithEvents Label_BM11 As Label
    Friend WithEvents CodeBox10 As TextBox
    Friend WithEvents Label_BM9 As Label
    Friend WithEvents CodeBox9 As TextBox
    Friend WithEvents Label_BM8 As Label
    Friend WithEvents Label_BM7 As Label
    Friend WithEvents Label_BM6 As Label
    Friend WithEvents Label_BM3 As Label
    Friend WithEvents Label_BM2 As Label
    Friend WithEvents CodeCombo3 As ComboBox
    Friend WithEvents CodeCombo2 As ComboBox
    Friend WithEvents CodeBox8 As TextBox
    Friend WithEvents CodeBox7 As TextBox
    Friend WithEvents CodeBox6 As TextBox
    Friend WithEvents CodeBox5 As TextBox
    Friend WithEvents Label_BM5 As Label
    Friend WithEvents Label_BM4 As Label
    Friend WithEvents CodeBox4 As TextBox
    Friend WithEvents CodeCombo1 As ComboBox
    Friend WithEvents Label_BM1 As Label
    Friend WithEvents CheckBox_BM4 As CheckBox
    Friend WithEvents Button_OK As Button
    Friend WithEvents CheckBox_BM5 As CheckBox
    Friend WithEvents CheckBox_BM6 As CheckBox
    Friend WithEvents CheckBox_BM7 As CheckBox
    Friend WithEvents CheckBox_BM8 As CheckBox
    Friend WithEvents CheckBox_BM9 As CheckBox
    Friend WithEvents CheckBox_BM10 As CheckBox
    Friend WithEvents CheckBox_BM11 As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CheckBox_BM1 As CheckBox
    Friend WithEvents Button_Hide As Button
    Friend WithEvents CheckBox_BM3_Auto As CheckBox
End Class
