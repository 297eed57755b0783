' Declares the controls and form-level state of a Windows Forms form hosted in ZwCAD, with no
' methods. The controls are WithEvents fields, so any Handles clause on this class binds to
' whichever control the field currently holds. The plain Dim fields are private to the class and
' keep install, version, login, mail, registry and row-position values between event handlers. Any
' order of use comes from the code that assigns these fields, since nothing here initializes them.
Imports ZwSoft.ZwCAD
Imports ZwSoft.ZwCAD.ApplicationServices
Imports ZwSoft.ZwCAD.DatabaseServices
Imports ZwSoft.ZwCAD.EditorInput
Imports ZwSoft.ZwCAD.Runtime

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container the designer uses to hold components for disposal; like every reference field here
    ''' it is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one. Setting a field to Nothing
    ''' leaves its handlers unbound.
    ''' </summary>
    Friend WithEvents TextBox_XSFHDZ As TextBox
    Friend WithEvents TextBox_XSJHRQ As TextBox
    Friend WithEvents TextBox_XSXDRQ As TextBox
    Friend WithEvents Label77 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents Label61 As Label
    Friend WithEvents ComboBox9 As ComboBox
    Friend WithEvents Label62 As Label
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents Label60 As Label
    Friend WithEvents ComboBox_SCDH3 As ComboBox
    Friend WithEvents ComboBox_SCDH2 As ComboBox
    Friend WithEvents Label57 As Label
    Friend WithEvents ComboBox3 As ComboBox
    Friend WithEvents ComboBox_SCDH1 As ComboBox
    Friend WithEvents Label58 As Label
    ''' <summary>
    ''' Grids are declared here only; columns and rows come from whatever code fills them.
    ''' </summary>
    Friend WithEvents DataGridView_SC1 As DataGridView
    Friend WithEvents DataGridView_SC2 As DataGridView
    Friend WithEvents Button_CG_UP As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label93 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label94 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label100 As Label
    Friend WithEvents Label101 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents Label104 As Label
    Friend WithEvents Label105 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label107 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label112 As Label
    Friend WithEvents Label113 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents ComboBox12 As ComboBox
    Friend WithEvents Label115 As Label
    Friend WithEvents ComboBox13 As ComboBox
    Friend WithEvents Label116 As Label
    Friend WithEvents ComboBox14 As ComboBox
    Friend WithEvents Label117 As Label
    Friend WithEvents ComboBox15 As ComboBox
    Friend WithEvents ComboBox16 As ComboBox
    Friend WithEvents Label118 As Label
    Friend WithEvents ComboBox17 As ComboBox
    Friend WithEvents ComboBox18 As ComboBox
    Friend WithEvents Label119 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Button_SC_UP As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button_XS_Reset As Button

    '------------Globals 全局设置---S

    'Global Variables 全局变量
    Dim InstallKey As String
    ''' <summary>
    ''' A Double field starts at 0, so code comparing against it sees 0 until a value is stored.
    ''' </summary>
    Dim NOWVER As Double
    Dim METEXT As String
    '账号列表
    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until ReDim sizes them.
    ''' Indexing one or reading its Length before that throws NullReferenceException. Nothing here
    ''' ties the Users count to the array lengths; they match only if the code that fills them keeps
    ''' them matched.
    ''' </summary>
    Dim Userlist() As String
    Dim UserMaillist() As String
    Dim UserFullNamelist() As String
    'Login 登录相关
    Dim Sign_ID As String
    ''' <summary>
    ''' These String fields start as Nothing, so calling a String method such as Trim on one before
    ''' it is assigned throws NullReferenceException.
    ''' </summary>
    Dim Sign_User As String
    Dim Sign_FullName As String
    Dim Sign_MailFromSmtp As String
    Dim Sign_MailFromAdd As String
    Dim Sign_MailFromPW As String
    Dim Sign_MailToAdd As String
    Dim Sign_YZM As String
    Dim Sign_YZM2 As String
    Dim Sign_GSMC As String
    '权限
    '登入是否成功 0=不做处理 1=登入成功 2=登入失败验证码
    '客户信息修改中使用
    'REG
    Dim key As Microsoft.Win32.RegistryKey
    ''' <summary>
    ''' Each RegistryKey opened into these fields holds an operating-system handle until Close or
    ''' Dispose is called on it. Reassigning a field without closing the previous key leaves that
    ''' handle open.
    ''' </summary>
    Dim subkey As Microsoft.Win32.RegistryKey
    Dim userkey As Microsoft.Win32.RegistryKey
    Dim Unkey As Microsoft.Win32.RegistryKey
    Dim Tempkey As Microsoft.Win32.RegistryKey
    '销售单记录中使用
    Dim XSDATA1_Row As Integer
    '库房记录中使用
    Dim KFDATA1_Row As Integer

    '------------Globals 全局设置---E

End Class
