' Decodes channel records and menu settings from a serial read buffer into the channel grid and
' option boxes, and handles the file and dialog menu items. Each channel record is 16 bytes
' starting at 4 + (n Mod 4)*16, so a buffer holds four slots. Channel_f_option_show checks the
' receive-frequency cell that Channel_f_show fills, so for the same channel it only decodes after
' that call. Option_show moves the shared Channel_count forward as it reads. 保存文件 and the open
' handler share one text layout, and both use 单元格选项 and 选项列表 for the three choice columns and the
' option line.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "==============读取信道表数据=逆序============================"
    ''' <summary>
    ''' Channel n is written to grid row n-1 and read from slot n Mod 4, so channels 1, 2, 3 and 4
    ''' use slots 1, 2, 3 and 0. The record's first four bytes are the receive frequency and the
    ''' next four the transmit frequency, each stored low byte first as packed BCD.
    ''' </summary>
    Public Sub Channel_f_show(ByVal Rsr232_read_buffe_show, ByVal Channel_count_show)

        '处理信道表数据的函数
        If Channel_count_show = 0 Then Exit Sub
        Dim value As String = ""
        Dim MyString_ As String
        Dim MyString_show1 As String
        Dim MyString_show2 As String
        '得到第一个 16位BCD 码数据
        If Rsr232_read_buffe_show(4 + (Channel_count_show Mod 4) * 16) = 255 Then
            Exit Sub
        Else
            Dim cj As Integer = 4 + (Channel_count_show Mod 4) * 16
            Dim cj_1 As Integer = 12 + (Channel_count_show Mod 4) * 16
            Dim cj_begin As Integer

            ' Each byte is appended as two hex characters, so value holds the record bytes in
            ' buffer order, two characters per byte.
            For cj_begin = cj To cj_1


                If Rsr232_read_buffe_show(cj_begin) = 0 Then
                    MyString_ = "00"
                    value = value + MyString_

                Else
                    If Rsr232_read_buffe_show(cj_begin) > 9 Then
                        MyString_ = Hex(Rsr232_read_buffe_show(cj_begin))
                        value = value + MyString_
                    Else
                        MyString_ = Hex(Rsr232_read_buffe_show(cj_begin))
                        value = value + "0" + MyString_
                    End If

                End If
            Next

            ' Reversing the byte pairs puts the most significant BCD byte first, and the eight
            ' digits are split 3.5. For example, bytes 00 25 50 43 give "00255043", reversed to
            ' "43502500" and shown as 435.02500.
            MyString_show1 = value.Substring(6, 2) + value.Substring(4, 2) + value.Substring(2, 2) + value.Substring(0, 2)
            MyString_ = MyString_show1.Substring(0, 3)
            MyString_show2 = MyString_show1.Substring(3, 5)
            MyString_show1 = MyString_ + "." + MyString_show2

            ' The transmit frequency comes from record bytes 4 to 7 and is decoded the same way.
            MyString_show2 = value.Substring(14, 2) + value.Substring(12, 2) + value.Substring(10, 2) + value.Substring(8, 2)
            MyString_ = MyString_show2.Substring(0, 3)
            MyString_show2 = MyString_show2.Substring(3, 5)
            MyString_show2 = MyString_ + "." + MyString_show2
            信道表DataGridView.Item("接收频率", Channel_count_show - 1).Value = MyString_show1
            信道表DataGridView.Item("发射频率", Channel_count_show - 1).Value = MyString_show2
        End If


    End Sub

    ''' <summary>
    ''' Decodes the rest of the same record: the tone at record bytes 8-9, the second tone at 10-11
    ''' and the flags at byte 13. It exits when the receive-frequency cell is empty or Nothing,
    ''' because Nothing = "" is True in VB.
    ''' </summary>
    Public Sub Channel_f_option_show(ByVal Rsr232_read_buffe_show, ByVal Channel_count_show)
        Dim i As Integer
        Dim b As Integer
        Dim h As Byte
        Dim d As Integer
        Dim Qtdqt_text As String = "OFF"
        If Channel_count_show = 0 Then Exit Sub '检查是否存在接收的频率
        If 信道表DataGridView.Item("接收频率", Channel_count_show - 1).Value = "" Then Exit Sub
        'qt/dt解码
        If 255 = Rsr232_read_buffe_show(12 + (Channel_count_show Mod 4) * 16) Then
            信道表DataGridView.Item("QTDQT解码", Channel_count_show - 1).Value = "OFF"
        Else
            ' The tone word is high*256+low.
            b = Rsr232_read_buffe_show(13 + (Channel_count_show Mod 4) * 16) * 256 + Rsr232_read_buffe_show(12 + (Channel_count_show Mod 4) * 16)
            ' Bit 0 of the high byte is also bit 8 of the code, so it is masked off before the
            ' type test. A value of 40 (&H28) gives a D code ending in N, 168 (&HA8) one ending in
            ' I, and anything else is read as a decimal value in tenths.
            h = Rsr232_read_buffe_show(13 + (Channel_count_show Mod 4) * 16) And &HFE
            If h = 40 Then
                ' The 9-bit code is split into three octal digits from bits 8-6, 5-3 and 2-0. For
                ' example, high &H29 and low &H13 give b = &H2913 and h = 40, so the digits are 4,
                ' 2 and 3 and the text is D423N.
                d = (b And &H1C0) / 64
                i = (b And &H38) / 8
                b = b And &H7
                Qtdqt_text = "D" + d.ToString + i.ToString + b.ToString + "N"
            ElseIf h = 168 Then
                d = (b And &H1C0) / 64
                i = (b And &H38) / 8
                b = b And &H7
                Qtdqt_text = "D" + d.ToString + i.ToString + b.ToString + "I"
            Else
                ' Assigning the Integer to the String gives its decimal text, and a point is put
                ' before the last digit, so 885 becomes "88.5" and 1318 becomes "131.8".
                Qtdqt_text = b
                If Qtdqt_text.Length = 3 Then
                    Qtdqt_text = Qtdqt_text.Substring(0, 2) + "." + Qtdqt_text.Substring(2, 1)
                Else
                    Qtdqt_text = Qtdqt_text.Substring(0, 3) + "." + Qtdqt_text.Substring(3, 1)
                End If
            End If
            信道表DataGridView.Item("QTDQT解码", Channel_count_show - 1).Value = Qtdqt_text
        End If


        'qt/dt解码1

        If 255 = Rsr232_read_buffe_show(14 + (Channel_count_show Mod 4) * 16) Then
            信道表DataGridView.Item("QTDQT解码1", Channel_count_show - 1).Value = "OFF"
        Else
            ' The second tone field repeats the same decoding on record bytes 10-11 and writes to
            ' QTDQT解码1.
            b = Rsr232_read_buffe_show(15 + (Channel_count_show Mod 4) * 16) * 256 + Rsr232_read_buffe_show(14 + (Channel_count_show Mod 4) * 16)
            h = Rsr232_read_buffe_show(15 + (Channel_count_show Mod 4) * 16) And &HFE
            If h = 40 Then
                d = (b And &H1C0) / 64
                i = (b And &H38) / 8
                b = b And &H7
                Qtdqt_text = "D" + d.ToString + i.ToString + b.ToString + "N"
            ElseIf h = 168 Then
                d = (b And &H1C0) / 64
                i = (b And &H38) / 8
                b = b And &H7
                Qtdqt_text = "D" + d.ToString + i.ToString + b.ToString + "I"
            Else
                Qtdqt_text = b
                If Qtdqt_text.Length = 3 Then
                    Qtdqt_text = Qtdqt_text.Substring(0, 2) + "." + Qtdqt_text.Substring(2, 1)
                Else
                    Qtdqt_text = Qtdqt_text.Substring(0, 3) + "." + Qtdqt_text.Substring(3, 1)
                End If
            End If
            信道表DataGridView.Item("QTDQT解码1", Channel_count_show - 1).Value = Qtdqt_text
        End If


        '繁忙禁发
        Dim Busy_bit As Object
        ' The flag byte is record byte 13. Bit &H20 selects 繁忙禁发 item 0 when set and item 1 when
        ' clear, and bit &H10 below does the same for 宽窄.
        Busy_bit = Rsr232_read_buffe_show(17 + (Channel_count_show Mod 4) * 16) And &H20
        If Busy_bit = 32 Then
            信道表DataGridView.Item("繁忙禁发", Channel_count_show - 1).Value = 繁忙禁发.Items(0)
        ElseIf Busy_bit = 0 Then
            信道表DataGridView.Item("繁忙禁发", Channel_count_show - 1).Value = 繁忙禁发.Items(1)
        End If

        '宽窄
        Dim Width_bit As Object
        Width_bit = Rsr232_read_buffe_show(17 + (Channel_count_show Mod 4) * 16) And &H10
        If Width_bit = 16 Then
            信道表DataGridView.Item("宽窄", Channel_count_show - 1).Value = 宽窄.Items(0)
        ElseIf Width_bit = 0 Then
            信道表DataGridView.Item("宽窄", Channel_count_show - 1).Value = 宽窄.Items(1)
        End If
    End Sub

#End Region
#Region "==============菜单项========================================================================================================================================"
    ''' <summary>
    ''' Raises the shared Channel_count by one before each of the first three groups, so each group
    ''' reads from the next slot, and the count ends three higher. For example, entering with 16,
    ''' the key setting reads byte 18+16 = 34, the voice notice reads byte 19+32 = 51, and the last
    ''' four settings read bytes 58, 57, 56 and 52 of slot 3.
    ''' </summary>
    Public Sub Option_show(ByVal Rsr232_read_buffe)

        Channel_count = Channel_count + 1

        '键设定
        Select Case Rsr232_read_buffe(18 + (Channel_count Mod 4) * 16)
            ' Only the listed codes are recognised. Any other byte matches no Case, so
            ' Delegate_Set_Option is not called for that setting.
            Case 6
                Delegate_Set_Option("Read", "键设定", ComboBox2.Items(0))
            Case 8
                Delegate_Set_Option("Read", "键设定", ComboBox2.Items(1))
        End Select
        '语音通知
        Channel_count = Channel_count + 1
        Select Case Rsr232_read_buffe(19 + (Channel_count Mod 4) * 16)
            Case 0
                Delegate_Set_Option("Read", "语音通知", ComboBox1.Items(0))
            Case 1
                Delegate_Set_Option("Read", "语音通知", ComboBox1.Items(1))
            Case 2
                Delegate_Set_Option("Read", "语音通知", ComboBox1.Items(2))
        End Select

        '开机提示音
        Channel_count = Channel_count + 1
        ' The squelch and timeout bytes are used directly as ComboBox indexes below; a byte at or
        ' above Items.Count, such as an unset &HFF, leaves the setting untouched.
        Select Case Rsr232_read_buffe(10 + (Channel_count Mod 4) * 16)
            Case 1
                Delegate_Set_Option("Read", "开机提示音", 开机提示音ComboBox.Items(1))
            Case 0
                Delegate_Set_Option("Read", "开机提示音", 开机提示音ComboBox.Items(0))
        End Select

        '省电功能
        Select Case Rsr232_read_buffe(9 + (Channel_count Mod 4) * 16)
            Case 0
                Delegate_Set_Option("Read", "省电功能", 省电功能ComboBox.Items(0))
            Case 1
                Delegate_Set_Option("Read", "省电功能", 省电功能ComboBox.Items(1))
        End Select

        '静噪级别
        If Rsr232_read_buffe(8 + (Channel_count Mod 4) * 16) < 静噪级别ComboBox.Items.Count Then Delegate_Set_Option("Read", "静噪级别", 静噪级别ComboBox.Items(Rsr232_read_buffe(8 + (Channel_count Mod 4) * 16)))
        '发射限时
        If Rsr232_read_buffe(4 + (Channel_count Mod 4) * 16) < 发射限时ComboBox.Items.Count Then Delegate_Set_Option("Read", "发射限时", 发射限时ComboBox.Items(Rsr232_read_buffe(4 + (Channel_count Mod 4) * 16)))
    End Sub

    ''' <summary>
    ''' Stays empty until a file is opened or saved, and while it is empty, Save goes through Save
    ''' As.
    ''' </summary>
    Dim 文件名 As String = ""   '最近打开或保存的文件
    Const 文件类型 As String = "*.txt|*.txt|*.*|*.*"

    ''' <summary>
    ''' Clears every cell value in the grid, while the option lists and 文件名 keep their current
    ''' values.
    ''' </summary>
    Private Sub 新建ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新建ToolStripMenuItem1.Click, ToolStripButton4.Click
        For Each Row As DataGridViewRow In 信道表DataGridView.Rows
            For Each Cell As DataGridViewCell In Row.Cells
                Cell.Value = Nothing
            Next
        Next
    End Sub

    ''' <summary>
    ''' A file is plain text: a line for each of the 16 rows with its seven cells, 繁忙禁发, 宽窄 and
    ''' 频率偏移 as the item's index, then a line with the selected index of each option list.
    ''' </summary>
    Private Sub 打开OToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开OToolStripMenuItem.Click, ToolStripButton7.Click
        Dim Row As Integer
        Dim c As Integer
        OpenFileDialog1.Filter = 文件类型
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        文件名 = OpenFileDialog1.FileName
        ' The file needs at least 17 lines and seven fields on each row line, or the indexing
        ' below throws.
        Dim Lines() As String = IO.File.ReadAllLines(文件名)
        For Row = 0 To 15
            Dim Cells() As String = Lines(Row).Split(",")
            For c = 0 To 6
                ' Columns 4 to 6 hold item indexes passed to 单元格选项, with an empty field sent as
                ' -1. Columns 0 to 3 are plain text, and an empty field becomes Nothing.
                If c >= 4 Then
                    单元格选项(信道表DataGridView.Item(c, Row), If(Cells(c) = "", -1, CInt(Cells(c))))
                ElseIf Cells(c) = "" Then
                    信道表DataGridView.Item(c, Row).Value = Nothing
                Else
                    信道表DataGridView.Item(c, Row).Value = Cells(c)
                End If
            Next
        Next
        Dim Options() As String = Lines(16).Split(",")
        ' The six fields are option-list indexes, converted from String to Integer on assignment,
        ' so a non-numeric field throws.
        For c = 0 To 5
            选项列表()(c).SelectedIndex = Options(c)
        Next
    End Sub

    Private Sub 另存为AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为AToolStripMenuItem.Click
        SaveFileDialog1.Filter = 文件类型
        ' Cancelling leaves 文件名 and the file untouched.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            文件名 = SaveFileDialog1.FileName
            保存文件()
        End If
    End Sub

    Private Sub 保存SToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存SToolStripMenuItem.Click, ToolStripButton8.Click
        If 文件名 = "" Then
            另存为AToolStripMenuItem_Click(sender, e)
        Else
            保存文件()
        End If
    End Sub

    ''' <summary>
    ''' Writes the layout the open handler reads back: one line for each grid row, placed by its
    ''' index, and then the option indexes in the 17th line.
    ''' </summary>
    Private Sub 保存文件()
        Dim Lines(16) As String
        ' The array is reused for every row, and all seven entries are overwritten before each
        ' Join, so no value carries over from the previous row.
        Dim Cells(6) As String
        Dim c As Integer
        For Each Row As DataGridViewRow In 信道表DataGridView.Rows
            For c = 0 To 6
                If c < 4 Then
                    ' Concatenating with "" turns a Nothing value into an empty field.
                    Cells(c) = Row.Cells(c).Value & ""
                ElseIf 单元格选项(Row.Cells(c)) < 0 Then
                    Cells(c) = ""
                Else
                    Cells(c) = 单元格选项(Row.Cells(c))
                End If
            Next
            Lines(Row.Index) = String.Join(",", Cells)
        Next
        Lines(16) = String.Join(",", Array.ConvertAll(选项列表(), Function(Box) Box.SelectedIndex.ToString()))
        ' WriteAllLines replaces any existing file of that name.
        IO.File.WriteAllLines(文件名, Lines)
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so this handler returns only after 可选功能 closes.
    ''' </summary>
    Private Sub 可选功能ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 可选功能ToolStripMenuItem.Click
        可选功能.ShowDialog()
    End Sub

    ''' <summary>
    ''' The key setting is the main window's ComboBox2: the item opens its list.
    ''' </summary>
    Private Sub 键设定KToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 键设定KToolStripMenuItem1.Click
        ComboBox2.Focus()
        ComboBox2.DroppedDown = True
    End Sub

    Private Sub 更改频率范围ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 更改频率范围ToolStripMenuItem1.Click
        更改频率范围.ShowDialog()
    End Sub

    Private Sub 关于KGP55DAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于KGP55DAToolStripMenuItem.Click
        关于KGP55D.ShowDialog()
    End Sub
#End Region
End Class
