' Partial Form1 holding per-form state fields with their starting values, a constructor that
' builds the designer controls, and disposal that frees the components container before the base
' form cleans up.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Dim LoadDown As Boolean = False                                            '装载完成标识
    Dim Users As Integer = 0                                                   '登录用户
    Dim Sign_CheckYZM As Boolean = True                                        '是否检查验证码
    ''' <summary>
    ''' Bound 32 gives 33 flags, indices 0 through 32, all False until set.
    ''' </summary>
    Dim Sign_QX(32) As Boolean                                                 '权限设置
    Dim _customerTable As New DataTable                                        '备份客户信息
    Dim _customerIndex As Integer = 0                                          '数据定位
    Dim Mode_OK As Integer = 0                                                  '编辑模式 0 无，增加客户=1 编辑客户=2

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 清理所有正在使用的资源。
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally, so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
