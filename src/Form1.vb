' Declares part of a Windows Forms window: three menu items, a set of private state fields with
' their starting values, a resource manager tied to the form's type, and the constructor and
' disposal logic. The constructor builds the designer controls through InitializeComponent, and
' Dispose releases the components container before the base form's own cleanup.
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Assigning a value outside 0 to 255 to these Byte fields raises an overflow error under VB's
    ''' default checked arithmetic.
    ''' </summary>
    Dim Rsr232_page_add As Byte = 0 '串口页地址
    Dim Rsr232_add As Byte = 0      '串口页内埯地址
    Dim Rsr232_com As Byte          '串口命令字节
    Dim Rsr232_status As Integer = 0 '串口通信状态
    Dim Rsr232_read_js As Integer = 1 '串口读结束
    Dim Rsr232_read_buffe_show() As Byte '串口读缓存
    Dim Channel_count_show As Integer '信道计数
    Dim Channel_count As Integer   '信道数
    Dim Channel_Fkong_bj As Boolean  '处理信道数据中空数时间标记
    Dim Qtdqt_show As String  'QTDQT解码信息
    Dim Channel_show_true As Boolean = True '显示空信息
    Dim Return_set_option As String   '设置页面各控件字符串
    Dim Progress_show_value As Integer = 0 '进度显示值
    Dim Rsr232_read_write_end_BJ As Boolean = False  '读写结束标志
    Dim Rsr232_com_name As String '读写命令名
    Dim Channel_freq_true As Boolean  '测试频率有效
    Dim Time_js As Integer = 0  '时间间隔计数
    Dim Jian_duo_value As Integer  '键定义值
    Dim Msg_text As String      '提示框内容
    Dim Msg_title As String      '提示框标题
    Dim wo As Integer    '处理信道数据中空数时间标记
    Dim time_limit_save As Integer     '发射限时保存
    Dim tone_save As Integer    '开机提示音保存
    Dim squelch_save As Integer      '静噪等级保存
    Dim Key_save As Integer      '键定义保存
    Dim Rsr232_Start_Flag As Boolean = False    ' 二次连发启动间隔时间标记

    ''' <summary>
    ''' Resources are looked up under Form1's type name, for the current UI culture.
    ''' </summary>
    Dim Language As New System.ComponentModel.ComponentResourceManager(GetType(Form1))

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, so a finalizer call never touches
        ' other managed objects; a null container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs in both cases, releasing the window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
