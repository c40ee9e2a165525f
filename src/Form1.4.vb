Imports Microsoft.Win32
Imports System.Threading
Imports System.Globalization

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click

        语言模式中文ToolStripMenuItem.Checked = False
        语言模式英语ToolStripMenuItem1.Checked = True
        界面切换前的数据保存()

        语言模式.Text = "英语"
        ' Set before 改变语言() and the item refills below, so resource lookups made on this thread
        ' after this point resolve to English.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("en")
        '显示已经被翻译好的语言版本的窗体 

        '动态改变界面语言
        改变语言()
        '但是以下提示对于动态改变是没有什么效果的，重新打开软件才有效，所以用先清除掉再添加的方法
        繁忙禁发.Items.Clear()
        繁忙禁发.Items.AddRange(New Object() {"H", "L"})
        宽窄.Items.Clear()
        宽窄.Items.AddRange(New Object() {"W", "N"})
        频率偏移.Items.Clear()
        频率偏移.Items.AddRange(New Object() {"YES", "NO"})

        '更改整一列表头的方法
        信道表DataGridView.TopLeftHeaderCell.Value = "CH"
        界面切换一些值的保存()

    End Sub

    ''' <summary>
    ''' Each port item closes the port first, because SerialPort rejects a PortName change while it
    ''' is open. Exactly one of the five port items stays checked.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        通信端口COM1ToolStripMenuItem1.Checked = False
        通信端口COM2ToolStripMenuItem1.Checked = False
        ToolStripMenuItem1.Checked = True
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem3.Checked = False
        SerialPort1.PortName = "COM3"
        端口显示ToolStripLabel3.Text = "COM3"
        端口状态1ToolStripStatusLabel1.Text = "COM3"
    End Sub

    ''' <summary>
    ''' Same order as the COM3 handler: close, check, then rename.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        通信端口COM1ToolStripMenuItem1.Checked = False
        通信端口COM2ToolStripMenuItem1.Checked = False
        ToolStripMenuItem1.Checked = False
        ToolStripMenuItem2.Checked = True
        ToolStripMenuItem3.Checked = False
        SerialPort1.PortName = "COM4"
        端口显示ToolStripLabel3.Text = "COM4"
        端口状态1ToolStripStatusLabel1.Text = "COM4"
    End Sub

    ''' <summary>
    ''' Same order as the COM3 handler: close, check, then rename.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        通信端口COM1ToolStripMenuItem1.Checked = False
        通信端口COM2ToolStripMenuItem1.Checked = False
        ToolStripMenuItem1.Checked = False
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem3.Checked = True
        SerialPort1.PortName = "COM5"
        端口显示ToolStripLabel3.Text = "COM5"
        端口状态1ToolStripStatusLabel1.Text = "COM5"
    End Sub

    ''' <summary>
    ''' Enter moves to the next cell by sending Tab, and returning True keeps the grid from handling
    ''' Enter itself. The lookup by column name and row 15 needs at least 16 rows, or it throws.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If Not Me.信道表DataGridView("频率偏移", 15).Selected Then
            ' WParam holds only the key code, so Enter with Shift or Ctrl also matches.
            If (msg.WParam.ToInt32() = Keys.Enter) Then
                '按下回车键启用，Tab代表Tab搜键
                SendKeys.Send("{Tab} ")
                Return True
            Else
                ' Other keys keep their normal handling.
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If
        End If
    End Function

    Public Delegate Sub Set_combobox_delegete(ByVal Com_Set_option As String, ByVal name As String, ByVal text As String)

End Class
