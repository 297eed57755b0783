Partial Class Form1
    Inherits System.Windows.Forms.Form

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox_Sign = New System.Windows.Forms.GroupBox()
        Me.Label_YZMTS = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox_User = New System.Windows.Forms.ComboBox()
        Me.Label_FullName = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox_PW = New System.Windows.Forms.TextBox()
        Me.TextBox_YZM = New System.Windows.Forms.TextBox()
        Me.Label_YZM = New System.Windows.Forms.Label()
        Me.Button_GetYZM = New System.Windows.Forms.Button()
        Me.Button_SignIn = New System.Windows.Forms.Button()
        Me.Button_SignOut = New System.Windows.Forms.Button()
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView_KQ1 = New System.Windows.Forms.DataGridView()
        Me.ComboBox_KQ = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button_XS_Reset = New System.Windows.Forms.Button()
        Me.Button_XS_UP = New System.Windows.Forms.Button()
        Me.GroupBox_XSBW = New System.Windows.Forms.GroupBox()
        Me.TextBox_XSXDY = New System.Windows.Forms.TextBox()
        Me.TextBox_XSBZ = New System.Windows.Forms.TextBox()
        Me.TextBox_XSWK = New System.Windows.Forms.TextBox()
        Me.TextBox_XSDJ = New System.Windows.Forms.TextBox()
        Me.XsMakeDateTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox_XSZJ = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox_XSBT = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ComboBox_xsdh3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_xsdh2 = New System.Windows.Forms.ComboBox()
        Me.TextBox_XSSHDZ = New System.Windows.Forms.TextBox()
        Me.TextBox_XSFHDZ = New System.Windows.Forms.TextBox()
        Me.TextBox_XSJHRQ = New System.Windows.Forms.TextBox()
        Me.TextBox_XSXDRQ = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ComboBox_XSHY = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox_XSYW = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBox_XSSJ = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ComboBox_XSKHMC = New System.Windows.Forms.ComboBox()
        Me.ComboBox_xsdh1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_md = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox_LRKHXX = New System.Windows.Forms.GroupBox()
        Me.Button_XSKH_Append = New System.Windows.Forms.Button()
        Me.TextBox_BZ = New System.Windows.Forms.TextBox()
        Me.TextBox_SJ = New System.Windows.Forms.TextBox()
        Me.TextBox_KHXM = New System.Windows.Forms.TextBox()
        Me.TextBox_SH = New System.Windows.Forms.TextBox()
        Me.TextBox_DYH = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox_LH = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox_XQMC = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox_Second = New System.Windows.Forms.TextBox()
        Me.TextBox_Minute = New System.Windows.Forms.TextBox()
        Me.TextBox_Hour = New System.Windows.Forms.TextBox()
        Me.TextBox_Day = New System.Windows.Forms.TextBox()
        Me.TextBox_Month = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox_Year = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataGridView_XS2 = New System.Windows.Forms.DataGridView()
        Me.ComboBox_XS = New System.Windows.Forms.ComboBox()
        Me.DataGridView_XS1 = New System.Windows.Forms.DataGridView()
        Me.Button_XS_DelOne = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox_KFBT = New System.Windows.Forms.GroupBox()
        Me.ComboBox_kf_dh3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_kf_dh2 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBox_kf_kflist = New System.Windows.Forms.ComboBox()
        Me.ComboBox_kf_dh1 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ComboBox_kf_dfname = New System.Windows.Forms.ComboBox()
        Me.GroupBox_KFBW = New System.Windows.Forms.GroupBox()
        Me.ComboBox_kf_dfjbr = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.ComboBox_kf_jbr = New System.Windows.Forms.ComboBox()
        Me.TextBox_kf_datetime = New System.Windows.Forms.TextBox()
        Me.DataGridView_KF1 = New System.Windows.Forms.DataGridView()
        Me.ComboBox_KF = New System.Windows.Forms.ComboBox()
        Me.Button_KF_UP = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button_CG_UP = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ComboBox_CG = New System.Windows.Forms.ComboBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button_SC_UP = New System.Windows.Forms.Button()
        Me.DataGridView_SC2 = New System.Windows.Forms.DataGridView()
        Me.GroupBox_SCBT = New System.Windows.Forms.GroupBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ComboBox_SCDH3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_SCDH2 = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_SCDH1 = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.DataGridView_SC1 = New System.Windows.Forms.DataGridView()
        Me.ComboBox_SC = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.ComboBox_JS = New System.Windows.Forms.ComboBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.ComboBox_CW = New System.Windows.Forms.ComboBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.ComboBox_SZ = New System.Windows.Forms.ComboBox()
        Me.GroupBox_Drop = New System.Windows.Forms.GroupBox()
        Me.Button_Create_TBusercs = New System.Windows.Forms.Button()
        Me.Button_Create_TBsg = New System.Windows.Forms.Button()
        Me.Button_DropDB = New System.Windows.Forms.Button()
        Me.Button_Create_TBck = New System.Windows.Forms.Button()
        Me.TextBox_DropTB = New System.Windows.Forms.TextBox()
        Me.Button_Create_TBrk = New System.Windows.Forms.Button()
        Me.Button_DropTB = New System.Windows.Forms.Button()
        Me.Button_Create_TBzkc = New System.Windows.Forms.Button()
        Me.Button_Create_TBlist = New System.Windows.Forms.Button()
        Me.Button_Create_TBkhxx = New System.Windows.Forms.Button()
        Me.Button_Create_TBkhxxcc = New System.Windows.Forms.Button()
        Me.Button_Create_TBbm = New System.Windows.Forms.Button()
        Me.Button_Create_TBscpg = New System.Windows.Forms.Button()
        Me.Button_Create_TBxsd = New System.Windows.Forms.Button()
        Me.Button_Create_TBscrw = New System.Windows.Forms.Button()
        Me.DataGridView_User = New System.Windows.Forms.DataGridView()
        Me.Button_QX = New System.Windows.Forms.Button()
        Me.GroupBox_User = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox_User2 = New System.Windows.Forms.ComboBox()
        Me.Label_YZMOK2 = New System.Windows.Forms.Label()
        Me.Label_DROP_USER = New System.Windows.Forms.Label()
        Me.Button_GetYZM2 = New System.Windows.Forms.Button()
        Me.Label_MUP = New System.Windows.Forms.Label()
        Me.Label_CREATE_USER = New System.Windows.Forms.Label()
        Me.Label_ResetPW = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox_PW2 = New System.Windows.Forms.TextBox()
        Me.TextBox_FullName = New System.Windows.Forms.TextBox()
        Me.Button_OK = New System.Windows.Forms.Button()
        Me.TextBox_MailToAdd = New System.Windows.Forms.TextBox()
        Me.TextBox_YZM2 = New System.Windows.Forms.TextBox()
        Me.Label_YZM2 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBox_PW1 = New System.Windows.Forms.TextBox()
        Me.TextBox_PW0 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label_OK = New System.Windows.Forms.Label()
        Me.GroupBox_Server = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_MYSQL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_MailFormSmtp = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_MailFormPW = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox_MailFormAdd = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox_GSName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button_Create = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_DBName = New System.Windows.Forms.TextBox()
        Me.Label_Link = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_Server = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TextBox_Help = New System.Windows.Forms.TextBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.ComboBox_dh1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_dh2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_dh3 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox_Sign.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView_KQ1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox_XSBW.SuspendLayout()
        Me.GroupBox_XSBT.SuspendLayout()
        Me.GroupBox_LRKHXX.SuspendLayout()
        CType(Me.DataGridView_XS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_XS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox_KFBT.SuspendLayout()
        Me.GroupBox_KFBW.SuspendLayout()
        CType(Me.DataGridView_KF1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.DataGridView_SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_SCBT.SuspendLayout()
        CType(Me.DataGridView_SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox_Drop.SuspendLayout()
        CType(Me.DataGridView_User, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_User.SuspendLayout()
        Me.GroupBox_Server.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_Sign
        '
        Me.GroupBox_Sign.Controls.Add(Me.Label_YZMTS)
        Me.GroupBox_Sign.Controls.Add(Me.Label21)
        Me.GroupBox_Sign.Controls.Add(Me.ComboBox_User)
        Me.GroupBox_Sign.Controls.Add(Me.Label_FullName)
        Me.GroupBox_Sign.Controls.Add(Me.Label22)
        Me.GroupBox_Sign.Controls.Add(Me.Label28)
        Me.GroupBox_Sign.Controls.Add(Me.TextBox_PW)
        Me.GroupBox_Sign.Controls.Add(Me.TextBox_YZM)
        Me.GroupBox_Sign.Controls.Add(Me.Label_YZM)
        Me.GroupBox_Sign.Controls.Add(Me.Button_GetYZM)
        Me.GroupBox_Sign.Controls.Add(Me.Button_SignIn)
        Me.GroupBox_Sign.Location = New System.Drawing.Point(12, 58)
        Me.GroupBox_Sign.Name = "GroupBox_Sign"
        Me.GroupBox_Sign.Size = New System.Drawing.Size(330, 200)
        Me.GroupBox_Sign.TabIndex = 769
        Me.GroupBox_Sign.TabStop = False
        Me.GroupBox_Sign.Text = "请登录"
        '
        'Label_YZMTS
        '
        Me.Label_YZMTS.AutoSize = True
        Me.Label_YZMTS.ForeColor = System.Drawing.Color.Blue
        Me.Label_YZMTS.Location = New System.Drawing.Point(10, 169)
        Me.Label_YZMTS.Name = "Label_YZMTS"
        Me.Label_YZMTS.Size = New System.Drawing.Size(237, 19)
        Me.Label_YZMTS.TabIndex = 800
        Me.Label_YZMTS.Text = "先输入密码，再获取验证码"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 63)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 19)
        Me.Label21.TabIndex = 799
        Me.Label21.Text = "姓  名"
        '
        'ComboBox_User
        '
        Me.ComboBox_User.FormattingEnabled = True
        Me.ComboBox_User.Location = New System.Drawing.Point(105, 28)
        Me.ComboBox_User.Name = "ComboBox_User"
        Me.ComboBox_User.Size = New System.Drawing.Size(215, 27)
        Me.ComboBox_User.TabIndex = 798
        '
        'Label_FullName
        '
        Me.Label_FullName.AutoSize = True
        Me.Label_FullName.Location = New System.Drawing.Point(102, 63)
        Me.Label_FullName.Name = "Label_FullName"
        Me.Label_FullName.Size = New System.Drawing.Size(67, 19)
        Me.Label_FullName.TabIndex = 796
        Me.Label_FullName.Text = "姓  名"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(10, 31)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 19)
        Me.Label22.TabIndex = 785
        Me.Label22.Text = "用户名"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 98)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 19)
        Me.Label28.TabIndex = 786
        Me.Label28.Text = "密  码"
        '
        'TextBox_PW
        '
        Me.TextBox_PW.Location = New System.Drawing.Point(105, 95)
        Me.TextBox_PW.Name = "TextBox_PW"
        Me.TextBox_PW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PW.Size = New System.Drawing.Size(215, 29)
        Me.TextBox_PW.TabIndex = 784
        '
        'TextBox_YZM
        '
        Me.TextBox_YZM.Location = New System.Drawing.Point(105, 130)
        Me.TextBox_YZM.Name = "TextBox_YZM"
        Me.TextBox_YZM.Size = New System.Drawing.Size(77, 29)
        Me.TextBox_YZM.TabIndex = 792
        '
        'Label_YZM
        '
        Me.Label_YZM.AutoSize = True
        Me.Label_YZM.Location = New System.Drawing.Point(10, 133)
        Me.Label_YZM.Name = "Label_YZM"
        Me.Label_YZM.Size = New System.Drawing.Size(66, 19)
        Me.Label_YZM.TabIndex = 791
        Me.Label_YZM.Text = "验证码"
        '
        'Button_GetYZM
        '
        Me.Button_GetYZM.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetYZM.Location = New System.Drawing.Point(194, 130)
        Me.Button_GetYZM.Name = "Button_GetYZM"
        Me.Button_GetYZM.Size = New System.Drawing.Size(126, 32)
        Me.Button_GetYZM.TabIndex = 746
        Me.Button_GetYZM.Text = "获取验证码"
        Me.Button_GetYZM.UseVisualStyleBackColor = False
        '
        'Button_SignIn
        '
        Me.Button_SignIn.BackColor = System.Drawing.Color.Green
        Me.Button_SignIn.Location = New System.Drawing.Point(10, 165)
        Me.Button_SignIn.Name = "Button_SignIn"
        Me.Button_SignIn.Size = New System.Drawing.Size(310, 27)
        Me.Button_SignIn.TabIndex = 20
        Me.Button_SignIn.Text = "登录"
        Me.Button_SignIn.UseVisualStyleBackColor = False
        Me.Button_SignIn.Visible = False
        '
        'Button_SignOut
        '
        Me.Button_SignOut.BackColor = System.Drawing.Color.Red
        Me.Button_SignOut.ForeColor = System.Drawing.Color.White
        Me.Button_SignOut.Location = New System.Drawing.Point(22, 264)
        Me.Button_SignOut.Name = "Button_SignOut"
        Me.Button_SignOut.Size = New System.Drawing.Size(310, 40)
        Me.Button_SignOut.TabIndex = 21
        Me.Button_SignOut.Text = "退出登录"
        Me.Button_SignOut.UseVisualStyleBackColor = False
        Me.Button_SignOut.Visible = False
        '
        'Button_Update
        '
        Me.Button_Update.BackColor = System.Drawing.SystemColors.Control
        Me.Button_Update.Location = New System.Drawing.Point(12, 12)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(330, 40)
        Me.Button_Update.TabIndex = 800
        Me.Button_Update.Text = "检查更新"
        Me.Button_Update.UseVisualStyleBackColor = False
        '
        'TreeView1
        '
        Me.TreeView1.Location = New System.Drawing.Point(12, 405)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(330, 600)
        Me.TreeView1.TabIndex = 801
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Location = New System.Drawing.Point(348, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1560, 993)
        Me.TabControl1.TabIndex = 802
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView_KQ1)
        Me.TabPage1.Controls.Add(Me.ComboBox_KQ)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "考勤"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView_KQ1
        '
        Me.DataGridView_KQ1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_KQ1.Location = New System.Drawing.Point(6, 480)
        Me.DataGridView_KQ1.Name = "DataGridView_KQ1"
        Me.DataGridView_KQ1.RowTemplate.Height = 23
        Me.DataGridView_KQ1.Size = New System.Drawing.Size(1540, 474)
        Me.DataGridView_KQ1.TabIndex = 824
        Me.DataGridView_KQ1.Visible = False
        '
        'ComboBox_KQ
        '
        Me.ComboBox_KQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_KQ.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_KQ.FormattingEnabled = True
        Me.ComboBox_KQ.Items.AddRange(New Object() {"考勤——请选择", "考勤——员工花名册", "考勤——签到", "考勤——考勤表"})
        Me.ComboBox_KQ.Location = New System.Drawing.Point(560, 16)
        Me.ComboBox_KQ.Name = "ComboBox_KQ"
        Me.ComboBox_KQ.Size = New System.Drawing.Size(420, 32)
        Me.ComboBox_KQ.TabIndex = 2
        Me.ComboBox_KQ.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button_XS_Reset)
        Me.TabPage2.Controls.Add(Me.Button_XS_UP)
        Me.TabPage2.Controls.Add(Me.GroupBox_XSBW)
        Me.TabPage2.Controls.Add(Me.GroupBox_XSBT)
        Me.TabPage2.Controls.Add(Me.GroupBox_LRKHXX)
        Me.TabPage2.Controls.Add(Me.DataGridView_XS2)
        Me.TabPage2.Controls.Add(Me.ComboBox_XS)
        Me.TabPage2.Controls.Add(Me.DataGridView_XS1)
        Me.TabPage2.Controls.Add(Me.Button_XS_DelOne)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "销售"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button_XS_Reset
        '
        Me.Button_XS_Reset.BackColor = System.Drawing.Color.Blue
        Me.Button_XS_Reset.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_XS_Reset.ForeColor = System.Drawing.Color.White
        Me.Button_XS_Reset.Location = New System.Drawing.Point(1012, 7)
        Me.Button_XS_Reset.Name = "Button_XS_Reset"
        Me.Button_XS_Reset.Size = New System.Drawing.Size(72, 47)
        Me.Button_XS_Reset.TabIndex = 872
        Me.Button_XS_Reset.Text = "刷新"
        Me.Button_XS_Reset.UseVisualStyleBackColor = False
        '
        'Button_XS_UP
        '
        Me.Button_XS_UP.BackColor = System.Drawing.Color.Lime
        Me.Button_XS_UP.Location = New System.Drawing.Point(1346, 7)
        Me.Button_XS_UP.Name = "Button_XS_UP"
        Me.Button_XS_UP.Size = New System.Drawing.Size(200, 47)
        Me.Button_XS_UP.TabIndex = 821
        Me.Button_XS_UP.Text = "录入完毕，上传"
        Me.Button_XS_UP.UseVisualStyleBackColor = False
        Me.Button_XS_UP.Visible = False
        '
        'GroupBox_XSBW
        '
        Me.GroupBox_XSBW.BackColor = System.Drawing.Color.White
        Me.GroupBox_XSBW.Controls.Add(Me.TextBox_XSXDY)
        Me.GroupBox_XSBW.Controls.Add(Me.TextBox_XSBZ)
        Me.GroupBox_XSBW.Controls.Add(Me.TextBox_XSWK)
        Me.GroupBox_XSBW.Controls.Add(Me.TextBox_XSDJ)
        Me.GroupBox_XSBW.Controls.Add(Me.XsMakeDateTextBox)
        Me.GroupBox_XSBW.Controls.Add(Me.TextBox_XSZJ)
        Me.GroupBox_XSBW.Controls.Add(Me.Label48)
        Me.GroupBox_XSBW.Controls.Add(Me.Label49)
        Me.GroupBox_XSBW.Controls.Add(Me.Label52)
        Me.GroupBox_XSBW.Controls.Add(Me.Label53)
        Me.GroupBox_XSBW.Controls.Add(Me.Label54)
        Me.GroupBox_XSBW.Controls.Add(Me.Label55)
        Me.GroupBox_XSBW.Location = New System.Drawing.Point(6, 858)
        Me.GroupBox_XSBW.Name = "GroupBox_XSBW"
        Me.GroupBox_XSBW.Size = New System.Drawing.Size(1537, 96)
        Me.GroupBox_XSBW.TabIndex = 821
        Me.GroupBox_XSBW.TabStop = False
        Me.GroupBox_XSBW.Visible = False
        '
        'TextBox_XSXDY
        '
        Me.TextBox_XSXDY.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSXDY.Location = New System.Drawing.Point(116, 57)
        Me.TextBox_XSXDY.Name = "TextBox_XSXDY"
        Me.TextBox_XSXDY.Size = New System.Drawing.Size(135, 29)
        Me.TextBox_XSXDY.TabIndex = 825
        '
        'TextBox_XSBZ
        '
        Me.TextBox_XSBZ.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSBZ.Location = New System.Drawing.Point(1054, 22)
        Me.TextBox_XSBZ.Name = "TextBox_XSBZ"
        Me.TextBox_XSBZ.Size = New System.Drawing.Size(476, 29)
        Me.TextBox_XSBZ.TabIndex = 823
        '
        'TextBox_XSWK
        '
        Me.TextBox_XSWK.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSWK.Location = New System.Drawing.Point(777, 22)
        Me.TextBox_XSWK.Name = "TextBox_XSWK"
        Me.TextBox_XSWK.Size = New System.Drawing.Size(135, 29)
        Me.TextBox_XSWK.TabIndex = 822
        '
        'TextBox_XSDJ
        '
        Me.TextBox_XSDJ.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSDJ.Location = New System.Drawing.Point(476, 22)
        Me.TextBox_XSDJ.Name = "TextBox_XSDJ"
        Me.TextBox_XSDJ.Size = New System.Drawing.Size(135, 29)
        Me.TextBox_XSDJ.TabIndex = 821
        '
        'XsMakeDateTextBox
        '
        Me.XsMakeDateTextBox.BackColor = System.Drawing.Color.Blue
        Me.XsMakeDateTextBox.Location = New System.Drawing.Point(1299, 57)
        Me.XsMakeDateTextBox.Name = "XsMakeDateTextBox"
        Me.XsMakeDateTextBox.Size = New System.Drawing.Size(231, 29)
        Me.XsMakeDateTextBox.TabIndex = 818
        '
        'TextBox_XSZJ
        '
        Me.TextBox_XSZJ.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSZJ.Location = New System.Drawing.Point(116, 22)
        Me.TextBox_XSZJ.Name = "TextBox_XSZJ"
        Me.TextBox_XSZJ.Size = New System.Drawing.Size(135, 29)
        Me.TextBox_XSZJ.TabIndex = 817
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(1189, 60)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 19)
        Me.Label48.TabIndex = 814
        Me.Label48.Text = "制单日期："
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(7, 61)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(85, 19)
        Me.Label49.TabIndex = 813
        Me.Label49.Text = "下单员："
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(982, 25)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(66, 19)
        Me.Label52.TabIndex = 807
        Me.Label52.Text = "备注："
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(705, 27)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(66, 19)
        Me.Label53.TabIndex = 803
        Me.Label53.Text = "尾款："
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(374, 25)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(96, 19)
        Me.Label54.TabIndex = 802
        Me.Label54.Text = "定金30%："
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(6, 25)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(104, 19)
        Me.Label55.TabIndex = 801
        Me.Label55.Text = "总计销售："
        '
        'GroupBox_XSBT
        '
        Me.GroupBox_XSBT.BackColor = System.Drawing.Color.White
        Me.GroupBox_XSBT.Controls.Add(Me.Button1)
        Me.GroupBox_XSBT.Controls.Add(Me.ComboBox_xsdh3)
        Me.GroupBox_XSBT.Controls.Add(Me.ComboBox_xsdh2)
        Me.GroupBox_XSBT.Controls.Add(Me.TextBox_XSSHDZ)
        Me.GroupBox_XSBT.Controls.Add(Me.TextBox_XSFHDZ)
        Me.GroupBox_XSBT.Controls.Add(Me.TextBox_XSJHRQ)
        Me.GroupBox_XSBT.Controls.Add(Me.TextBox_XSXDRQ)
        Me.GroupBox_XSBT.Controls.Add(Me.Label45)
        Me.GroupBox_XSBT.Controls.Add(Me.Label44)
        Me.GroupBox_XSBT.Controls.Add(Me.Label43)
        Me.GroupBox_XSBT.Controls.Add(Me.Label42)
        Me.GroupBox_XSBT.Controls.Add(Me.ComboBox_XSHY)
        Me.GroupBox_XSBT.Controls.Add(Me.Label41)
        Me.GroupBox_XSBT.Controls.Add(Me.ComboBox_XSYW)
        Me.GroupBox_XSBT.Controls.Add(Me.Label40)
        Me.GroupBox_XSBT.Controls.Add(Me.ComboBox_XSSJ)
        Me.GroupBox_XSBT.Controls.Add(Me.Label39)
        Me.GroupBox_XSBT.Controls.Add(Me.ComboBox_XSKHMC)
        Me.GroupBox_XSBT.Controls.Add(Me.ComboBox_xsdh1)
        Me.GroupBox_XSBT.Controls.Add(Me.ComboBox_md)
        Me.GroupBox_XSBT.Controls.Add(Me.Label38)
        Me.GroupBox_XSBT.Controls.Add(Me.Label37)
        Me.GroupBox_XSBT.Controls.Add(Me.Label5)
        Me.GroupBox_XSBT.Location = New System.Drawing.Point(6, 60)
        Me.GroupBox_XSBT.Name = "GroupBox_XSBT"
        Me.GroupBox_XSBT.Size = New System.Drawing.Size(1537, 130)
        Me.GroupBox_XSBT.TabIndex = 805
        Me.GroupBox_XSBT.TabStop = False
        Me.GroupBox_XSBT.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(520, 59)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 28)
        Me.Button1.TabIndex = 823
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox_xsdh3
        '
        Me.ComboBox_xsdh3.Enabled = False
        Me.ComboBox_xsdh3.FormattingEnabled = True
        Me.ComboBox_xsdh3.Location = New System.Drawing.Point(400, 22)
        Me.ComboBox_xsdh3.Name = "ComboBox_xsdh3"
        Me.ComboBox_xsdh3.Size = New System.Drawing.Size(80, 27)
        Me.ComboBox_xsdh3.TabIndex = 822
        '
        'ComboBox_xsdh2
        '
        Me.ComboBox_xsdh2.BackColor = System.Drawing.Color.Blue
        Me.ComboBox_xsdh2.ForeColor = System.Drawing.Color.White
        Me.ComboBox_xsdh2.FormattingEnabled = True
        Me.ComboBox_xsdh2.Location = New System.Drawing.Point(258, 22)
        Me.ComboBox_xsdh2.Name = "ComboBox_xsdh2"
        Me.ComboBox_xsdh2.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_xsdh2.TabIndex = 821
        '
        'TextBox_XSSHDZ
        '
        Me.TextBox_XSSHDZ.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSSHDZ.Location = New System.Drawing.Point(953, 91)
        Me.TextBox_XSSHDZ.Name = "TextBox_XSSHDZ"
        Me.TextBox_XSSHDZ.Size = New System.Drawing.Size(578, 29)
        Me.TextBox_XSSHDZ.TabIndex = 820
        '
        'TextBox_XSFHDZ
        '
        Me.TextBox_XSFHDZ.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSFHDZ.Location = New System.Drawing.Point(116, 90)
        Me.TextBox_XSFHDZ.Name = "TextBox_XSFHDZ"
        Me.TextBox_XSFHDZ.Size = New System.Drawing.Size(578, 29)
        Me.TextBox_XSFHDZ.TabIndex = 819
        '
        'TextBox_XSJHRQ
        '
        Me.TextBox_XSJHRQ.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSJHRQ.Location = New System.Drawing.Point(953, 56)
        Me.TextBox_XSJHRQ.Name = "TextBox_XSJHRQ"
        Me.TextBox_XSJHRQ.Size = New System.Drawing.Size(364, 29)
        Me.TextBox_XSJHRQ.TabIndex = 818
        '
        'TextBox_XSXDRQ
        '
        Me.TextBox_XSXDRQ.BackColor = System.Drawing.Color.Blue
        Me.TextBox_XSXDRQ.Location = New System.Drawing.Point(116, 55)
        Me.TextBox_XSXDRQ.Name = "TextBox_XSXDRQ"
        Me.TextBox_XSXDRQ.Size = New System.Drawing.Size(364, 29)
        Me.TextBox_XSXDRQ.TabIndex = 817
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(843, 94)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(104, 19)
        Me.Label45.TabIndex = 816
        Me.Label45.Text = "收货地址："
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(5, 93)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(104, 19)
        Me.Label44.TabIndex = 815
        Me.Label44.Text = "发货地址："
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(843, 59)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(104, 19)
        Me.Label43.TabIndex = 814
        Me.Label43.Text = "交货日期："
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(6, 58)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(104, 19)
        Me.Label42.TabIndex = 813
        Me.Label42.Text = "下单日期："
        '
        'ComboBox_XSHY
        '
        Me.ComboBox_XSHY.FormattingEnabled = True
        Me.ComboBox_XSHY.Location = New System.Drawing.Point(1395, 22)
        Me.ComboBox_XSHY.Name = "ComboBox_XSHY"
        Me.ComboBox_XSHY.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_XSHY.TabIndex = 812
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(1342, 25)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(47, 19)
        Me.Label41.TabIndex = 811
        Me.Label41.Text = "会员"
        '
        'ComboBox_XSYW
        '
        Me.ComboBox_XSYW.BackColor = System.Drawing.Color.Blue
        Me.ComboBox_XSYW.FormattingEnabled = True
        Me.ComboBox_XSYW.Location = New System.Drawing.Point(1200, 22)
        Me.ComboBox_XSYW.Name = "ComboBox_XSYW"
        Me.ComboBox_XSYW.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_XSYW.TabIndex = 810
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(1147, 25)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(47, 19)
        Me.Label40.TabIndex = 809
        Me.Label40.Text = "业务"
        '
        'ComboBox_XSSJ
        '
        Me.ComboBox_XSSJ.BackColor = System.Drawing.Color.Blue
        Me.ComboBox_XSSJ.FormattingEnabled = True
        Me.ComboBox_XSSJ.Location = New System.Drawing.Point(1005, 22)
        Me.ComboBox_XSSJ.Name = "ComboBox_XSSJ"
        Me.ComboBox_XSSJ.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_XSSJ.TabIndex = 808
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(952, 25)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 19)
        Me.Label39.TabIndex = 807
        Me.Label39.Text = "设计"
        '
        'ComboBox_XSKHMC
        '
        Me.ComboBox_XSKHMC.BackColor = System.Drawing.Color.Blue
        Me.ComboBox_XSKHMC.FormattingEnabled = True
        Me.ComboBox_XSKHMC.Location = New System.Drawing.Point(810, 22)
        Me.ComboBox_XSKHMC.Name = "ComboBox_XSKHMC"
        Me.ComboBox_XSKHMC.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_XSKHMC.TabIndex = 806
        '
        'ComboBox_xsdh1
        '
        Me.ComboBox_xsdh1.Enabled = False
        Me.ComboBox_xsdh1.FormattingEnabled = True
        Me.ComboBox_xsdh1.Location = New System.Drawing.Point(116, 22)
        Me.ComboBox_xsdh1.Name = "ComboBox_xsdh1"
        Me.ComboBox_xsdh1.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_xsdh1.TabIndex = 805
        '
        'ComboBox_md
        '
        Me.ComboBox_md.BackColor = System.Drawing.Color.Blue
        Me.ComboBox_md.ForeColor = System.Drawing.Color.White
        Me.ComboBox_md.FormattingEnabled = True
        Me.ComboBox_md.Location = New System.Drawing.Point(558, 22)
        Me.ComboBox_md.Name = "ComboBox_md"
        Me.ComboBox_md.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_md.TabIndex = 804
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(700, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(104, 19)
        Me.Label38.TabIndex = 803
        Me.Label38.Text = "客户名称："
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(486, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(66, 19)
        Me.Label37.TabIndex = 802
        Me.Label37.Text = "门店："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(6, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 19)
        Me.Label5.TabIndex = 801
        Me.Label5.Text = "销售单号："
        '
        'GroupBox_LRKHXX
        '
        Me.GroupBox_LRKHXX.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox_LRKHXX.Controls.Add(Me.Button_XSKH_Append)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_BZ)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_SJ)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_KHXM)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_SH)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_DYH)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label36)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label35)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label34)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label33)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label32)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label31)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_LH)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label30)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label29)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label25)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label11)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label10)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label8)
        Me.GroupBox_LRKHXX.Controls.Add(Me.ComboBox_XQMC)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label27)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label26)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label20)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_Second)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_Minute)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_Hour)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_Day)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_Month)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label7)
        Me.GroupBox_LRKHXX.Controls.Add(Me.TextBox_Year)
        Me.GroupBox_LRKHXX.Controls.Add(Me.Label6)
        Me.GroupBox_LRKHXX.Location = New System.Drawing.Point(6, 602)
        Me.GroupBox_LRKHXX.Name = "GroupBox_LRKHXX"
        Me.GroupBox_LRKHXX.Size = New System.Drawing.Size(1536, 121)
        Me.GroupBox_LRKHXX.TabIndex = 802
        Me.GroupBox_LRKHXX.TabStop = False
        Me.GroupBox_LRKHXX.Text = "录入客户信息"
        Me.GroupBox_LRKHXX.Visible = False
        '
        'Button_XSKH_Append
        '
        Me.Button_XSKH_Append.BackColor = System.Drawing.Color.Lime
        Me.Button_XSKH_Append.Location = New System.Drawing.Point(1371, 63)
        Me.Button_XSKH_Append.Name = "Button_XSKH_Append"
        Me.Button_XSKH_Append.Size = New System.Drawing.Size(159, 47)
        Me.Button_XSKH_Append.TabIndex = 803
        Me.Button_XSKH_Append.Text = "确定添加"
        Me.Button_XSKH_Append.UseVisualStyleBackColor = False
        '
        'TextBox_BZ
        '
        Me.TextBox_BZ.Location = New System.Drawing.Point(1147, 74)
        Me.TextBox_BZ.Name = "TextBox_BZ"
        Me.TextBox_BZ.Size = New System.Drawing.Size(140, 29)
        Me.TextBox_BZ.TabIndex = 820
        Me.TextBox_BZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_SJ
        '
        Me.TextBox_SJ.Location = New System.Drawing.Point(1001, 74)
        Me.TextBox_SJ.Name = "TextBox_SJ"
        Me.TextBox_SJ.Size = New System.Drawing.Size(140, 29)
        Me.TextBox_SJ.TabIndex = 819
        Me.TextBox_SJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_KHXM
        '
        Me.TextBox_KHXM.Location = New System.Drawing.Point(895, 74)
        Me.TextBox_KHXM.Name = "TextBox_KHXM"
        Me.TextBox_KHXM.Size = New System.Drawing.Size(100, 29)
        Me.TextBox_KHXM.TabIndex = 818
        Me.TextBox_KHXM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_SH
        '
        Me.TextBox_SH.Location = New System.Drawing.Point(829, 74)
        Me.TextBox_SH.Name = "TextBox_SH"
        Me.TextBox_SH.Size = New System.Drawing.Size(60, 29)
        Me.TextBox_SH.TabIndex = 817
        Me.TextBox_SH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_DYH
        '
        Me.TextBox_DYH.Location = New System.Drawing.Point(773, 74)
        Me.TextBox_DYH.Name = "TextBox_DYH"
        Me.TextBox_DYH.Size = New System.Drawing.Size(50, 29)
        Me.TextBox_DYH.TabIndex = 816
        Me.TextBox_DYH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(1147, 34)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(140, 26)
        Me.Label36.TabIndex = 814
        Me.Label36.Text = "备注"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(1001, 34)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(140, 26)
        Me.Label35.TabIndex = 813
        Me.Label35.Text = "手机"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(895, 34)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 26)
        Me.Label34.TabIndex = 812
        Me.Label34.Text = "客户姓名"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(829, 34)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 26)
        Me.Label33.TabIndex = 811
        Me.Label33.Text = "室号"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(773, 34)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 26)
        Me.Label32.TabIndex = 810
        Me.Label32.Text = "单元"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(717, 34)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(50, 26)
        Me.Label31.TabIndex = 809
        Me.Label31.Text = "楼号"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_LH
        '
        Me.TextBox_LH.Location = New System.Drawing.Point(717, 74)
        Me.TextBox_LH.Name = "TextBox_LH"
        Me.TextBox_LH.Size = New System.Drawing.Size(50, 29)
        Me.TextBox_LH.TabIndex = 808
        Me.TextBox_LH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(424, 34)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(287, 26)
        Me.Label30.TabIndex = 807
        Me.Label30.Text = "小区名称"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(378, 34)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 26)
        Me.Label29.TabIndex = 806
        Me.Label29.Text = "秒"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(307, 34)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 26)
        Me.Label25.TabIndex = 805
        Me.Label25.Text = "分"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(236, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 26)
        Me.Label11.TabIndex = 804
        Me.Label11.Text = "时"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(168, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 26)
        Me.Label10.TabIndex = 803
        Me.Label10.Text = "日"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(97, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 26)
        Me.Label8.TabIndex = 802
        Me.Label8.Text = "月"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_XQMC
        '
        Me.ComboBox_XQMC.FormattingEnabled = True
        Me.ComboBox_XQMC.Location = New System.Drawing.Point(424, 74)
        Me.ComboBox_XQMC.Name = "ComboBox_XQMC"
        Me.ComboBox_XQMC.Size = New System.Drawing.Size(287, 27)
        Me.ComboBox_XQMC.TabIndex = 801
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(353, 77)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 19)
        Me.Label27.TabIndex = 14
        Me.Label27.Text = ":"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(282, 77)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 19)
        Me.Label26.TabIndex = 13
        Me.Label26.Text = ":"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(143, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 19)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "-"
        '
        'TextBox_Second
        '
        Me.TextBox_Second.Location = New System.Drawing.Point(378, 74)
        Me.TextBox_Second.Name = "TextBox_Second"
        Me.TextBox_Second.Size = New System.Drawing.Size(40, 29)
        Me.TextBox_Second.TabIndex = 11
        Me.TextBox_Second.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Minute
        '
        Me.TextBox_Minute.Location = New System.Drawing.Point(307, 74)
        Me.TextBox_Minute.Name = "TextBox_Minute"
        Me.TextBox_Minute.Size = New System.Drawing.Size(40, 29)
        Me.TextBox_Minute.TabIndex = 9
        Me.TextBox_Minute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Hour
        '
        Me.TextBox_Hour.Location = New System.Drawing.Point(236, 74)
        Me.TextBox_Hour.Name = "TextBox_Hour"
        Me.TextBox_Hour.Size = New System.Drawing.Size(40, 29)
        Me.TextBox_Hour.TabIndex = 7
        Me.TextBox_Hour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Day
        '
        Me.TextBox_Day.Location = New System.Drawing.Point(168, 74)
        Me.TextBox_Day.Name = "TextBox_Day"
        Me.TextBox_Day.Size = New System.Drawing.Size(40, 29)
        Me.TextBox_Day.TabIndex = 5
        Me.TextBox_Day.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_Month
        '
        Me.TextBox_Month.Location = New System.Drawing.Point(97, 74)
        Me.TextBox_Month.Name = "TextBox_Month"
        Me.TextBox_Month.Size = New System.Drawing.Size(40, 29)
        Me.TextBox_Month.TabIndex = 3
        Me.TextBox_Month.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 26)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "年"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_Year
        '
        Me.TextBox_Year.Location = New System.Drawing.Point(6, 74)
        Me.TextBox_Year.Name = "TextBox_Year"
        Me.TextBox_Year.Size = New System.Drawing.Size(60, 29)
        Me.TextBox_Year.TabIndex = 1
        Me.TextBox_Year.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(72, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 19)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "-"
        '
        'DataGridView_XS2
        '
        Me.DataGridView_XS2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_XS2.Location = New System.Drawing.Point(6, 602)
        Me.DataGridView_XS2.Name = "DataGridView_XS2"
        Me.DataGridView_XS2.RowTemplate.Height = 23
        Me.DataGridView_XS2.Size = New System.Drawing.Size(1540, 250)
        Me.DataGridView_XS2.TabIndex = 2
        Me.DataGridView_XS2.Visible = False
        '
        'ComboBox_XS
        '
        Me.ComboBox_XS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_XS.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_XS.FormattingEnabled = True
        Me.ComboBox_XS.Items.AddRange(New Object() {"销售——请选择", "销售——门店列表", "销售——录入客户信息", "销售——查询所有客户信息", "销售——查询重复客户信息", "销售——新建销售单", "销售——查询销售单"})
        Me.ComboBox_XS.Location = New System.Drawing.Point(560, 16)
        Me.ComboBox_XS.Name = "ComboBox_XS"
        Me.ComboBox_XS.Size = New System.Drawing.Size(420, 32)
        Me.ComboBox_XS.TabIndex = 1
        Me.ComboBox_XS.Visible = False
        '
        'DataGridView_XS1
        '
        Me.DataGridView_XS1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_XS1.Location = New System.Drawing.Point(6, 196)
        Me.DataGridView_XS1.Name = "DataGridView_XS1"
        Me.DataGridView_XS1.RowTemplate.Height = 23
        Me.DataGridView_XS1.Size = New System.Drawing.Size(1540, 400)
        Me.DataGridView_XS1.TabIndex = 0
        Me.DataGridView_XS1.Visible = False
        '
        'Button_XS_DelOne
        '
        Me.Button_XS_DelOne.BackColor = System.Drawing.Color.Red
        Me.Button_XS_DelOne.ForeColor = System.Drawing.Color.White
        Me.Button_XS_DelOne.Location = New System.Drawing.Point(1090, 7)
        Me.Button_XS_DelOne.Name = "Button_XS_DelOne"
        Me.Button_XS_DelOne.Size = New System.Drawing.Size(250, 47)
        Me.Button_XS_DelOne.TabIndex = 804
        Me.Button_XS_DelOne.Text = "删除当前记录"
        Me.Button_XS_DelOne.UseVisualStyleBackColor = False
        Me.Button_XS_DelOne.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox_KFBT)
        Me.TabPage3.Controls.Add(Me.GroupBox_KFBW)
        Me.TabPage3.Controls.Add(Me.DataGridView_KF1)
        Me.TabPage3.Controls.Add(Me.ComboBox_KF)
        Me.TabPage3.Controls.Add(Me.Button_KF_UP)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "库房"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox_KFBT
        '
        Me.GroupBox_KFBT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox_KFBT.Controls.Add(Me.ComboBox_kf_dh3)
        Me.GroupBox_KFBT.Controls.Add(Me.ComboBox_kf_dh2)
        Me.GroupBox_KFBT.Controls.Add(Me.Label46)
        Me.GroupBox_KFBT.Controls.Add(Me.ComboBox_kf_kflist)
        Me.GroupBox_KFBT.Controls.Add(Me.ComboBox_kf_dh1)
        Me.GroupBox_KFBT.Controls.Add(Me.Label50)
        Me.GroupBox_KFBT.Controls.Add(Me.Label47)
        Me.GroupBox_KFBT.Controls.Add(Me.ComboBox_kf_dfname)
        Me.GroupBox_KFBT.Location = New System.Drawing.Point(6, 60)
        Me.GroupBox_KFBT.Name = "GroupBox_KFBT"
        Me.GroupBox_KFBT.Size = New System.Drawing.Size(1537, 57)
        Me.GroupBox_KFBT.TabIndex = 843
        Me.GroupBox_KFBT.TabStop = False
        Me.GroupBox_KFBT.Visible = False
        '
        'ComboBox_kf_dh3
        '
        Me.ComboBox_kf_dh3.FormattingEnabled = True
        Me.ComboBox_kf_dh3.Location = New System.Drawing.Point(362, 22)
        Me.ComboBox_kf_dh3.Name = "ComboBox_kf_dh3"
        Me.ComboBox_kf_dh3.Size = New System.Drawing.Size(80, 27)
        Me.ComboBox_kf_dh3.TabIndex = 844
        '
        'ComboBox_kf_dh2
        '
        Me.ComboBox_kf_dh2.FormattingEnabled = True
        Me.ComboBox_kf_dh2.Location = New System.Drawing.Point(220, 22)
        Me.ComboBox_kf_dh2.Name = "ComboBox_kf_dh2"
        Me.ComboBox_kf_dh2.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_kf_dh2.TabIndex = 843
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(6, 25)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(66, 19)
        Me.Label46.TabIndex = 837
        Me.Label46.Text = "单号："
        '
        'ComboBox_kf_kflist
        '
        Me.ComboBox_kf_kflist.FormattingEnabled = True
        Me.ComboBox_kf_kflist.Location = New System.Drawing.Point(617, 22)
        Me.ComboBox_kf_kflist.Name = "ComboBox_kf_kflist"
        Me.ComboBox_kf_kflist.Size = New System.Drawing.Size(360, 27)
        Me.ComboBox_kf_kflist.TabIndex = 842
        '
        'ComboBox_kf_dh1
        '
        Me.ComboBox_kf_dh1.FormattingEnabled = True
        Me.ComboBox_kf_dh1.Location = New System.Drawing.Point(78, 22)
        Me.ComboBox_kf_dh1.Name = "ComboBox_kf_dh1"
        Me.ComboBox_kf_dh1.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_kf_dh1.TabIndex = 838
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(545, 25)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(66, 19)
        Me.Label50.TabIndex = 841
        Me.Label50.Text = "库房："
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(1099, 25)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(66, 19)
        Me.Label47.TabIndex = 839
        Me.Label47.Text = "对方："
        '
        'ComboBox_kf_dfname
        '
        Me.ComboBox_kf_dfname.FormattingEnabled = True
        Me.ComboBox_kf_dfname.Location = New System.Drawing.Point(1171, 22)
        Me.ComboBox_kf_dfname.Name = "ComboBox_kf_dfname"
        Me.ComboBox_kf_dfname.Size = New System.Drawing.Size(360, 27)
        Me.ComboBox_kf_dfname.TabIndex = 840
        '
        'GroupBox_KFBW
        '
        Me.GroupBox_KFBW.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox_KFBW.Controls.Add(Me.ComboBox_kf_dfjbr)
        Me.GroupBox_KFBW.Controls.Add(Me.Label56)
        Me.GroupBox_KFBW.Controls.Add(Me.Label85)
        Me.GroupBox_KFBW.Controls.Add(Me.Label86)
        Me.GroupBox_KFBW.Controls.Add(Me.ComboBox_kf_jbr)
        Me.GroupBox_KFBW.Controls.Add(Me.TextBox_kf_datetime)
        Me.GroupBox_KFBW.Location = New System.Drawing.Point(6, 889)
        Me.GroupBox_KFBW.Name = "GroupBox_KFBW"
        Me.GroupBox_KFBW.Size = New System.Drawing.Size(1537, 68)
        Me.GroupBox_KFBW.TabIndex = 836
        Me.GroupBox_KFBW.TabStop = False
        Me.GroupBox_KFBW.Visible = False
        '
        'ComboBox_kf_dfjbr
        '
        Me.ComboBox_kf_dfjbr.FormattingEnabled = True
        Me.ComboBox_kf_dfjbr.Location = New System.Drawing.Point(1371, 29)
        Me.ComboBox_kf_dfjbr.Name = "ComboBox_kf_dfjbr"
        Me.ComboBox_kf_dfjbr.Size = New System.Drawing.Size(160, 27)
        Me.ComboBox_kf_dfjbr.TabIndex = 827
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(1242, 32)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(123, 19)
        Me.Label56.TabIndex = 826
        Me.Label56.Text = "对方经办人："
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(312, 31)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(104, 19)
        Me.Label85.TabIndex = 825
        Me.Label85.Text = "日期时间："
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(6, 31)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(123, 19)
        Me.Label86.TabIndex = 824
        Me.Label86.Text = "库房经办人："
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_kf_jbr
        '
        Me.ComboBox_kf_jbr.FormattingEnabled = True
        Me.ComboBox_kf_jbr.Location = New System.Drawing.Point(135, 29)
        Me.ComboBox_kf_jbr.Name = "ComboBox_kf_jbr"
        Me.ComboBox_kf_jbr.Size = New System.Drawing.Size(160, 27)
        Me.ComboBox_kf_jbr.TabIndex = 822
        '
        'TextBox_kf_datetime
        '
        Me.TextBox_kf_datetime.Location = New System.Drawing.Point(422, 28)
        Me.TextBox_kf_datetime.Name = "TextBox_kf_datetime"
        Me.TextBox_kf_datetime.Size = New System.Drawing.Size(292, 29)
        Me.TextBox_kf_datetime.TabIndex = 808
        Me.TextBox_kf_datetime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataGridView_KF1
        '
        Me.DataGridView_KF1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_KF1.Location = New System.Drawing.Point(6, 123)
        Me.DataGridView_KF1.Name = "DataGridView_KF1"
        Me.DataGridView_KF1.RowTemplate.Height = 23
        Me.DataGridView_KF1.Size = New System.Drawing.Size(1537, 760)
        Me.DataGridView_KF1.TabIndex = 773
        Me.DataGridView_KF1.Visible = False
        '
        'ComboBox_KF
        '
        Me.ComboBox_KF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_KF.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_KF.FormattingEnabled = True
        Me.ComboBox_KF.Items.AddRange(New Object() {"库房——请选择", "库房——库房列表", "库房——录入编码表", "库房——浏览编码表", "库房——入库", "库房——出库", "库房——查询库存"})
        Me.ComboBox_KF.Location = New System.Drawing.Point(560, 16)
        Me.ComboBox_KF.Name = "ComboBox_KF"
        Me.ComboBox_KF.Size = New System.Drawing.Size(420, 32)
        Me.ComboBox_KF.TabIndex = 772
        Me.ComboBox_KF.Visible = False
        '
        'Button_KF_UP
        '
        Me.Button_KF_UP.BackColor = System.Drawing.Color.Lime
        Me.Button_KF_UP.Location = New System.Drawing.Point(1343, 7)
        Me.Button_KF_UP.Name = "Button_KF_UP"
        Me.Button_KF_UP.Size = New System.Drawing.Size(200, 47)
        Me.Button_KF_UP.TabIndex = 821
        Me.Button_KF_UP.Text = "录入完毕，上传"
        Me.Button_KF_UP.UseVisualStyleBackColor = False
        Me.Button_KF_UP.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button_CG_UP)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.DataGridView1)
        Me.TabPage4.Controls.Add(Me.ComboBox_CG)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "采购"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button_CG_UP
        '
        Me.Button_CG_UP.BackColor = System.Drawing.Color.Lime
        Me.Button_CG_UP.Location = New System.Drawing.Point(1343, 7)
        Me.Button_CG_UP.Name = "Button_CG_UP"
        Me.Button_CG_UP.Size = New System.Drawing.Size(200, 47)
        Me.Button_CG_UP.TabIndex = 850
        Me.Button_CG_UP.Text = "录入完毕，上传"
        Me.Button_CG_UP.UseVisualStyleBackColor = False
        Me.Button_CG_UP.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label93)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Controls.Add(Me.Label94)
        Me.GroupBox2.Controls.Add(Me.Label95)
        Me.GroupBox2.Controls.Add(Me.Label96)
        Me.GroupBox2.Controls.Add(Me.Label97)
        Me.GroupBox2.Controls.Add(Me.Label98)
        Me.GroupBox2.Controls.Add(Me.Label99)
        Me.GroupBox2.Controls.Add(Me.Label100)
        Me.GroupBox2.Controls.Add(Me.Label101)
        Me.GroupBox2.Controls.Add(Me.Label102)
        Me.GroupBox2.Controls.Add(Me.Label103)
        Me.GroupBox2.Controls.Add(Me.Label104)
        Me.GroupBox2.Controls.Add(Me.Label105)
        Me.GroupBox2.Controls.Add(Me.Label106)
        Me.GroupBox2.Controls.Add(Me.Label107)
        Me.GroupBox2.Controls.Add(Me.Label108)
        Me.GroupBox2.Controls.Add(Me.Label109)
        Me.GroupBox2.Controls.Add(Me.Label110)
        Me.GroupBox2.Controls.Add(Me.Label111)
        Me.GroupBox2.Controls.Add(Me.Label112)
        Me.GroupBox2.Controls.Add(Me.Label113)
        Me.GroupBox2.Controls.Add(Me.Label114)
        Me.GroupBox2.Controls.Add(Me.ComboBox12)
        Me.GroupBox2.Controls.Add(Me.Label115)
        Me.GroupBox2.Controls.Add(Me.ComboBox13)
        Me.GroupBox2.Controls.Add(Me.Label116)
        Me.GroupBox2.Controls.Add(Me.ComboBox14)
        Me.GroupBox2.Controls.Add(Me.Label117)
        Me.GroupBox2.Controls.Add(Me.ComboBox15)
        Me.GroupBox2.Controls.Add(Me.ComboBox16)
        Me.GroupBox2.Controls.Add(Me.Label118)
        Me.GroupBox2.Controls.Add(Me.ComboBox17)
        Me.GroupBox2.Controls.Add(Me.ComboBox18)
        Me.GroupBox2.Controls.Add(Me.Label119)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1537, 130)
        Me.GroupBox2.TabIndex = 849
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(1444, 100)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(76, 19)
        Me.Label93.TabIndex = 875
        Me.Label93.Text = "2批日期"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(1451, 17)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(80, 27)
        Me.ComboBox1.TabIndex = 874
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(1309, 17)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox2.TabIndex = 873
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(1167, 17)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox4.TabIndex = 872
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(1019, 25)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(142, 19)
        Me.Label94.TabIndex = 871
        Me.Label94.Text = "关联销售单号："
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(1362, 100)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(76, 19)
        Me.Label95.TabIndex = 870
        Me.Label95.Text = "1批数量"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(1280, 100)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(76, 19)
        Me.Label96.TabIndex = 869
        Me.Label96.Text = "1批日期"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Location = New System.Drawing.Point(1189, 100)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(85, 19)
        Me.Label97.TabIndex = 868
        Me.Label97.Text = "关联序号"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Location = New System.Drawing.Point(1136, 100)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(47, 19)
        Me.Label98.TabIndex = 867
        Me.Label98.Text = "备注"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(1045, 100)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(85, 19)
        Me.Label99.TabIndex = 866
        Me.Label99.Text = "任务数量"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Location = New System.Drawing.Point(954, 100)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(85, 19)
        Me.Label100.TabIndex = 865
        Me.Label100.Text = "差额数量"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(863, 100)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(85, 19)
        Me.Label101.TabIndex = 864
        Me.Label101.Text = "库存数量"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label102.Location = New System.Drawing.Point(772, 100)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(85, 19)
        Me.Label102.TabIndex = 863
        Me.Label102.Text = "订单数量"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Location = New System.Drawing.Point(699, 100)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(67, 19)
        Me.Label103.TabIndex = 862
        Me.Label103.Text = "编码11"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Location = New System.Drawing.Point(626, 100)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(67, 19)
        Me.Label104.TabIndex = 861
        Me.Label104.Text = "编码10"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Location = New System.Drawing.Point(563, 100)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(57, 19)
        Me.Label105.TabIndex = 860
        Me.Label105.Text = "编码9"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.Location = New System.Drawing.Point(500, 100)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(57, 19)
        Me.Label106.TabIndex = 859
        Me.Label106.Text = "编码8"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(437, 100)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(57, 19)
        Me.Label107.TabIndex = 858
        Me.Label107.Text = "编码7"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(374, 100)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(57, 19)
        Me.Label108.TabIndex = 857
        Me.Label108.Text = "编码6"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label109.Location = New System.Drawing.Point(311, 100)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(57, 19)
        Me.Label109.TabIndex = 856
        Me.Label109.Text = "编码5"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label110.Location = New System.Drawing.Point(248, 100)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(57, 19)
        Me.Label110.TabIndex = 855
        Me.Label110.Text = "编码4"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label111.Location = New System.Drawing.Point(185, 100)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(57, 19)
        Me.Label111.TabIndex = 854
        Me.Label111.Text = "编码3"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label112.Location = New System.Drawing.Point(122, 100)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(57, 19)
        Me.Label112.TabIndex = 853
        Me.Label112.Text = "编码2"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label113.Location = New System.Drawing.Point(59, 100)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(57, 19)
        Me.Label113.TabIndex = 852
        Me.Label113.Text = "编码1"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label114.Location = New System.Drawing.Point(6, 100)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(47, 19)
        Me.Label114.TabIndex = 851
        Me.Label114.Text = "序号"
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Location = New System.Drawing.Point(1343, 56)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox12.TabIndex = 850
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label115.Location = New System.Drawing.Point(1233, 60)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(104, 19)
        Me.Label115.TabIndex = 849
        Me.Label115.Text = "日期时间："
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Location = New System.Drawing.Point(1091, 56)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox13.TabIndex = 848
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label116.Location = New System.Drawing.Point(1019, 59)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(66, 19)
        Me.Label116.TabIndex = 847
        Me.Label116.Text = "审核："
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Location = New System.Drawing.Point(330, 59)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox14.TabIndex = 846
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label117.Location = New System.Drawing.Point(220, 63)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(104, 19)
        Me.Label117.TabIndex = 845
        Me.Label117.Text = "日期时间："
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Location = New System.Drawing.Point(438, 22)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(80, 27)
        Me.ComboBox15.TabIndex = 844
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Location = New System.Drawing.Point(296, 22)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox16.TabIndex = 843
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label118.Location = New System.Drawing.Point(6, 25)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(104, 19)
        Me.Label118.TabIndex = 837
        Me.Label118.Text = "申购单号："
        '
        'ComboBox17
        '
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Location = New System.Drawing.Point(78, 59)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox17.TabIndex = 842
        '
        'ComboBox18
        '
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Location = New System.Drawing.Point(154, 22)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox18.TabIndex = 838
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label119.Location = New System.Drawing.Point(6, 62)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(66, 19)
        Me.Label119.TabIndex = 841
        Me.Label119.Text = "制单："
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(6, 196)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(1537, 254)
        Me.DataGridView1.TabIndex = 848
        Me.DataGridView1.Visible = False
        '
        'ComboBox_CG
        '
        Me.ComboBox_CG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CG.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_CG.FormattingEnabled = True
        Me.ComboBox_CG.Items.AddRange(New Object() {"采购——请选择", "采购——供货方列表", "采购——新建申购单", "采购——查询申购单", "采购——申购单转入库", "采购——修改编码表单价"})
        Me.ComboBox_CG.Location = New System.Drawing.Point(560, 16)
        Me.ComboBox_CG.Name = "ComboBox_CG"
        Me.ComboBox_CG.Size = New System.Drawing.Size(420, 32)
        Me.ComboBox_CG.TabIndex = 773
        Me.ComboBox_CG.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Button_SC_UP)
        Me.TabPage5.Controls.Add(Me.DataGridView_SC2)
        Me.TabPage5.Controls.Add(Me.GroupBox_SCBT)
        Me.TabPage5.Controls.Add(Me.DataGridView_SC1)
        Me.TabPage5.Controls.Add(Me.ComboBox_SC)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "生产"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Button_SC_UP
        '
        Me.Button_SC_UP.BackColor = System.Drawing.Color.Lime
        Me.Button_SC_UP.Location = New System.Drawing.Point(1343, 7)
        Me.Button_SC_UP.Name = "Button_SC_UP"
        Me.Button_SC_UP.Size = New System.Drawing.Size(200, 47)
        Me.Button_SC_UP.TabIndex = 847
        Me.Button_SC_UP.Text = "录入完毕，上传"
        Me.Button_SC_UP.UseVisualStyleBackColor = False
        Me.Button_SC_UP.Visible = False
        '
        'DataGridView_SC2
        '
        Me.DataGridView_SC2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_SC2.Location = New System.Drawing.Point(6, 456)
        Me.DataGridView_SC2.Name = "DataGridView_SC2"
        Me.DataGridView_SC2.RowTemplate.Height = 23
        Me.DataGridView_SC2.Size = New System.Drawing.Size(1537, 501)
        Me.DataGridView_SC2.TabIndex = 846
        Me.DataGridView_SC2.Visible = False
        '
        'GroupBox_SCBT
        '
        Me.GroupBox_SCBT.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox_SCBT.Controls.Add(Me.Label92)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox5)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox10)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox11)
        Me.GroupBox_SCBT.Controls.Add(Me.Label59)
        Me.GroupBox_SCBT.Controls.Add(Me.Label91)
        Me.GroupBox_SCBT.Controls.Add(Me.Label90)
        Me.GroupBox_SCBT.Controls.Add(Me.Label89)
        Me.GroupBox_SCBT.Controls.Add(Me.Label88)
        Me.GroupBox_SCBT.Controls.Add(Me.Label78)
        Me.GroupBox_SCBT.Controls.Add(Me.Label77)
        Me.GroupBox_SCBT.Controls.Add(Me.Label76)
        Me.GroupBox_SCBT.Controls.Add(Me.Label75)
        Me.GroupBox_SCBT.Controls.Add(Me.Label74)
        Me.GroupBox_SCBT.Controls.Add(Me.Label73)
        Me.GroupBox_SCBT.Controls.Add(Me.Label72)
        Me.GroupBox_SCBT.Controls.Add(Me.Label71)
        Me.GroupBox_SCBT.Controls.Add(Me.Label70)
        Me.GroupBox_SCBT.Controls.Add(Me.Label69)
        Me.GroupBox_SCBT.Controls.Add(Me.Label68)
        Me.GroupBox_SCBT.Controls.Add(Me.Label67)
        Me.GroupBox_SCBT.Controls.Add(Me.Label66)
        Me.GroupBox_SCBT.Controls.Add(Me.Label65)
        Me.GroupBox_SCBT.Controls.Add(Me.Label64)
        Me.GroupBox_SCBT.Controls.Add(Me.Label63)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox8)
        Me.GroupBox_SCBT.Controls.Add(Me.Label61)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox9)
        Me.GroupBox_SCBT.Controls.Add(Me.Label62)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox6)
        Me.GroupBox_SCBT.Controls.Add(Me.Label60)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox_SCDH3)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox_SCDH2)
        Me.GroupBox_SCBT.Controls.Add(Me.Label57)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox3)
        Me.GroupBox_SCBT.Controls.Add(Me.ComboBox_SCDH1)
        Me.GroupBox_SCBT.Controls.Add(Me.Label58)
        Me.GroupBox_SCBT.Location = New System.Drawing.Point(6, 60)
        Me.GroupBox_SCBT.Name = "GroupBox_SCBT"
        Me.GroupBox_SCBT.Size = New System.Drawing.Size(1537, 130)
        Me.GroupBox_SCBT.TabIndex = 845
        Me.GroupBox_SCBT.TabStop = False
        Me.GroupBox_SCBT.Visible = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Location = New System.Drawing.Point(1444, 100)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(76, 19)
        Me.Label92.TabIndex = 875
        Me.Label92.Text = "2批日期"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(1451, 17)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(80, 27)
        Me.ComboBox5.TabIndex = 874
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Location = New System.Drawing.Point(1309, 17)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox10.TabIndex = 873
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Location = New System.Drawing.Point(1167, 17)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox11.TabIndex = 872
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(1019, 25)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(142, 19)
        Me.Label59.TabIndex = 871
        Me.Label59.Text = "关联销售单号："
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(1362, 100)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(76, 19)
        Me.Label91.TabIndex = 870
        Me.Label91.Text = "1批数量"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label90.Location = New System.Drawing.Point(1280, 100)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(76, 19)
        Me.Label90.TabIndex = 869
        Me.Label90.Text = "1批日期"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Location = New System.Drawing.Point(1189, 100)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(85, 19)
        Me.Label89.TabIndex = 868
        Me.Label89.Text = "关联序号"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label88.Location = New System.Drawing.Point(1136, 100)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(47, 19)
        Me.Label88.TabIndex = 867
        Me.Label88.Text = "备注"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(1045, 100)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(85, 19)
        Me.Label78.TabIndex = 866
        Me.Label78.Text = "任务数量"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(954, 100)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(85, 19)
        Me.Label77.TabIndex = 865
        Me.Label77.Text = "差额数量"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(863, 100)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(85, 19)
        Me.Label76.TabIndex = 864
        Me.Label76.Text = "库存数量"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(772, 100)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(85, 19)
        Me.Label75.TabIndex = 863
        Me.Label75.Text = "订单数量"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(699, 100)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(67, 19)
        Me.Label74.TabIndex = 862
        Me.Label74.Text = "编码11"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(626, 100)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(67, 19)
        Me.Label73.TabIndex = 861
        Me.Label73.Text = "编码10"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(563, 100)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(57, 19)
        Me.Label72.TabIndex = 860
        Me.Label72.Text = "编码9"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(500, 100)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(57, 19)
        Me.Label71.TabIndex = 859
        Me.Label71.Text = "编码8"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(437, 100)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(57, 19)
        Me.Label70.TabIndex = 858
        Me.Label70.Text = "编码7"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(374, 100)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(57, 19)
        Me.Label69.TabIndex = 857
        Me.Label69.Text = "编码6"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(311, 100)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(57, 19)
        Me.Label68.TabIndex = 856
        Me.Label68.Text = "编码5"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(248, 100)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(57, 19)
        Me.Label67.TabIndex = 855
        Me.Label67.Text = "编码4"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(185, 100)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(57, 19)
        Me.Label66.TabIndex = 854
        Me.Label66.Text = "编码3"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(122, 100)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(57, 19)
        Me.Label65.TabIndex = 853
        Me.Label65.Text = "编码2"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(59, 100)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(57, 19)
        Me.Label64.TabIndex = 852
        Me.Label64.Text = "编码1"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(6, 100)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(47, 19)
        Me.Label63.TabIndex = 851
        Me.Label63.Text = "序号"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(1343, 56)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox8.TabIndex = 850
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(1233, 60)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(104, 19)
        Me.Label61.TabIndex = 849
        Me.Label61.Text = "日期时间："
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(1091, 56)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox9.TabIndex = 848
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(1019, 59)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(66, 19)
        Me.Label62.TabIndex = 847
        Me.Label62.Text = "审核："
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(330, 59)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox6.TabIndex = 846
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(220, 63)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(104, 19)
        Me.Label60.TabIndex = 845
        Me.Label60.Text = "日期时间："
        '
        'ComboBox_SCDH3
        '
        Me.ComboBox_SCDH3.FormattingEnabled = True
        Me.ComboBox_SCDH3.Location = New System.Drawing.Point(438, 22)
        Me.ComboBox_SCDH3.Name = "ComboBox_SCDH3"
        Me.ComboBox_SCDH3.Size = New System.Drawing.Size(80, 27)
        Me.ComboBox_SCDH3.TabIndex = 844
        '
        'ComboBox_SCDH2
        '
        Me.ComboBox_SCDH2.FormattingEnabled = True
        Me.ComboBox_SCDH2.Location = New System.Drawing.Point(296, 22)
        Me.ComboBox_SCDH2.Name = "ComboBox_SCDH2"
        Me.ComboBox_SCDH2.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_SCDH2.TabIndex = 843
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(6, 25)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(142, 19)
        Me.Label57.TabIndex = 837
        Me.Label57.Text = "生产任务单号："
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(78, 59)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox3.TabIndex = 842
        '
        'ComboBox_SCDH1
        '
        Me.ComboBox_SCDH1.FormattingEnabled = True
        Me.ComboBox_SCDH1.Location = New System.Drawing.Point(154, 22)
        Me.ComboBox_SCDH1.Name = "ComboBox_SCDH1"
        Me.ComboBox_SCDH1.Size = New System.Drawing.Size(136, 27)
        Me.ComboBox_SCDH1.TabIndex = 838
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(6, 62)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(66, 19)
        Me.Label58.TabIndex = 841
        Me.Label58.Text = "制单："
        '
        'DataGridView_SC1
        '
        Me.DataGridView_SC1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_SC1.Location = New System.Drawing.Point(6, 196)
        Me.DataGridView_SC1.Name = "DataGridView_SC1"
        Me.DataGridView_SC1.RowTemplate.Height = 23
        Me.DataGridView_SC1.Size = New System.Drawing.Size(1537, 254)
        Me.DataGridView_SC1.TabIndex = 844
        Me.DataGridView_SC1.Visible = False
        '
        'ComboBox_SC
        '
        Me.ComboBox_SC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_SC.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_SC.FormattingEnabled = True
        Me.ComboBox_SC.Items.AddRange(New Object() {"生产——请选择", "生产——生产部门列表", "生产——新建生产任务单", "生产——查询生产任务单", "生产——审核生产任务单", "生产——新建生产派工单", "生产——查询生产派工单"})
        Me.ComboBox_SC.Location = New System.Drawing.Point(560, 16)
        Me.ComboBox_SC.Name = "ComboBox_SC"
        Me.ComboBox_SC.Size = New System.Drawing.Size(420, 32)
        Me.ComboBox_SC.TabIndex = 773
        Me.ComboBox_SC.Visible = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ComboBox_JS)
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "技术"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ComboBox_JS
        '
        Me.ComboBox_JS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_JS.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_JS.FormattingEnabled = True
        Me.ComboBox_JS.Items.AddRange(New Object() {"技术——请选择", "技术——技术部门列表", "技术——上传图纸", "技术——作废图纸", "技术——删除图纸", "技术——浏览图纸"})
        Me.ComboBox_JS.Location = New System.Drawing.Point(560, 16)
        Me.ComboBox_JS.Name = "ComboBox_JS"
        Me.ComboBox_JS.Size = New System.Drawing.Size(420, 32)
        Me.ComboBox_JS.TabIndex = 773
        Me.ComboBox_JS.Visible = False
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.ComboBox_CW)
        Me.TabPage7.Location = New System.Drawing.Point(4, 29)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "财务"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'ComboBox_CW
        '
        Me.ComboBox_CW.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_CW.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_CW.FormattingEnabled = True
        Me.ComboBox_CW.Items.AddRange(New Object() {"财务——请选择", "财务——财务部门列表"})
        Me.ComboBox_CW.Location = New System.Drawing.Point(560, 16)
        Me.ComboBox_CW.Name = "ComboBox_CW"
        Me.ComboBox_CW.Size = New System.Drawing.Size(420, 32)
        Me.ComboBox_CW.TabIndex = 773
        Me.ComboBox_CW.Visible = False
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.ComboBox_SZ)
        Me.TabPage8.Controls.Add(Me.GroupBox_Drop)
        Me.TabPage8.Controls.Add(Me.DataGridView_User)
        Me.TabPage8.Controls.Add(Me.Button_QX)
        Me.TabPage8.Controls.Add(Me.GroupBox_User)
        Me.TabPage8.Controls.Add(Me.GroupBox_Server)
        Me.TabPage8.Location = New System.Drawing.Point(4, 29)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "设置"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'ComboBox_SZ
        '
        Me.ComboBox_SZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_SZ.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox_SZ.FormattingEnabled = True
        Me.ComboBox_SZ.Items.AddRange(New Object() {"设置——请选择", "设置——编辑用户参数表"})
        Me.ComboBox_SZ.Location = New System.Drawing.Point(560, 16)
        Me.ComboBox_SZ.Name = "ComboBox_SZ"
        Me.ComboBox_SZ.Size = New System.Drawing.Size(420, 32)
        Me.ComboBox_SZ.TabIndex = 816
        Me.ComboBox_SZ.Visible = False
        '
        'GroupBox_Drop
        '
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBusercs)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBsg)
        Me.GroupBox_Drop.Controls.Add(Me.Button_DropDB)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBck)
        Me.GroupBox_Drop.Controls.Add(Me.TextBox_DropTB)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBrk)
        Me.GroupBox_Drop.Controls.Add(Me.Button_DropTB)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBzkc)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBlist)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBkhxx)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBkhxxcc)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBbm)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBscpg)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBxsd)
        Me.GroupBox_Drop.Controls.Add(Me.Button_Create_TBscrw)
        Me.GroupBox_Drop.Location = New System.Drawing.Point(209, 429)
        Me.GroupBox_Drop.Name = "GroupBox_Drop"
        Me.GroupBox_Drop.Size = New System.Drawing.Size(1334, 204)
        Me.GroupBox_Drop.TabIndex = 815
        Me.GroupBox_Drop.TabStop = False
        Me.GroupBox_Drop.Visible = False
        '
        'Button_Create_TBusercs
        '
        Me.Button_Create_TBusercs.Location = New System.Drawing.Point(264, 16)
        Me.Button_Create_TBusercs.Name = "Button_Create_TBusercs"
        Me.Button_Create_TBusercs.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBusercs.TabIndex = 821
        Me.Button_Create_TBusercs.Text = "建用户参数表"
        Me.Button_Create_TBusercs.UseVisualStyleBackColor = True
        '
        'Button_Create_TBsg
        '
        Me.Button_Create_TBsg.Location = New System.Drawing.Point(968, 16)
        Me.Button_Create_TBsg.Name = "Button_Create_TBsg"
        Me.Button_Create_TBsg.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBsg.TabIndex = 820
        Me.Button_Create_TBsg.Text = "建申购表"
        Me.Button_Create_TBsg.UseVisualStyleBackColor = True
        '
        'Button_DropDB
        '
        Me.Button_DropDB.BackColor = System.Drawing.Color.Red
        Me.Button_DropDB.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_DropDB.ForeColor = System.Drawing.Color.White
        Me.Button_DropDB.Location = New System.Drawing.Point(6, 16)
        Me.Button_DropDB.Name = "Button_DropDB"
        Me.Button_DropDB.Size = New System.Drawing.Size(160, 40)
        Me.Button_DropDB.TabIndex = 793
        Me.Button_DropDB.Text = "删库销户"
        Me.Button_DropDB.UseVisualStyleBackColor = False
        '
        'Button_Create_TBck
        '
        Me.Button_Create_TBck.Location = New System.Drawing.Point(802, 154)
        Me.Button_Create_TBck.Name = "Button_Create_TBck"
        Me.Button_Create_TBck.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBck.TabIndex = 819
        Me.Button_Create_TBck.Text = "建出库表"
        Me.Button_Create_TBck.UseVisualStyleBackColor = True
        '
        'TextBox_DropTB
        '
        Me.TextBox_DropTB.Location = New System.Drawing.Point(172, 116)
        Me.TextBox_DropTB.Name = "TextBox_DropTB"
        Me.TextBox_DropTB.Size = New System.Drawing.Size(200, 29)
        Me.TextBox_DropTB.TabIndex = 814
        '
        'Button_Create_TBrk
        '
        Me.Button_Create_TBrk.Location = New System.Drawing.Point(802, 108)
        Me.Button_Create_TBrk.Name = "Button_Create_TBrk"
        Me.Button_Create_TBrk.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBrk.TabIndex = 818
        Me.Button_Create_TBrk.Text = "建入库表"
        Me.Button_Create_TBrk.UseVisualStyleBackColor = True
        '
        'Button_DropTB
        '
        Me.Button_DropTB.BackColor = System.Drawing.Color.Red
        Me.Button_DropTB.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_DropTB.ForeColor = System.Drawing.Color.White
        Me.Button_DropTB.Location = New System.Drawing.Point(6, 108)
        Me.Button_DropTB.Name = "Button_DropTB"
        Me.Button_DropTB.Size = New System.Drawing.Size(160, 40)
        Me.Button_DropTB.TabIndex = 801
        Me.Button_DropTB.Text = "删除表→→"
        Me.Button_DropTB.UseVisualStyleBackColor = False
        '
        'Button_Create_TBzkc
        '
        Me.Button_Create_TBzkc.Location = New System.Drawing.Point(802, 62)
        Me.Button_Create_TBzkc.Name = "Button_Create_TBzkc"
        Me.Button_Create_TBzkc.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBzkc.TabIndex = 817
        Me.Button_Create_TBzkc.Text = "建总库存表"
        Me.Button_Create_TBzkc.UseVisualStyleBackColor = True
        '
        'Button_Create_TBlist
        '
        Me.Button_Create_TBlist.Location = New System.Drawing.Point(430, 16)
        Me.Button_Create_TBlist.Name = "Button_Create_TBlist"
        Me.Button_Create_TBlist.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBlist.TabIndex = 816
        Me.Button_Create_TBlist.Text = "建通用列表"
        Me.Button_Create_TBlist.UseVisualStyleBackColor = True
        '
        'Button_Create_TBkhxx
        '
        Me.Button_Create_TBkhxx.Location = New System.Drawing.Point(596, 16)
        Me.Button_Create_TBkhxx.Name = "Button_Create_TBkhxx"
        Me.Button_Create_TBkhxx.Size = New System.Drawing.Size(200, 40)
        Me.Button_Create_TBkhxx.TabIndex = 794
        Me.Button_Create_TBkhxx.Text = "建客户信息表"
        Me.Button_Create_TBkhxx.UseVisualStyleBackColor = True
        '
        'Button_Create_TBkhxxcc
        '
        Me.Button_Create_TBkhxxcc.Location = New System.Drawing.Point(596, 62)
        Me.Button_Create_TBkhxxcc.Name = "Button_Create_TBkhxxcc"
        Me.Button_Create_TBkhxxcc.Size = New System.Drawing.Size(200, 40)
        Me.Button_Create_TBkhxxcc.TabIndex = 800
        Me.Button_Create_TBkhxxcc.Text = "建客户信息查重表"
        Me.Button_Create_TBkhxxcc.UseVisualStyleBackColor = True
        '
        'Button_Create_TBbm
        '
        Me.Button_Create_TBbm.Location = New System.Drawing.Point(802, 16)
        Me.Button_Create_TBbm.Name = "Button_Create_TBbm"
        Me.Button_Create_TBbm.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBbm.TabIndex = 795
        Me.Button_Create_TBbm.Text = "建编码表"
        Me.Button_Create_TBbm.UseVisualStyleBackColor = True
        '
        'Button_Create_TBscpg
        '
        Me.Button_Create_TBscpg.Location = New System.Drawing.Point(1134, 62)
        Me.Button_Create_TBscpg.Name = "Button_Create_TBscpg"
        Me.Button_Create_TBscpg.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBscpg.TabIndex = 798
        Me.Button_Create_TBscpg.Text = "建生产派工表"
        Me.Button_Create_TBscpg.UseVisualStyleBackColor = True
        '
        'Button_Create_TBxsd
        '
        Me.Button_Create_TBxsd.Location = New System.Drawing.Point(596, 108)
        Me.Button_Create_TBxsd.Name = "Button_Create_TBxsd"
        Me.Button_Create_TBxsd.Size = New System.Drawing.Size(200, 40)
        Me.Button_Create_TBxsd.TabIndex = 796
        Me.Button_Create_TBxsd.Text = "建销售单表"
        Me.Button_Create_TBxsd.UseVisualStyleBackColor = True
        '
        'Button_Create_TBscrw
        '
        Me.Button_Create_TBscrw.Location = New System.Drawing.Point(1134, 16)
        Me.Button_Create_TBscrw.Name = "Button_Create_TBscrw"
        Me.Button_Create_TBscrw.Size = New System.Drawing.Size(160, 40)
        Me.Button_Create_TBscrw.TabIndex = 797
        Me.Button_Create_TBscrw.Text = "建生产任务表"
        Me.Button_Create_TBscrw.UseVisualStyleBackColor = True
        '
        'DataGridView_User
        '
        Me.DataGridView_User.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_User.Location = New System.Drawing.Point(3, 639)
        Me.DataGridView_User.Name = "DataGridView_User"
        Me.DataGridView_User.RowTemplate.Height = 23
        Me.DataGridView_User.Size = New System.Drawing.Size(1556, 318)
        Me.DataGridView_User.TabIndex = 769
        '
        'Button_QX
        '
        Me.Button_QX.BackColor = System.Drawing.Color.Lime
        Me.Button_QX.Location = New System.Drawing.Point(3, 445)
        Me.Button_QX.Name = "Button_QX"
        Me.Button_QX.Size = New System.Drawing.Size(200, 50)
        Me.Button_QX.TabIndex = 770
        Me.Button_QX.Text = "查看用户权限表"
        Me.Button_QX.UseVisualStyleBackColor = False
        '
        'GroupBox_User
        '
        Me.GroupBox_User.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_User.Controls.Add(Me.Label15)
        Me.GroupBox_User.Controls.Add(Me.ComboBox_User2)
        Me.GroupBox_User.Controls.Add(Me.Label_YZMOK2)
        Me.GroupBox_User.Controls.Add(Me.Label_DROP_USER)
        Me.GroupBox_User.Controls.Add(Me.Button_GetYZM2)
        Me.GroupBox_User.Controls.Add(Me.Label_MUP)
        Me.GroupBox_User.Controls.Add(Me.Label_CREATE_USER)
        Me.GroupBox_User.Controls.Add(Me.Label_ResetPW)
        Me.GroupBox_User.Controls.Add(Me.Label24)
        Me.GroupBox_User.Controls.Add(Me.Label23)
        Me.GroupBox_User.Controls.Add(Me.TextBox_PW2)
        Me.GroupBox_User.Controls.Add(Me.TextBox_FullName)
        Me.GroupBox_User.Controls.Add(Me.Button_OK)
        Me.GroupBox_User.Controls.Add(Me.TextBox_MailToAdd)
        Me.GroupBox_User.Controls.Add(Me.TextBox_YZM2)
        Me.GroupBox_User.Controls.Add(Me.Label_YZM2)
        Me.GroupBox_User.Controls.Add(Me.Label19)
        Me.GroupBox_User.Controls.Add(Me.Label17)
        Me.GroupBox_User.Controls.Add(Me.Label18)
        Me.GroupBox_User.Controls.Add(Me.TextBox_PW1)
        Me.GroupBox_User.Controls.Add(Me.TextBox_PW0)
        Me.GroupBox_User.Controls.Add(Me.Label16)
        Me.GroupBox_User.Controls.Add(Me.Label_OK)
        Me.GroupBox_User.Enabled = False
        Me.GroupBox_User.Location = New System.Drawing.Point(709, 54)
        Me.GroupBox_User.Name = "GroupBox_User"
        Me.GroupBox_User.Size = New System.Drawing.Size(840, 368)
        Me.GroupBox_User.TabIndex = 768
        Me.GroupBox_User.TabStop = False
        Me.GroupBox_User.Text = "用户管理"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(403, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(431, 209)
        Me.Label15.TabIndex = 813
        Me.Label15.Text = "用户名由小写字母、数字、下划线（_）组成，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "以字母开头，以字母或数字结尾，最多32个字符" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "密码必须包含三种及以上类型：大写字母、小写" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "字母、数字、特殊符号。长度为8～32位。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "特殊字符包括! @ # $ % ^ & * () _ + - =" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "收件箱建议使用国内三大通讯商的手机号邮箱，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "并开通24小时邮件到达短信通知"
        '
        'ComboBox_User2
        '
        Me.ComboBox_User2.FormattingEnabled = True
        Me.ComboBox_User2.Location = New System.Drawing.Point(109, 75)
        Me.ComboBox_User2.Name = "ComboBox_User2"
        Me.ComboBox_User2.Size = New System.Drawing.Size(280, 27)
        Me.ComboBox_User2.TabIndex = 800
        '
        'Label_YZMOK2
        '
        Me.Label_YZMOK2.AutoSize = True
        Me.Label_YZMOK2.Font = New System.Drawing.Font("宋体", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_YZMOK2.ForeColor = System.Drawing.Color.Green
        Me.Label_YZMOK2.Location = New System.Drawing.Point(211, 289)
        Me.Label_YZMOK2.Name = "Label_YZMOK2"
        Me.Label_YZMOK2.Size = New System.Drawing.Size(32, 21)
        Me.Label_YZMOK2.TabIndex = 811
        Me.Label_YZMOK2.Text = "√"
        Me.Label_YZMOK2.Visible = False
        '
        'Label_DROP_USER
        '
        Me.Label_DROP_USER.AutoSize = True
        Me.Label_DROP_USER.Font = New System.Drawing.Font("宋体", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_DROP_USER.ForeColor = System.Drawing.Color.Red
        Me.Label_DROP_USER.Location = New System.Drawing.Point(86, 43)
        Me.Label_DROP_USER.Name = "Label_DROP_USER"
        Me.Label_DROP_USER.Size = New System.Drawing.Size(49, 19)
        Me.Label_DROP_USER.TabIndex = 810
        Me.Label_DROP_USER.Text = "删除"
        '
        'Button_GetYZM2
        '
        Me.Button_GetYZM2.BackColor = System.Drawing.SystemColors.Control
        Me.Button_GetYZM2.Location = New System.Drawing.Point(249, 284)
        Me.Button_GetYZM2.Name = "Button_GetYZM2"
        Me.Button_GetYZM2.Size = New System.Drawing.Size(140, 32)
        Me.Button_GetYZM2.TabIndex = 800
        Me.Button_GetYZM2.Text = "获取验证码"
        Me.Button_GetYZM2.UseVisualStyleBackColor = False
        '
        'Label_MUP
        '
        Me.Label_MUP.AutoSize = True
        Me.Label_MUP.Font = New System.Drawing.Font("宋体", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_MUP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label_MUP.Location = New System.Drawing.Point(300, 43)
        Me.Label_MUP.Name = "Label_MUP"
        Me.Label_MUP.Size = New System.Drawing.Size(89, 19)
        Me.Label_MUP.TabIndex = 780
        Me.Label_MUP.Text = "修改信息"
        '
        'Label_CREATE_USER
        '
        Me.Label_CREATE_USER.AutoSize = True
        Me.Label_CREATE_USER.Font = New System.Drawing.Font("宋体", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_CREATE_USER.ForeColor = System.Drawing.Color.Red
        Me.Label_CREATE_USER.Location = New System.Drawing.Point(6, 43)
        Me.Label_CREATE_USER.Name = "Label_CREATE_USER"
        Me.Label_CREATE_USER.Size = New System.Drawing.Size(49, 19)
        Me.Label_CREATE_USER.TabIndex = 779
        Me.Label_CREATE_USER.Text = "注册"
        '
        'Label_ResetPW
        '
        Me.Label_ResetPW.AutoSize = True
        Me.Label_ResetPW.Font = New System.Drawing.Font("宋体", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_ResetPW.ForeColor = System.Drawing.Color.Red
        Me.Label_ResetPW.Location = New System.Drawing.Point(167, 43)
        Me.Label_ResetPW.Name = "Label_ResetPW"
        Me.Label_ResetPW.Size = New System.Drawing.Size(89, 19)
        Me.Label_ResetPW.TabIndex = 778
        Me.Label_ResetPW.Text = "重置密码"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 113)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 19)
        Me.Label24.TabIndex = 776
        Me.Label24.Text = "姓  名"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(6, 217)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 19)
        Me.Label23.TabIndex = 775
        Me.Label23.Text = "新密码"
        '
        'TextBox_PW2
        '
        Me.TextBox_PW2.Location = New System.Drawing.Point(109, 214)
        Me.TextBox_PW2.Name = "TextBox_PW2"
        Me.TextBox_PW2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PW2.Size = New System.Drawing.Size(280, 29)
        Me.TextBox_PW2.TabIndex = 774
        '
        'TextBox_FullName
        '
        Me.TextBox_FullName.Location = New System.Drawing.Point(109, 110)
        Me.TextBox_FullName.Name = "TextBox_FullName"
        Me.TextBox_FullName.Size = New System.Drawing.Size(280, 29)
        Me.TextBox_FullName.TabIndex = 773
        '
        'Button_OK
        '
        Me.Button_OK.BackColor = System.Drawing.Color.Transparent
        Me.Button_OK.Location = New System.Drawing.Point(10, 322)
        Me.Button_OK.Name = "Button_OK"
        Me.Button_OK.Size = New System.Drawing.Size(379, 40)
        Me.Button_OK.TabIndex = 768
        Me.Button_OK.Text = "确定"
        Me.Button_OK.UseVisualStyleBackColor = False
        Me.Button_OK.Visible = False
        '
        'TextBox_MailToAdd
        '
        Me.TextBox_MailToAdd.Location = New System.Drawing.Point(109, 249)
        Me.TextBox_MailToAdd.Name = "TextBox_MailToAdd"
        Me.TextBox_MailToAdd.Size = New System.Drawing.Size(280, 29)
        Me.TextBox_MailToAdd.TabIndex = 760
        '
        'TextBox_YZM2
        '
        Me.TextBox_YZM2.Location = New System.Drawing.Point(109, 284)
        Me.TextBox_YZM2.Name = "TextBox_YZM2"
        Me.TextBox_YZM2.Size = New System.Drawing.Size(96, 29)
        Me.TextBox_YZM2.TabIndex = 770
        '
        'Label_YZM2
        '
        Me.Label_YZM2.AutoSize = True
        Me.Label_YZM2.Location = New System.Drawing.Point(7, 287)
        Me.Label_YZM2.Name = "Label_YZM2"
        Me.Label_YZM2.Size = New System.Drawing.Size(66, 19)
        Me.Label_YZM2.TabIndex = 769
        Me.Label_YZM2.Text = "验证码"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 252)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 19)
        Me.Label19.TabIndex = 767
        Me.Label19.Text = "收件箱"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 19)
        Me.Label17.TabIndex = 763
        Me.Label17.Text = "用户名"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 182)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(66, 19)
        Me.Label18.TabIndex = 766
        Me.Label18.Text = "新密码"
        '
        'TextBox_PW1
        '
        Me.TextBox_PW1.Location = New System.Drawing.Point(109, 179)
        Me.TextBox_PW1.Name = "TextBox_PW1"
        Me.TextBox_PW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PW1.Size = New System.Drawing.Size(280, 29)
        Me.TextBox_PW1.TabIndex = 765
        '
        'TextBox_PW0
        '
        Me.TextBox_PW0.Location = New System.Drawing.Point(109, 144)
        Me.TextBox_PW0.Name = "TextBox_PW0"
        Me.TextBox_PW0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_PW0.Size = New System.Drawing.Size(280, 29)
        Me.TextBox_PW0.TabIndex = 762
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 148)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 19)
        Me.Label16.TabIndex = 764
        Me.Label16.Text = "旧密码"
        '
        'Label_OK
        '
        Me.Label_OK.AutoSize = True
        Me.Label_OK.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label_OK.ForeColor = System.Drawing.Color.Red
        Me.Label_OK.Location = New System.Drawing.Point(7, 15)
        Me.Label_OK.Name = "Label_OK"
        Me.Label_OK.Size = New System.Drawing.Size(49, 19)
        Me.Label_OK.TabIndex = 812
        Me.Label_OK.Text = "↓↓"
        '
        'GroupBox_Server
        '
        Me.GroupBox_Server.Controls.Add(Me.Label3)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_MYSQL)
        Me.GroupBox_Server.Controls.Add(Me.Label2)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_MailFormSmtp)
        Me.GroupBox_Server.Controls.Add(Me.Label14)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_MailFormPW)
        Me.GroupBox_Server.Controls.Add(Me.Label13)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_MailFormAdd)
        Me.GroupBox_Server.Controls.Add(Me.Label12)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_GSName)
        Me.GroupBox_Server.Controls.Add(Me.Label9)
        Me.GroupBox_Server.Controls.Add(Me.Button_Create)
        Me.GroupBox_Server.Controls.Add(Me.Label4)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_DBName)
        Me.GroupBox_Server.Controls.Add(Me.Label_Link)
        Me.GroupBox_Server.Controls.Add(Me.Label1)
        Me.GroupBox_Server.Controls.Add(Me.TextBox_Server)
        Me.GroupBox_Server.Location = New System.Drawing.Point(3, 54)
        Me.GroupBox_Server.Name = "GroupBox_Server"
        Me.GroupBox_Server.Size = New System.Drawing.Size(700, 368)
        Me.GroupBox_Server.TabIndex = 0
        Me.GroupBox_Server.TabStop = False
        Me.GroupBox_Server.Text = "服务器和数据库"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(16, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 19)
        Me.Label3.TabIndex = 792
        Me.Label3.Text = "未连接服务器"
        Me.Label3.Visible = False
        '
        'TextBox_MYSQL
        '
        Me.TextBox_MYSQL.Location = New System.Drawing.Point(173, 77)
        Me.TextBox_MYSQL.Name = "TextBox_MYSQL"
        Me.TextBox_MYSQL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_MYSQL.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_MYSQL.TabIndex = 791
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(6, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 19)
        Me.Label2.TabIndex = 790
        Me.Label2.Text = "*云服务器地址"
        '
        'TextBox_MailFormSmtp
        '
        Me.TextBox_MailFormSmtp.Location = New System.Drawing.Point(173, 193)
        Me.TextBox_MailFormSmtp.Name = "TextBox_MailFormSmtp"
        Me.TextBox_MailFormSmtp.Size = New System.Drawing.Size(363, 29)
        Me.TextBox_MailFormSmtp.TabIndex = 789
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 196)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(116, 19)
        Me.Label14.TabIndex = 788
        Me.Label14.Text = "*发件箱smtp"
        '
        'TextBox_MailFormPW
        '
        Me.TextBox_MailFormPW.Location = New System.Drawing.Point(173, 263)
        Me.TextBox_MailFormPW.Name = "TextBox_MailFormPW"
        Me.TextBox_MailFormPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_MailFormPW.Size = New System.Drawing.Size(363, 29)
        Me.TextBox_MailFormPW.TabIndex = 787
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 266)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 19)
        Me.Label13.TabIndex = 786
        Me.Label13.Text = "*发件箱密码"
        '
        'TextBox_MailFormAdd
        '
        Me.TextBox_MailFormAdd.Location = New System.Drawing.Point(173, 228)
        Me.TextBox_MailFormAdd.Name = "TextBox_MailFormAdd"
        Me.TextBox_MailFormAdd.Size = New System.Drawing.Size(363, 29)
        Me.TextBox_MailFormAdd.TabIndex = 785
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 231)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 19)
        Me.Label12.TabIndex = 784
        Me.Label12.Text = "*发件箱地址"
        '
        'TextBox_GSName
        '
        Me.TextBox_GSName.Location = New System.Drawing.Point(173, 158)
        Me.TextBox_GSName.Name = "TextBox_GSName"
        Me.TextBox_GSName.Size = New System.Drawing.Size(363, 29)
        Me.TextBox_GSName.TabIndex = 783
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 161)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 19)
        Me.Label9.TabIndex = 782
        Me.Label9.Text = "*公司名称"
        '
        'Button_Create
        '
        Me.Button_Create.Location = New System.Drawing.Point(173, 313)
        Me.Button_Create.Name = "Button_Create"
        Me.Button_Create.Size = New System.Drawing.Size(363, 49)
        Me.Button_Create.TabIndex = 777
        Me.Button_Create.Text = "以上内容填写完毕，确认开户"
        Me.Button_Create.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(6, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 19)
        Me.Label4.TabIndex = 776
        Me.Label4.Text = "*主数据库名称"
        '
        'TextBox_DBName
        '
        Me.TextBox_DBName.Location = New System.Drawing.Point(173, 123)
        Me.TextBox_DBName.Name = "TextBox_DBName"
        Me.TextBox_DBName.Size = New System.Drawing.Size(363, 29)
        Me.TextBox_DBName.TabIndex = 775
        '
        'Label_Link
        '
        Me.Label_Link.AutoSize = True
        Me.Label_Link.ForeColor = System.Drawing.Color.Red
        Me.Label_Link.Location = New System.Drawing.Point(16, 99)
        Me.Label_Link.Name = "Label_Link"
        Me.Label_Link.Size = New System.Drawing.Size(123, 19)
        Me.Label_Link.TabIndex = 774
        Me.Label_Link.Text = "未连接数据库"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(6, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 19)
        Me.Label1.TabIndex = 773
        Me.Label1.Text = "*云数据库地址"
        '
        'TextBox_Server
        '
        Me.TextBox_Server.Location = New System.Drawing.Point(173, 33)
        Me.TextBox_Server.Name = "TextBox_Server"
        Me.TextBox_Server.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox_Server.Size = New System.Drawing.Size(521, 29)
        Me.TextBox_Server.TabIndex = 772
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 29)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "交流"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.TextBox_Help)
        Me.TabPage10.Location = New System.Drawing.Point(4, 29)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(1552, 960)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "帮助"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TextBox_Help
        '
        Me.TextBox_Help.Location = New System.Drawing.Point(3, 3)
        Me.TextBox_Help.Multiline = True
        Me.TextBox_Help.Name = "TextBox_Help"
        Me.TextBox_Help.ReadOnly = True
        Me.TextBox_Help.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_Help.Size = New System.Drawing.Size(1546, 954)
        Me.TextBox_Help.TabIndex = 0
        Me.TextBox_Help.Text = resources.GetString("TextBox_Help.Text")
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 17)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(103, 23)
        Me.RadioButton2.TabIndex = 804
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "销售单号"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(183, 17)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(141, 23)
        Me.RadioButton3.TabIndex = 805
        Me.RadioButton3.Text = "生产任务单号"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'ComboBox_dh1
        '
        Me.ComboBox_dh1.FormattingEnabled = True
        Me.ComboBox_dh1.Location = New System.Drawing.Point(6, 55)
        Me.ComboBox_dh1.Name = "ComboBox_dh1"
        Me.ComboBox_dh1.Size = New System.Drawing.Size(112, 27)
        Me.ComboBox_dh1.TabIndex = 806
        '
        'ComboBox_dh2
        '
        Me.ComboBox_dh2.FormattingEnabled = True
        Me.ComboBox_dh2.Location = New System.Drawing.Point(124, 55)
        Me.ComboBox_dh2.Name = "ComboBox_dh2"
        Me.ComboBox_dh2.Size = New System.Drawing.Size(112, 27)
        Me.ComboBox_dh2.TabIndex = 807
        '
        'ComboBox_dh3
        '
        Me.ComboBox_dh3.FormattingEnabled = True
        Me.ComboBox_dh3.Location = New System.Drawing.Point(242, 55)
        Me.ComboBox_dh3.Name = "ComboBox_dh3"
        Me.ComboBox_dh3.Size = New System.Drawing.Size(82, 27)
        Me.ComboBox_dh3.TabIndex = 808
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.ComboBox_dh3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.ComboBox_dh2)
        Me.GroupBox1.Controls.Add(Me.ComboBox_dh1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 310)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 89)
        Me.GroupBox1.TabIndex = 826
        Me.GroupBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1920, 1017)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Button_Update)
        Me.Controls.Add(Me.GroupBox_Sign)
        Me.Controls.Add(Me.Button_SignOut)
        Me.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox_Sign.ResumeLayout(False)
        Me.GroupBox_Sign.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView_KQ1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox_XSBW.ResumeLayout(False)
        Me.GroupBox_XSBW.PerformLayout()
        Me.GroupBox_XSBT.ResumeLayout(False)
        Me.GroupBox_XSBT.PerformLayout()
        Me.GroupBox_LRKHXX.ResumeLayout(False)
        Me.GroupBox_LRKHXX.PerformLayout()
        CType(Me.DataGridView_XS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_XS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox_KFBT.ResumeLayout(False)
        Me.GroupBox_KFBT.PerformLayout()
        Me.GroupBox_KFBW.ResumeLayout(False)
        Me.GroupBox_KFBW.PerformLayout()
        CType(Me.DataGridView_KF1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.DataGridView_SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_SCBT.ResumeLayout(False)
        Me.GroupBox_SCBT.PerformLayout()
        CType(Me.DataGridView_SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox_Drop.ResumeLayout(False)
        Me.GroupBox_Drop.PerformLayout()
        CType(Me.DataGridView_User, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_User.ResumeLayout(False)
        Me.GroupBox_User.PerformLayout()
        Me.GroupBox_Server.ResumeLayout(False)
        Me.GroupBox_Server.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
