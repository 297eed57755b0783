<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Usercs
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_Server = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_kqb_bt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_kqb_bh1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_xsd_bh1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox_xsd_bt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox_rkd_bh1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_rkd_bt = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox_ckd_bh1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox_ckd_bt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_sgd_bh1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox_sgd_bt = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox_scrwd_bh1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_scrwd_bt = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_scpgd_bh1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox_scpgd_bt = New System.Windows.Forms.TextBox()
        Me.Button_QUIT = New System.Windows.Forms.Button()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 19)
        Me.Label2.TabIndex = 792
        Me.Label2.Text = "云服务器地址"
        '
        'TextBox_Server
        '
        Me.TextBox_Server.Location = New System.Drawing.Point(179, 26)
        Me.TextBox_Server.Name = "TextBox_Server"
        Me.TextBox_Server.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_Server.TabIndex = 791
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 19)
        Me.Label1.TabIndex = 794
        Me.Label1.Text = "考勤表标题"
        '
        'TextBox_kqb_bt
        '
        Me.TextBox_kqb_bt.Location = New System.Drawing.Point(179, 88)
        Me.TextBox_kqb_bt.Name = "TextBox_kqb_bt"
        Me.TextBox_kqb_bt.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_kqb_bt.TabIndex = 793
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(706, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 19)
        Me.Label3.TabIndex = 796
        Me.Label3.Text = "考勤表编号1"
        '
        'TextBox_kqb_bh1
        '
        Me.TextBox_kqb_bh1.Location = New System.Drawing.Point(872, 88)
        Me.TextBox_kqb_bh1.Name = "TextBox_kqb_bh1"
        Me.TextBox_kqb_bh1.Size = New System.Drawing.Size(164, 29)
        Me.TextBox_kqb_bh1.TabIndex = 795
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(706, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 19)
        Me.Label4.TabIndex = 800
        Me.Label4.Text = "销售单编号1"
        '
        'TextBox_xsd_bh1
        '
        Me.TextBox_xsd_bh1.Location = New System.Drawing.Point(872, 123)
        Me.TextBox_xsd_bh1.Name = "TextBox_xsd_bh1"
        Me.TextBox_xsd_bh1.Size = New System.Drawing.Size(164, 29)
        Me.TextBox_xsd_bh1.TabIndex = 799
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 19)
        Me.Label5.TabIndex = 798
        Me.Label5.Text = "销售单标题"
        '
        'TextBox_xsd_bt
        '
        Me.TextBox_xsd_bt.Location = New System.Drawing.Point(179, 123)
        Me.TextBox_xsd_bt.Name = "TextBox_xsd_bt"
        Me.TextBox_xsd_bt.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_xsd_bt.TabIndex = 797
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(706, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 19)
        Me.Label6.TabIndex = 804
        Me.Label6.Text = "入库单编号1"
        '
        'TextBox_rkd_bh1
        '
        Me.TextBox_rkd_bh1.Location = New System.Drawing.Point(872, 158)
        Me.TextBox_rkd_bh1.Name = "TextBox_rkd_bh1"
        Me.TextBox_rkd_bh1.Size = New System.Drawing.Size(164, 29)
        Me.TextBox_rkd_bh1.TabIndex = 803
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 161)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 19)
        Me.Label7.TabIndex = 802
        Me.Label7.Text = "入库单标题"
        '
        'TextBox_rkd_bt
        '
        Me.TextBox_rkd_bt.Location = New System.Drawing.Point(179, 158)
        Me.TextBox_rkd_bt.Name = "TextBox_rkd_bt"
        Me.TextBox_rkd_bt.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_rkd_bt.TabIndex = 801
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(706, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 19)
        Me.Label8.TabIndex = 808
        Me.Label8.Text = "出库单编号1"
        '
        'TextBox_ckd_bh1
        '
        Me.TextBox_ckd_bh1.Location = New System.Drawing.Point(872, 193)
        Me.TextBox_ckd_bh1.Name = "TextBox_ckd_bh1"
        Me.TextBox_ckd_bh1.Size = New System.Drawing.Size(164, 29)
        Me.TextBox_ckd_bh1.TabIndex = 807
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 19)
        Me.Label9.TabIndex = 806
        Me.Label9.Text = "出库单标题"
        '
        'TextBox_ckd_bt
        '
        Me.TextBox_ckd_bt.Location = New System.Drawing.Point(179, 193)
        Me.TextBox_ckd_bt.Name = "TextBox_ckd_bt"
        Me.TextBox_ckd_bt.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_ckd_bt.TabIndex = 805
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(706, 231)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 19)
        Me.Label10.TabIndex = 812
        Me.Label10.Text = "申购单编号1"
        '
        'TextBox_sgd_bh1
        '
        Me.TextBox_sgd_bh1.Location = New System.Drawing.Point(872, 228)
        Me.TextBox_sgd_bh1.Name = "TextBox_sgd_bh1"
        Me.TextBox_sgd_bh1.Size = New System.Drawing.Size(164, 29)
        Me.TextBox_sgd_bh1.TabIndex = 811
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 231)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 19)
        Me.Label11.TabIndex = 810
        Me.Label11.Text = "申购单标题"
        '
        'TextBox_sgd_bt
        '
        Me.TextBox_sgd_bt.Location = New System.Drawing.Point(179, 228)
        Me.TextBox_sgd_bt.Name = "TextBox_sgd_bt"
        Me.TextBox_sgd_bt.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_sgd_bt.TabIndex = 809
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(706, 266)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 19)
        Me.Label12.TabIndex = 816
        Me.Label12.Text = "生产任务单编号1"
        '
        'TextBox_scrwd_bh1
        '
        Me.TextBox_scrwd_bh1.Location = New System.Drawing.Point(872, 263)
        Me.TextBox_scrwd_bh1.Name = "TextBox_scrwd_bh1"
        Me.TextBox_scrwd_bh1.Size = New System.Drawing.Size(164, 29)
        Me.TextBox_scrwd_bh1.TabIndex = 815
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(12, 266)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(149, 19)
        Me.Label13.TabIndex = 814
        Me.Label13.Text = "生产任务单标题"
        '
        'TextBox_scrwd_bt
        '
        Me.TextBox_scrwd_bt.Location = New System.Drawing.Point(179, 263)
        Me.TextBox_scrwd_bt.Name = "TextBox_scrwd_bt"
        Me.TextBox_scrwd_bt.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_scrwd_bt.TabIndex = 813
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(706, 301)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 19)
        Me.Label14.TabIndex = 820
        Me.Label14.Text = "生产派工单编号1"
        '
        'TextBox_scpgd_bh1
        '
        Me.TextBox_scpgd_bh1.Location = New System.Drawing.Point(872, 298)
        Me.TextBox_scpgd_bh1.Name = "TextBox_scpgd_bh1"
        Me.TextBox_scpgd_bh1.Size = New System.Drawing.Size(164, 29)
        Me.TextBox_scpgd_bh1.TabIndex = 819
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 301)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(149, 19)
        Me.Label15.TabIndex = 818
        Me.Label15.Text = "生产派工单标题"
        '
        'TextBox_scpgd_bt
        '
        Me.TextBox_scpgd_bt.Location = New System.Drawing.Point(179, 298)
        Me.TextBox_scpgd_bt.Name = "TextBox_scpgd_bt"
        Me.TextBox_scpgd_bt.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_scpgd_bt.TabIndex = 817
        '
        'Button_QUIT
        '
        Me.Button_QUIT.BackColor = System.Drawing.Color.Red
        Me.Button_QUIT.ForeColor = System.Drawing.Color.White
        Me.Button_QUIT.Location = New System.Drawing.Point(1092, 12)
        Me.Button_QUIT.Name = "Button_QUIT"
        Me.Button_QUIT.Size = New System.Drawing.Size(160, 40)
        Me.Button_QUIT.TabIndex = 821
        Me.Button_QUIT.Text = "放弃并退出"
        Me.Button_QUIT.UseVisualStyleBackColor = False
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.Color.Lime
        Me.Button_OK.Location = New System.Drawing.Point(1092, 58)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(160, 59)
        Me.Button_OK.TabIndex = 822
        Me.Button_OK.Text = "保存更改并退出"
        Me.Button_OK.UseVisualStyleBackColor = False
        '
        'Form_Usercs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1264, 561)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_OK)
        Me.Controls.Add(Me.Button_QUIT)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextBox_scpgd_bh1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox_scpgd_bt)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TextBox_scrwd_bh1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox_scrwd_bt)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TextBox_sgd_bh1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox_sgd_bt)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox_ckd_bh1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox_ckd_bt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox_rkd_bh1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox_rkd_bt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox_xsd_bh1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox_xsd_bt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox_kqb_bh1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_kqb_bt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox_Server)
        Me.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Name = "Form_Usercs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "编辑用户参数表"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox_Server As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox_kqb_bt As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox_kqb_bh1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox_xsd_bh1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBox_xsd_bt As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox_rkd_bh1 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox_rkd_bt As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBox_ckd_bh1 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBox_ckd_bt As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TextBox_sgd_bh1 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox_sgd_bt As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox_scrwd_bh1 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox_scrwd_bt As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox_scpgd_bh1 As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents TextBox_scpgd_bt As TextBox
    Friend WithEvents Button_QUIT As Button
    Friend WithEvents Button_OK As Button
End Class
