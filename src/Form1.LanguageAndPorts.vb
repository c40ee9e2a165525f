' Switches the form between English and Chinese at run time and chooses the serial port. A
' language switch keeps the selected index of each option list and of each choice cell in the
' grid, re-applies resources for the new UI culture, refills the translated item lists, then puts
' the indexes back. Saving must come before 改变语言 and restoring after it, because refilling a list
' drops its selection. The port handlers close any open port, check one of five menu items and set
' the port name. Enter is also turned into Tab, and option texts can be set from other threads.
Imports Microsoft.Win32
Imports System.Threading
Imports System.Globalization

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click, 语言模式英语ToolStripMenuItem1.Click

        语言模式中文ToolStripMenuItem.Checked = False
        语言模式英语ToolStripMenuItem1.Checked = True
        界面切换前的数据保存()

        语言模式.Text = "英语"
        ' 改变语言 reads resources for the current UI culture, so the culture must be set before that
        ' call.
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
        界面切换后的数据恢复()

    End Sub

    ''' <summary>
    ''' Lists the same choices in the same order as the English handler, so a kept index shows the
    ''' matching word. For example, a cell holding "L" is kept as index 1 and comes back as "低".
    ''' </summary>
    Private Sub 中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中文ToolStripMenuItem.Click, 语言模式中文ToolStripMenuItem.Click

        语言模式中文ToolStripMenuItem.Checked = True
        语言模式英语ToolStripMenuItem1.Checked = False
        界面切换前的数据保存()

        语言模式.Text = "中文"
        ' Selects the Chinese resources that 改变语言 applies next.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("zh-CHS")
        改变语言()
        繁忙禁发.Items.Clear()
        繁忙禁发.Items.AddRange(New Object() {"高", "低"})
        宽窄.Items.Clear()
        宽窄.Items.AddRange(New Object() {"宽", "窄"})
        频率偏移.Items.Clear()
        频率偏移.Items.AddRange(New Object() {"是", "否"})

        信道表DataGridView.TopLeftHeaderCell.Value = "信道"
        界面切换后的数据恢复()

    End Sub

    ''' <summary>
    ''' These fields hold the indexes only between 界面切换前的数据保存 and 界面切换后的数据恢复. An index of -1 stands
    ''' for no selection.
    ''' </summary>
    Dim saving_save As Integer     '省电功能保存
    Dim prompt_save As Integer     '语音通知保存
    ''' <summary>
    ''' Holds 16 rows by 3 columns. Column c of this array keeps grid column 4 + c, the 繁忙禁发, 宽窄 and
    ''' 频率偏移 cells.
    ''' </summary>
    Dim Cell_save(15, 2) As Integer  '繁忙禁发、宽窄、频率偏移单元格保存

    ''' <summary>
    ''' Ends the grid's edit, as Mono's list column cannot be refilled while one of its cells is
    ''' edited with no value, then keeps the index of every choice on show, so that it can be shown
    ''' again in the other language.
    ''' </summary>
    Private Sub 界面切换前的数据保存()
        Dim Row As Integer
        Dim c As Integer
        信道表DataGridView.EndEdit()
        time_limit_save = 发射限时ComboBox.SelectedIndex
        squelch_save = 静噪级别ComboBox.SelectedIndex
        tone_save = 开机提示音ComboBox.SelectedIndex
        saving_save = 省电功能ComboBox.SelectedIndex
        prompt_save = ComboBox1.SelectedIndex
        Key_save = ComboBox2.SelectedIndex
        For Row = 0 To 15
            For c = 0 To 2
                ' An empty cell is stored as -1, and restoring -1 clears the cell again.
                Cell_save(Row, c) = 单元格选项(信道表DataGridView.Item(4 + c, Row))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Re-applies Form1's resources in the thread's UI culture. Text boxes and lists are left alone, as
    ''' their texts are the user's values; the option lists are refilled item by item.
    ''' </summary>
    Private Sub 改变语言()
        Dim k As Integer
        ' Under the "$this" key the form's own properties are set, including its title. That
        ' resets Me.Text before 界面切换后的数据恢复 appends to it.
        Language.ApplyResources(Me, "$this")
        改变语言(Me.Controls)
        改变语言(MenuStrip.Items)
        改变语言(ToolStrip1.Items)
        端口显示ToolStripLabel3.Text = SerialPort1.PortName
        ' Grid columns are not in Controls, so they get their header texts through their own pass.
        For Each Column As DataGridViewColumn In 信道表DataGridView.Columns
            Language.ApplyResources(Column, Column.Name)
        Next
        For Each Box As ComboBox In 选项列表()
            ' The count is read before Clear. Keys follow the designer's resource pattern: a list
            ' of three items reads Name.Items, Name.Items1 and Name.Items2.
            Dim Count As Integer = Box.Items.Count
            Box.Items.Clear()
            Box.Items.Add(Language.GetString(Box.Name + ".Items"))
            For k = 1 To Count - 1
                Box.Items.Add(Language.GetString(Box.Name + ".Items" & k))
            Next
        Next
    End Sub

    Private Sub 改变语言(ByVal Controls As Control.ControlCollection)
        For Each c As Control In Controls
            ' Skipped controls keep their text, and their child controls are not visited.
            If Not (TypeOf c Is TextBox Or TypeOf c Is ComboBox) Then
                Language.ApplyResources(c, c.Name)
                改变语言(c.Controls)
            End If
        Next
    End Sub

    Private Sub 改变语言(ByVal Items As ToolStripItemCollection)
        For Each Item As ToolStripItem In Items
            Language.ApplyResources(Item, Item.Name)
            ' Recurses so that submenu items of any depth are translated too.
            If TypeOf Item Is ToolStripMenuItem Then 改变语言(CType(Item, ToolStripMenuItem).DropDownItems)
        Next
    End Sub

    ''' <summary>
    ''' Shows each kept choice again by its index, in the new language, and rebuilds the title.
    ''' </summary>
    Private Sub 界面切换后的数据恢复()
        Dim Row As Integer
        Dim c As Integer
        发射限时ComboBox.SelectedIndex = time_limit_save
        静噪级别ComboBox.SelectedIndex = squelch_save
        开机提示音ComboBox.SelectedIndex = tone_save
        省电功能ComboBox.SelectedIndex = saving_save
        ComboBox1.SelectedIndex = prompt_save
        ComboBox2.SelectedIndex = Key_save
        For Row = 0 To 15
            For c = 0 To 2
                单元格选项(信道表DataGridView.Item(4 + c, Row), Cell_save(Row, c))
            Next
        Next
        ' Me.Text was just reset from resources, so the suffix is added once per switch. For
        ' example, it might read "…    [ X   136 - 174 MHz  ]".
        Me.Text = Me.Text + "    [ " + 机型选择ComboBox.Text + "   " + 最小频点TextBox.Text + " - " + 最大频点TextBox.Text + " MHz  ]"
    End Sub

    ''' <summary>
    ''' The index of the item in a 繁忙禁发, 宽窄 or 频率偏移 cell, -1 when it is empty; unlike the
    ''' item's text, it is the same in both languages.
    ''' </summary>
    Public Function 单元格选项(ByVal Cell As DataGridViewCell) As Integer
        ' IndexOf returns -1 when the value is Nothing or is not in the column's item list.
        Return CType(Cell.OwningColumn, DataGridViewComboBoxColumn).Items.IndexOf(Cell.Value)
    End Function

    ''' <summary>
    ''' Index must be below the column's item count, or the Items lookup throws.
    ''' </summary>
    Public Sub 单元格选项(ByVal Cell As DataGridViewCell, ByVal Index As Integer)
        If Index < 0 Then
            Cell.Value = Nothing
        Else
            Cell.Value = CType(Cell.OwningColumn, DataGridViewComboBoxColumn).Items(Index)
        End If
    End Sub

    ''' <summary>
    ''' The six option lists, in the order that a file keeps them.
    ''' </summary>
    Private Function 选项列表() As ComboBox()
        Return New ComboBox() {发射限时ComboBox, 静噪级别ComboBox, 开机提示音ComboBox, 省电功能ComboBox, ComboBox1, ComboBox2}
    End Function

    Private Sub 通信端口COM1ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 通信端口COM1ToolStripMenuItem1.Click
        ' SerialPort does not allow PortName to change while the port is open, so the port is
        ' closed first. The user must open it again later.
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        通信端口COM1ToolStripMenuItem1.Checked = True
        通信端口COM2ToolStripMenuItem1.Checked = False
        ToolStripMenuItem1.Checked = False
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem3.Checked = False
        SerialPort1.PortName = "COM1"
        端口显示ToolStripLabel3.Text = "COM1"
        端口状态1ToolStripStatusLabel1.Text = "COM1"
    End Sub

    Private Sub 通信端口COM2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 通信端口COM2ToolStripMenuItem1.Click
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
        通信端口COM1ToolStripMenuItem1.Checked = False
        通信端口COM2ToolStripMenuItem1.Checked = True
        ToolStripMenuItem1.Checked = False
        ToolStripMenuItem2.Checked = False
        ToolStripMenuItem3.Checked = False
        SerialPort1.PortName = "COM2"
        端口显示ToolStripLabel3.Text = "COM2"
        端口状态1ToolStripStatusLabel1.Text = "COM2"
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem1 to ToolStripMenuItem3 are the COM3 to COM5 entries. All five port
    ''' handlers differ only in which item they check and which name they set.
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

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter moves focus with Tab everywhere except when the last row's 频率偏移 cell is selected.
        ' There, Enter gets the default handling.
        If Not Me.信道表DataGridView("频率偏移", 15).Selected Then
            If (msg.WParam.ToInt32() = Keys.Enter) Then
                '按下回车键启用，Tab代表Tab搜键
                SendKeys.Send("{Tab}")
                ' Returning True marks the key as handled, so Enter goes no further.
                Return True
            Else
                Return MyBase.ProcessCmdKey(msg, keyData)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Matches Delegate_Set_Option's signature so that Invoke can call it again.
    ''' </summary>
    Public Delegate Sub Set_combobox_delegate(ByVal Com_Set_option As String, ByVal name As String, ByVal text As String)

    ''' <summary>
    ''' With "Read" puts text into the option list that name names. A call from another thread goes
    ''' to the window's thread through Invoke.
    ''' </summary>
    Public Sub Delegate_Set_Option(ByVal Com_Set_option As String, ByVal name As String, ByVal text As String)
        If Me.InvokeRequired Then
            ' Invoke blocks until the window's thread has run the call. That nested call sees
            ' InvokeRequired as False and goes on to the ElseIf branch.
            Me.Invoke(New Set_combobox_delegate(AddressOf Delegate_Set_Option), Com_Set_option, name, text)
        ElseIf Com_Set_option = "Read" Then
            ' Names not listed here are ignored, and any option other than "Read" changes nothing.
            Select Case name
                Case "键设定"
                    ComboBox2.Text = text
                Case "语音通知"
                    ComboBox1.Text = text
                Case "开机提示音"
                    开机提示音ComboBox.Text = text
                Case "省电功能"
                    省电功能ComboBox.Text = text
                Case "静噪级别"
                    静噪级别ComboBox.Text = text
                Case "发射限时"
                    发射限时ComboBox.Text = text
            End Select
        End If
    End Sub

End Class
