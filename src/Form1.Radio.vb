' Programs a two-way radio over SerialPort1 and shows its channels in a 16-row grid. The read and
' write handlers open the port, reset the shared transfer fields (Rsr232_status, Rsr232_page_add,
' Rsr232_add, Rsr232_read_js, Rsr232_com) and send the seven-byte opening sequence. After that,
' only SerialPort1_DataReceived drives the exchange, as a state machine. State 0 waits for an
' acknowledgement, state 1 matches an eight-byte identity reply, and state 2 branches on
' Rsr232_com. State 3 reads 64-byte blocks into the grid, and state 4 writes 16-byte blocks built
' by Rsr232_Write_data. Timer1 polls Progress_show_value and Rsr232_read_write_end_BJ from the
' window's thread to move the progress bar and give the buttons back.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Sets the grid to 16 rows and picks COM1 and Chinese by default. It then probes COM1 to COM5,
    ''' so that ports which fail in a particular way have their menu items greyed out.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim I As Integer

        I = 1
        信道表DataGridView.RowCount = 16
        信道表DataGridView.TopLeftHeaderCell.Value = "信道"
        通信端口COM1ToolStripMenuItem1.Checked = True
        语言模式中文ToolStripMenuItem.Checked = True
        取消Button.Enabled = False
        最大频点TextBox.Enabled = False
        最小频点TextBox.Enabled = False
        显示日期ToolStripStatusLabel2.Text = Date.Now
        ' Timer1 runs from load onward, so progress and end-flag polling is active before any
        ' transfer starts.
        Timer1.Enabled = True
        ' Appends the model and range to the designer's title; the two frequency boxes still hold
        ' whatever text they had at this point.
        Me.Text = Me.Text + "    [ " + 机型选择ComboBox.Text + "   " + 最小频点TextBox.Text + " - " + 最大频点TextBox.Text + " MHz  ]"

        ' PortName cannot be changed while the port is open, so the probe loop needs the port
        ' closed first.
        If SerialPort1.IsOpen = True Then
            SerialPort1.Close()
        End If
        I = 1
        Do While I <= 5
            ' With Resume Next, a failing Open does not throw but leaves its code in Err.Number
            ' for the Select below.
            On Error Resume Next
            SerialPort1.PortName = "COM" & I
            SerialPort1.Open()
            ' Error 0 means the port opened, and it is closed again at once. Only error number 57
            ' greys out that port's menu item; any other error leaves the item enabled.
            Select Case Err.Number
                Case 0
                    SerialPort1.Close()
                Case 57
                    ' Ports 1 and 2 map to the named COM menu items, and ports 3, 4 and 5 to
                    ' ToolStripMenuItem1, 2 and 3.
                    Select Case I
                        Case 1
                            通信端口COM1ToolStripMenuItem1.Enabled = False
                        Case 2
                            通信端口COM2ToolStripMenuItem1.Enabled = False
                        Case 3
                            ToolStripMenuItem1.Enabled = False
                        Case 4
                            ToolStripMenuItem2.Enabled = False
                        Case 5
                            ToolStripMenuItem3.Enabled = False
                    End Select
                    SerialPort1.Close()

            End Select
            ' Cleared so the next pass tests only its own Open.
            Err.Number = 0
            I = I + 1
        Loop
        ' Leaves the port pointed at COM1, matching the COM1 menu item checked above.
        SerialPort1.PortName = "COM1"
        SerialPort1.Close()

     
    End Sub

    ''' <summary>
    ''' Asks for confirmation in the chosen language and closes the port before closing the form;
    ''' answering No changes nothing.
    ''' </summary>
    Private Sub 退出Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出Button.Click, 退出XToolStripMenuItem.Click
        If 语言模式中文ToolStripMenuItem.Checked = True Then
            If (MsgBox("是否要退出TG-360程序", MsgBoxStyle.YesNo, "TG-360写频软件") = MsgBoxResult.Yes) Then
                SerialPort1.Close()
                Me.Close()
            End If
        Else
            If (MsgBox("whether to exit the TG-360 program", MsgBoxStyle.YesNo, "TG-360 write frequency software ") = MsgBoxResult.Yes) Then
                SerialPort1.Close()
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drops the highlight when focus leaves the grid, so no rows look selected afterwards.
    ''' </summary>
    Private Sub 信道表DataGridView_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles 信道表DataGridView.Leave
        信道表DataGridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Draws a 1-based channel number into each row header, 12 px right and 5 px down from the
    ''' row's corner; RowIndex 0 shows "1".
    ''' </summary>
    Private Sub 信道表DataGridView_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 信道表DataGridView.RowPostPaint
        ' A new brush is made and disposed on every row paint, in the header's text colour.
        Dim w As Brush = New SolidBrush(信道表DataGridView.RowHeadersDefaultCellStyle.ForeColor)
        e.Graphics.DrawString((e.RowIndex + 1).ToString(), 信道表DataGridView.DefaultCellStyle.Font, w, e.RowBounds.Location.X + 12, e.RowBounds.Location.Y + 5)
        w.Dispose()
    End Sub

    ''' <summary>
    ''' Starts a read from the radio after a yes/no prompt. If the port cannot be opened it reports
    ''' and returns, leaving the buttons as they were.
    ''' </summary>
    Private Sub 读频Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读频Button.Click, 从对讲机读取数据RToolStripMenuItem.Click, ToolStripButton10.Click
        Dim Msg_text As String
        Dim Msg_title As String
        If 语言模式中文ToolStripMenuItem.Checked = True Then
            Msg_text = "确定进行读频操作"
            Msg_title = "读频操作提示框"
        Else
            Msg_text = "OK to read frequency operation"
            Msg_title = "read frequency operation prompts box"
        End If
        ' On No, the Else branch closes the port, even if it was open.
        If (MsgBox(Msg_text, MsgBoxStyle.YesNo, Msg_title) = MsgBoxResult.Yes) Then
            Try
                If SerialPort1.IsOpen = False Then
                    SerialPort1.Open()

                End If
            Catch ex As Exception
                If 语言模式中文ToolStripMenuItem.Checked = True Then
                    Msg_text = "无法打开串口,请检查端口是否被其它程序占用!!!"
                    Msg_title = "示例通讯"
                Else
                    Msg_text = "Can not open serial port, check whether the port is occupied by another program!!!"
                    Msg_title = "Example Radio"
                End If
                MsgBox(Msg_text, MsgBoxStyle.OkOnly, Msg_title)
                Exit Sub
            End Try
            写频Button.Enabled = False
            读频Button.Enabled = False
            取消Button.Enabled = True
            新建ToolStripMenuItem1_Click(sender, e)

            ' Initial transfer state. Command &H52 sends state 2 down the read branch, a count of
            ' 1 lets the first one-byte reply through, and status 0 waits for the acknowledgement.
            Rsr232_page_add = 0
            Rsr232_add = 0
            Rsr232_com = &H52
            Rsr232_read_js = 1
            Rsr232_status = 0
            ' DiscardNull drops zero bytes, which is harmless for the one-byte handshake replies;
            ' the states switch it off before binary data.
            SerialPort1.DiscardNull = True
            ' Clearing the end flag keeps Timer1 from re-enabling the buttons until this transfer
            ' finishes.
            Rsr232_read_write_end_BJ = False
            Rsr232_Start_Flag = False
            Progress_show_value = 0
            Rsr232_com_name = "read_com"
            Timer1.Enabled = True
            ' Sends only the opening sequence; every later step happens in
            ' SerialPort1_DataReceived as the radio answers.
            Rsr232_Write()
        Else
            SerialPort1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as the read handler, but command &amp;H57 sends state 2 down the write branch, and the
    ''' grid is left as it is because it is the data source.
    ''' </summary>
    Private Sub 写频Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 写频Button.Click, 向对讲机写入数据WToolStripMenuItem.Click, ToolStripButton11.Click
        If 语言模式中文ToolStripMenuItem.Checked = True Then
            Msg_text = "确定进行写频操作"
            Msg_title = "写频操作提示框"
        Else
            Msg_text = "OK to write frequency operation,"
            Msg_title = "Write-frequency operation prompts box"
        End If

        If (MsgBox(Msg_text, MsgBoxStyle.YesNo, Msg_title) = MsgBoxResult.Yes) Then
            Try
                If SerialPort1.IsOpen = False Then
                    SerialPort1.Open()
                End If
            Catch ex As Exception
                If 语言模式中文ToolStripMenuItem.Checked = True Then
                    Msg_text = "无法打开串口,请检查端口是否被其它程序占用!!!"
                    Msg_title = "示例通讯"
                Else
                    Msg_text = "Can not open serial port, check whether the port is occupied by another program!!!"
                    Msg_title = "Example Radio"
                End If
                MsgBox(Msg_text, MsgBoxStyle.OkOnly, Msg_title)
                Exit Sub
            End Try
            读频Button.Enabled = False
            写频Button.Enabled = False
            取消Button.Enabled = True

            Rsr232_page_add = 0
            Rsr232_add = 0
            Rsr232_com = &H57
            Rsr232_read_js = 1
            Rsr232_status = 0
            Rsr232_read_write_end_BJ = False
            Rsr232_Start_Flag = False
            Progress_show_value = 0
            Rsr232_com_name = "write_com"
            SerialPort1.DiscardNull = True
            ' The opening sequence goes out before Timer1 is enabled; Timer1 is already running
            ' from load, so the order does not matter.
            Rsr232_Write()
            Timer1.Enabled = True

        Else
            SerialPort1.Close()
        End If
    End Sub


    ''' <summary>
    ''' Sends the fixed seven-byte opening sequence used by both read and write. The radio is
    ''' expected to answer &amp;H6, which state 0 checks. This parameterless overload is separate
    ''' from the three-argument block writer below.
    ''' </summary>
    Public Sub Rsr232_Write()
        Dim Buffer() As Byte
        ReDim Buffer(6)


        Buffer(0) = &H50 '开始字符
        Buffer(1) = &H52
        Buffer(2) = &H4F
        Buffer(3) = &H47
        Buffer(4) = &H52
        Buffer(5) = &H41
        Buffer(6) = &H4D

        ' Writes all seven bytes, index 0 to 6.
        SerialPort1.Write(Buffer, 0, 7)
    End Sub

    ''' <summary>
    ''' Asks for the 64-byte block at Rsr232_page_add, Rsr232_add; state 3 reads the 68-byte answer.
    ''' </summary>
    Public Sub Rsr232_write_add()
        Dim Buffer() As Byte
        ReDim Buffer(3)

        Buffer(0) = &H52 '读命令
        ' Narrowing to Byte: state 3 keeps the page within 0 to 3 and the address within 0 to
        ' &HC0, so both fit.
        Buffer(1) = Rsr232_page_add
        Buffer(2) = Rsr232_add
        Buffer(3) = &H40 '读64字节

        SerialPort1.Write(Buffer, 0, 4)
    End Sub

    ''' <summary>
    ''' Sends one 16-byte block: &H57, page, address, &H10, then the bytes Rsr232_Write_data builds.
    ''' </summary>
    Public Sub Rsr232_Write(ByVal name As String, ByVal page As Integer, ByVal address As Integer)
        Dim Buffer() As Byte
        ReDim Buffer(19)

        Buffer(0) = &H57 '写命令
        ' The page stays within 0 to 3 and the address within 0 to &HF0 in state 4, so both fit in
        ' a byte.
        Buffer(1) = page
        Buffer(2) = address
        Buffer(3) = &H10 '写16字节
        ' The 16 data bytes fill positions 4 to 19, giving a 20-byte frame after the four header
        ' bytes.
        Rsr232_Write_data(name, page, address).CopyTo(Buffer, 4)

        SerialPort1.Write(Buffer, 0, 20)
    End Sub

    ''' <summary>
    ''' The inverse of Channel_f_show, Channel_f_option_show, Option_show and the offset bits of
    ''' state 3: "channel" is the record of channel page*16 + address\16 (grid row one less),
    ''' "set_option" the option bytes of page 1. Every byte that nothing reads stays &HFF.
    ''' </summary>
    Public Function Rsr232_Write_data(ByVal name As String, ByVal page As Integer, ByVal address As Integer) As Byte()
        ' Sixteen bytes, all set to &HFF first. Any name other than "channel" or "set_option",
        ' such as "write_0xff", returns this unchanged block.
        Dim Buffer(15) As Byte
        Dim k As Integer
        For k = 0 To 15
            Buffer(k) = &HFF
        Next
        Select Case name
            Case "channel"
                ' Row = page*16 + address\16 - 1. Page 0 at &H30 gives row 2, and page 1 at 0
                ' gives row 15. Page 0 at address 0 would give -1, but state 4 only asks for
                ' "channel" after stepping past it.
                Dim Row As DataGridViewRow = 信道表DataGridView.Rows(page * 16 + address \ 16 - 1)
                ' An empty receive-frequency cell makes the whole 16-byte block stay &HFF.
                If Row.Cells("接收频率").Value & "" = "" Then Return Buffer '空信道
                '接收、发射频率: 8位BCD码，低字节在前
                Dim Rx As String = Format(CLng(Val(Row.Cells("接收频率").Value & "") * 100000), "00000000")
                Dim Tx As String = Format(CLng(Val(Row.Cells("发射频率").Value & "") * 100000), "00000000")
                ' Bytes 0 to 3 receive the receive frequency and bytes 4 to 7 the transmit
                ' frequency, both low pair first.
                For k = 0 To 3
                    Buffer(k) = CByte("&H" + Rx.Substring(6 - k * 2, 2))
                    Buffer(4 + k) = CByte("&H" + Tx.Substring(6 - k * 2, 2))
                Next
                ' The first QT/DQT column goes to bytes 8 and 9 and the second to bytes 10 and 11;
                ' bytes 12, 14 and 15 stay &HFF.
                QTDQT_code(Row.Cells("QTDQT解码").Value & "", Buffer, 8)
                QTDQT_code(Row.Cells("QTDQT解码1").Value & "", Buffer, 10)
                '繁忙禁发 &H20，宽窄 &H10
                Buffer(13) = &HCF
                If 单元格选项(Row.Cells("繁忙禁发")) = 0 Then Buffer(13) = Buffer(13) Or &H20
                If 单元格选项(Row.Cells("宽窄")) = 0 Then Buffer(13) = Buffer(13) Or &H10
            Case "set_option"
                ' Option blocks exist only on page 1; other pages get all &HFF.
                If page <> 1 Then Return Buffer
                Select Case address
                    ' The comments' addresses are page*256 + address + byte, so page 1, &H10, byte
                    ' &HE gives &H11E. ComboBox2 index 0 writes 6 and index 1 writes 8; any other
                    ' index leaves &HFF.
                    Case &H10 '键设定 &H11E
                        Select Case ComboBox2.SelectedIndex
                            Case 0
                                Buffer(&HE) = 6
                            Case 1
                                Buffer(&HE) = 8
                        End Select
                    ' The selected index is stored as the raw byte value. With no selection the
                    ' index is -1, so the byte keeps &HFF.
                    Case &H20 '语音通知 &H12F
                        If ComboBox1.SelectedIndex >= 0 Then Buffer(&HF) = ComboBox1.SelectedIndex
                    ' Bytes 1 to 3 and 7 to 15 of this block stay &HFF; only the four combo
                    ' indexes are written.
                    Case &H30 '发射限时 &H130，静噪级别 &H134，省电功能 &H135，开机提示音 &H136
                        If 发射限时ComboBox.SelectedIndex >= 0 Then Buffer(0) = 发射限时ComboBox.SelectedIndex
                        If 静噪级别ComboBox.SelectedIndex >= 0 Then Buffer(4) = 静噪级别ComboBox.SelectedIndex
                        If 省电功能ComboBox.SelectedIndex >= 0 Then Buffer(5) = 省电功能ComboBox.SelectedIndex
                        If 开机提示音ComboBox.SelectedIndex >= 0 Then Buffer(6) = 开机提示音ComboBox.SelectedIndex
                    ' Page 1 at &H40 and &H60 also reaches this function, but those addresses have
                    ' no case, so their blocks stay all &HFF.
                    Case &H70 '频率偏移: &H17C/&H17D 有值，&H17E/&H17F 为 Items(0)
                        ' These four bytes start at 0 rather than &HFF, so a bit is set only where
                        ' a row asks for it.
                        For k = 12 To 15
                            Buffer(k) = 0
                        Next
                        ' Rows 0 to 7 use bytes 12 and 14, and rows 8 to 15 use bytes 13 and 15,
                        ' bit k Mod 8. Option 0 sets both bits and option 1 sets only the first.
                        ' For example, row 9 with option 1 sets &H02 in byte 13. State 3 reads
                        ' these back from Read_Buffer(64) to (67).
                        For k = 0 To 15
                            Select Case 单元格选项(信道表DataGridView.Item("频率偏移", k))
                                Case 0
                                    Buffer(12 + k \ 8) = Buffer(12 + k \ 8) Or (1 << (k Mod 8))
                                    Buffer(14 + k \ 8) = Buffer(14 + k \ 8) Or (1 << (k Mod 8))
                                Case 1
                                    Buffer(12 + k \ 8) = Buffer(12 + k \ 8) Or (1 << (k Mod 8))
                            End Select
                        Next
                End Select
        End Select
        Return Buffer
    End Function

    ''' <summary>
    ''' Writes a QT/DQT text as Channel_f_option_show decodes it, low byte first: "OFF" leaves &HFF,
    ''' "Dxyz" is octal xyz with &H28 (N) or &HA8 (I) in the high byte, a tone is its value in tenths.
    ''' </summary>
    Private Sub QTDQT_code(ByVal Text As String, ByVal Buffer() As Byte, ByVal Index As Integer)
        Dim b As Integer
        ' Empty or "OFF" leaves both bytes at the &HFF the caller put there.
        If Text = "" Or Text = "OFF" Then Exit Sub
        If Text.StartsWith("D") Then
            ' Takes exactly three characters after "D" as octal, so the text needs at least four
            ' characters of octal digits.
            b = Convert.ToInt32(Text.Substring(1, 3), 8)
            If Text.EndsWith("N") Then
                b = b Or &H2800
            Else
                b = b Or &HA800
            End If
        Else
            b = CInt(Val(Text) * 10)
        End If
        ' Low byte first, then the high byte, at Index and Index + 1.
        Buffer(Index) = b And &HFF
        Buffer(Index + 1) = b >> 8
    End Sub

    ''' <summary>
    ''' Shows the transfer's progress and, once a read or write has ended, gives the buttons back.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Progress_show_value rises once per handled reply and has no upper bound, so it is
        ' clamped to the bar's Maximum.
        ProgressBar1.Value = Math.Min(Progress_show_value, ProgressBar1.Maximum)
        If Rsr232_read_write_end_BJ = True Then
            ' The flag is cleared here, so the buttons are given back once per finished transfer.
            ' DataReceived sets it when the radio sends &H46.
            Rsr232_read_write_end_BJ = False
            读频Button.Enabled = True
            写频Button.Enabled = True
            取消Button.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Closing the port stops further DataReceived events. The shared fields go back to their
    ''' starting values, so the next read or write begins at state 0.
    ''' </summary>
    Private Sub 取消Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消Button.Click
        SerialPort1.Close()
        Rsr232_status = 0
        Rsr232_page_add = 0
        Rsr232_add = 0
        Rsr232_read_js = 1
        Progress_show_value = 0
        ProgressBar1.Value = 0
        读频Button.Enabled = True
        写频Button.Enabled = True
        取消Button.Enabled = False
    End Sub

    ''' <summary>
    ''' For the one model name it knows, this fills in the frequency range. The title is reset
    ''' before the suffix is added, so repeated changes do not stack suffixes.
    ''' </summary>
    Private Sub 机型选择ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 机型选择ComboBox.SelectedIndexChanged
        Select Case 机型选择ComboBox.Text
            Case "TG-360"
                最小频点TextBox.Text = "400"
                最大频点TextBox.Text = "480"
        End Select
        Me.Text = "TG-360"
        Me.Text = Me.Text + "    [ " + 机型选择ComboBox.Text + "   " + 最小频点TextBox.Text + " - " + 最大频点TextBox.Text + " MHz  ]"
    End Sub


    ''' <summary>
    ''' Rebuilds the title from the current model and range in the same way; it carries no Handles
    ''' clause.
    ''' </summary>
    Private Sub 宽窄带ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = "TG-360"
        Me.Text = Me.Text + "    [ " + 机型选择ComboBox.Text + "   " + 最小频点TextBox.Text + " - " + 最大频点TextBox.Text + " MHz  ]"
    End Sub

    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' The port raises this on its own thread; the grid and message boxes below belong to the
        ' window's thread, so the handler runs there through Invoke.
        If Me.InvokeRequired Then
            ' Invoke blocks the port's thread until this handler has finished on the window's
            ' thread, so two replies are not handled at once.
            Me.Invoke(New System.IO.Ports.SerialDataReceivedEventHandler(AddressOf SerialPort1_DataReceived), sender, e)
            Exit Sub
        End If
        ' Elements 0 to Rsr232_read_js + 1: large enough for the expected reply plus one more
        ' byte.
        Dim Read_Buffer(Rsr232_read_js + 1) As Byte
        Dim Com_js As Integer
        Dim Com_i As Integer
        ' One-byte replies to the radio: &H2 after the first acknowledgement, &H6 as
        ' acknowledgement, and &H45 to finish.
        Dim Send_Buffer(0) As Byte
        Send_Buffer(0) = &H2
        Dim Send_OK(0) As Byte
        Send_OK(0) = &H6
        Dim Send_End(0) As Byte
        Send_End(0) = &H45

        ' State 1 compares the radio's identity reply against these eight bytes position by
        ' position.
        Dim Enter_p90_rx(7) As Byte '通信开始字符
        Enter_p90_rx(0) = &H50
        Enter_p90_rx(1) = &H33
        Enter_p90_rx(2) = &H32
        Enter_p90_rx(3) = &H30
        Enter_p90_rx(4) = &H37
        Enter_p90_rx(5) = &H33
        Enter_p90_rx(6) = &H33
        Enter_p90_rx(7) = &HFF

        ' A reply can arrive over several events: wait until all Rsr232_read_js bytes are in.
        If SerialPort1.BytesToRead < Rsr232_read_js Then Exit Sub
        ' Counts replies only after state 0 has seen its acknowledgement, so stray bytes before
        ' that do not move the bar.
        If Rsr232_Start_Flag Then
            Progress_show_value = Progress_show_value + 1
        End If
        ' Read returns up to Rsr232_read_js + 1 bytes, as many as are buffered, so the whole reply.
        SerialPort1.Read(Read_Buffer, 0, Rsr232_read_js + 1)
        ' Every branch that does not match its expected byte exits without changing state, so the
        ' next event is tested again in the same state.
        Select Case Rsr232_status
            Case 0
                ' State 0: &H6 moves to state 1 and expects 8 bytes. Null bytes are kept from now
                ' on so the identity bytes arrive intact, then &H2 is sent.
                If Read_Buffer(0) = &H6 Then  '开机黑屏状态
                    Rsr232_Start_Flag = True
                    Rsr232_status = 1
                    Rsr232_read_js = 8
                    SerialPort1.DiscardNull = False
                    SerialPort1.Write(Send_Buffer, 0, 1)
                    Threading.Thread.Sleep(25)
                Else
                    Exit Sub
                End If

            Case 1
                ' State 1: all eight positions must match for the handshake to go on; any mismatch
                ' waits for another reply.
                Com_js = 0
                For Com_i = 0 To 7
                    If Read_Buffer(Com_i) = Enter_p90_rx(Com_i) Then
                        Com_js = Com_js + 1
                    End If
                Next
                If Com_js = 8 Then
                    ' Back to one-byte replies with nulls dropped, answered with &H6, entering
                    ' state 2.
                    SerialPort1.DiscardNull = True
                    Rsr232_status = 2
                    Rsr232_read_js = 1
                    SerialPort1.Write(Send_OK, 0, 1)
                Else
                    Exit Sub
                End If

            Case 2
                ' State 2: on &H6, the button's command picks reading (state 3) or writing (state
                ' 4), both starting at page 0, address 0.
                If Read_Buffer(0) = &H6 Then '发送的是身份确认码，开始写地址序列
                    '发送写地址序列的开始第一个字符
                    Select Case Rsr232_com
                        Case &H52 '读
                            Rsr232_page_add = 0
                            Rsr232_add = 0
                            Rsr232_status = 3
                            ' A read reply is 4 header bytes plus 64 data bytes, 68 in all.
                            Rsr232_read_js = (16 * 4) + 4
                            SerialPort1.DiscardNull = False
                            Rsr232_write_add()
                            ' &H64 is 100 ms, a pause after each read request.
                            Threading.Thread.Sleep(&H64)
                        Case &H57 '写
                            Rsr232_page_add = 0
                            Rsr232_add = 0
                            Rsr232_status = 4
                            Rsr232_read_js = 1
                            SerialPort1.DiscardNull = False
                            ' The first written block, page 0 address 0, is always all &HFF; state
                            ' 4 steps the address before the first channel block.
                            Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                    End Select
                Else
                    Exit Sub
                End If

            Case 3
                ' State 3: a reply starting with &H57 is a data block, whose bytes 1 and 2 give
                ' its page and address.
                Select Case Read_Buffer(0)
                    Case &H57
                        ' Page 0 fills four channels per block. Page 1 is used only at address 0
                        ' (one channel plus options) and 64 (offset bits). Pages 2 and 3 are
                        ' acknowledged without being shown.
                        If 1 > Rsr232_page_add Then
                            Channel_show_true = True

                        ElseIf Rsr232_page_add = 1 Then
                            If Rsr232_add = 0 Then
                                ' Channel = page*16 + address/16, so page 1 at address 0 gives
                                ' channel 16.
                                Channel_count = Read_Buffer(1) * 16 + (Read_Buffer(2) / 16)
                                Call Channel_f_show(Read_Buffer, Channel_count)
                                Call Channel_f_option_show(Read_Buffer, Channel_count)
                                Call Option_show(Read_Buffer)
                            End If
                            If Rsr232_add = 64 Then

                                Dim nStart As Integer
                                Dim nEnd As Integer
                                Dim nStart1 As Integer
                                Dim nEnd1 As Integer
                                ' Read_Buffer(64) to (67) are data bytes 60 to 63 of the block at
                                ' 64, page 1 offsets &H7C to &H7F, which the &H70 write fills from
                                ' bytes 12 to 15.
                                nStart = Read_Buffer(64)
                                nEnd = Read_Buffer(66)
                                ' Both bits set shows Items(0), the first bit alone shows
                                ' Items(1), and a clear first bit leaves the row's cell unchanged.
                                ' The same rule repeats for rows 1 to 7.
                                If nStart And 1 Then
                                    If (nEnd And 1) Then
                                        信道表DataGridView.Item("频率偏移", 0).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 0).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart And 2 Then
                                    If (nEnd And 2) Then
                                        信道表DataGridView.Item("频率偏移", 1).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 1).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart And 4 Then
                                    If (nEnd And 4) Then
                                        信道表DataGridView.Item("频率偏移", 2).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 2).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart And 8 Then
                                    If (nEnd And 8) Then
                                        信道表DataGridView.Item("频率偏移", 3).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 3).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart And 16 Then ' 0x10
                                    If (nEnd And 16) Then
                                        信道表DataGridView.Item("频率偏移", 4).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 4).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart And 32 Then
                                    If (nEnd And 32) Then
                                        信道表DataGridView.Item("频率偏移", 5).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 5).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart And 64 Then
                                    If (nEnd And 64) Then
                                        信道表DataGridView.Item("频率偏移", 6).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 6).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart And 128 Then
                                    If (nEnd And 128) Then
                                        信道表DataGridView.Item("频率偏移", 7).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 7).Value = 频率偏移.Items(1)
                                    End If
                                End If

                                ' The second byte pair carries rows 8 to 15, bit 0 to bit 7.
                                nStart1 = Read_Buffer(65)
                                nEnd1 = Read_Buffer(67)
                                If nStart1 And 1 Then
                                    If (nEnd1 And 1) Then
                                        信道表DataGridView.Item("频率偏移", 8).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 8).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart1 And 2 Then
                                    If (nEnd1 And 2) Then
                                        信道表DataGridView.Item("频率偏移", 9).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 9).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart1 And 4 Then
                                    If (nEnd1 And 4) Then
                                        信道表DataGridView.Item("频率偏移", 10).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 10).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart1 And 8 Then
                                    If (nEnd1 And 8) Then
                                        信道表DataGridView.Item("频率偏移", 11).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 11).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart1 And 16 Then ' 0x10
                                    If (nEnd1 And 16) Then
                                        信道表DataGridView.Item("频率偏移", 12).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 12).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart1 And 32 Then
                                    If (nEnd1 And 32) Then
                                        信道表DataGridView.Item("频率偏移", 13).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 13).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart1 And 64 Then
                                    If (nEnd1 And 64) Then
                                        信道表DataGridView.Item("频率偏移", 14).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 14).Value = 频率偏移.Items(1)
                                    End If
                                End If
                                If nStart1 And 128 Then
                                    If (nEnd1 And 128) Then
                                        信道表DataGridView.Item("频率偏移", 15).Value = 频率偏移.Items(0)
                                    Else
                                        信道表DataGridView.Item("频率偏移", 15).Value = 频率偏移.Items(1)
                                    End If
                                End If
                            End If
                            ' Page 1 replies are finished above, so the four-channel display below
                            ' is skipped for them.
                            Channel_show_true = False
                        Else
                            Channel_show_true = False
                        End If
                        ' One 64-byte block covers four 16-byte channel records. Page 0 at address
                        ' &H40 gives channels 4 to 7.
                        If Channel_show_true = True Then '开始显示
                            Channel_count = Read_Buffer(1) * 16 + (Read_Buffer(2) / 16)
                            Call Channel_f_show(Read_Buffer, Channel_count)
                            Call Channel_f_option_show(Read_Buffer, Channel_count)
                            Channel_count = Channel_count + 1
                            Call Channel_f_show(Read_Buffer, Channel_count)
                            Call Channel_f_option_show(Read_Buffer, Channel_count)
                            Channel_count = Channel_count + 1
                            Call Channel_f_show(Read_Buffer, Channel_count)
                            Call Channel_f_option_show(Read_Buffer, Channel_count)
                            Channel_count = Channel_count + 1
                            Call Channel_f_show(Read_Buffer, Channel_count)
                            Call Channel_f_option_show(Read_Buffer, Channel_count)
                        End If
                        ' After a data block, the radio's next reply is a single acknowledgement
                        ' byte.
                        Rsr232_read_js = 1
                        SerialPort1.DiscardNull = True
                        SerialPort1.Write(Send_OK, 0, 1)

                    ' The address steps by 64 and wraps after &HC0, so each page takes four
                    ' blocks; page 0 at &HC0 moves to page 1 at address 0.
                    Case &H6
                        If Rsr232_add = &HC0 Then   '分4页显示
                            Rsr232_add = 0
                            Rsr232_page_add = Rsr232_page_add + 1
                        Else
                            Rsr232_add = Rsr232_add + 64
                        End If

                        ' After page 3 at &HC0 the page becomes 4, so 16 blocks have been read and
                        ' the end byte &H45 goes out instead of another request.
                        If Rsr232_page_add = 0 + 4 Then
                            SerialPort1.DiscardNull = False
                            SerialPort1.Write(Send_End, 0, 1)

                        Else
                            SerialPort1.DiscardNull = False
                            Rsr232_read_js = 16 * 4 + 4
                            Rsr232_write_add()
                            Threading.Thread.Sleep(&H64)
                        End If

                    ' &H46 ends the read: the state is reset, the port closed, the user told, and
                    ' the end flag set for Timer1 to give the buttons back.
                    Case &H46
                        Rsr232_page_add = 0
                        Rsr232_add = 0
                        Rsr232_status = 0
                        Rsr232_read_js = 1
                        SerialPort1.DiscardNull = True
                        SerialPort1.Close()
                        If 语言模式中文ToolStripMenuItem.Checked = True Then
                            Msg_text = "读频数据传输结束,感谢您对示例通讯产品的支持!!!"
                            Msg_title = "示例通讯"
                        Else
                            Msg_text = "Reading-frequency data transmission over, thank you for your support of Example Radio products!!!"
                            Msg_title = "Example Radio"
                        End If
                        MsgBox(Msg_text, MsgBoxStyle.OkOnly, Msg_title)
                        Rsr232_read_write_end_BJ = True
                    ' Any other first byte repeats the request for the same page and address,
                    ' which have not been advanced.
                    Case Else
                        SerialPort1.DiscardNull = False
                        Rsr232_read_js = 16 * 4 + 4
                        Rsr232_write_add()
                        Threading.Thread.Sleep(&H64)
                End Select

            ' State 4: each &H6 acknowledges the last block. The address then steps by 16 and
            ' wraps after &HF0, so each page has sixteen blocks.
            Case 4
                If Read_Buffer(0) = &H6 Then
                    If Rsr232_add = &HF0 Then
                        Rsr232_add = 0
                        Rsr232_page_add = Rsr232_page_add + 1
                    Else
                        Rsr232_add = Rsr232_add + 16
                    End If
                    Rsr232_read_js = 1
                    SerialPort1.DiscardNull = False
                    ' Page 0 at &H10 to &HF0 carries grid rows 0 to 14, and page 1 at address 0
                    ' carries row 15. Page 1 at &H10 to &H70 (except &H50) carries options, and
                    ' all other blocks are &HFF.
                    Select Case Rsr232_page_add
                        Case 0
                            Rsr232_Write("channel", Rsr232_page_add, Rsr232_add)
                        Case 1
                            Select Case Rsr232_add
                                Case 0
                                    Rsr232_Write("channel", Rsr232_page_add, Rsr232_add)
                                Case &H10
                                    Rsr232_Write("set_option", Rsr232_page_add, Rsr232_add)
                                Case &H20
                                    Rsr232_Write("set_option", Rsr232_page_add, Rsr232_add)
                                Case &H30
                                    Rsr232_Write("set_option", Rsr232_page_add, Rsr232_add)
                                Case &H40
                                    Rsr232_Write("set_option", Rsr232_page_add, Rsr232_add)
                                Case &H60
                                    Rsr232_Write("set_option", Rsr232_page_add, Rsr232_add)
                                Case &H70
                                    Rsr232_Write("set_option", Rsr232_page_add, Rsr232_add)
                                Case Else
                                    Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                            End Select
                        ' On page 3, blocks &H00 to &H30 are written, and reaching &H40 sends the
                        ' end byte instead of a block.
                        Case 3
                            Select Case Rsr232_add
                                Case &H40
                                    SerialPort1.DiscardNull = True
                                    SerialPort1.Write(Send_End, 0, 1)
                                Case Else
                                    Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                            End Select
                        Case Else
                            Rsr232_Write("write_0xff", Rsr232_page_add, Rsr232_add)
                    End Select
                ElseIf Read_Buffer(0) = &H46 Then     '结束
                    Rsr232_page_add = 0
                    Rsr232_add = 0
                    Rsr232_status = 0
                    Rsr232_read_js = 1
                    SerialPort1.DiscardNull = True
                    SerialPort1.Close()

                    If 语言模式中文ToolStripMenuItem.Checked = True Then
                        Msg_text = "写频数据传输结束,感谢您对示例通讯产品的支持!!!"
                        Msg_title = "示例通讯"
                    Else
                        Msg_text = "Write-frequency data transmission over, thank you for your support of Example Radio products!!!"
                        Msg_title = "Example Radio"
                    End If
                    MsgBox(Msg_text, MsgBoxStyle.OkOnly, Msg_title)
                    Rsr232_read_write_end_BJ = True
                Else
                    ' Any other byte is ignored, and state 4 waits for the next reply.
                    Exit Sub
                End If
        End Select
    End Sub

End Class
