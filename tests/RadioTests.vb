Imports Xunit

''' <summary>
''' The bytes that a write sends are built by Rsr232_Write_data; each block is checked by decoding
''' it back through the members that a read runs (Channel_f_show, Channel_f_option_show, Option_show).
''' </summary>
Public Class RadioTests
    ''' <summary>The 68-byte answer that state 3 reads, with a 16-byte block at Offset.</summary>
    Private Shared Sub Place(ByVal Answer() As Byte, ByVal Offset As Integer, ByVal Block() As Byte)
        ' Bytes 0 to 3 of the answer are skipped, so the block fills bytes 4+Offset to 19+Offset;
        ' Offset may run from 0 to 48.
        Block.CopyTo(Answer, 4 + Offset)
    End Sub

    <Fact>
    Public Sub ChannelRecord_DecodesBackToTheSameCells()
        Dim Main = Start()
        FillRow(Main, 0, "434.62500", "435.12500", "88.5", "D023N", Main.繁忙禁发.Items(0), Main.宽窄.Items(0))
        FillRow(Main, 3, "400.00000", "479.99375", "OFF", "D754I", Main.繁忙禁发.Items(1), Main.宽窄.Items(1))
        FillRow(Main, 15, "470.05000", "470.05000", "131.8", "100.0", Main.繁忙禁发.Items(0), Main.宽窄.Items(1))
        For Each Channel In New Integer() {1, 4, 16}
            Dim Expected = RowCells(Main, Channel - 1)
            Dim Answer(67) As Byte
            ' Channel 1 goes to page 0, address &H10, answer offset 16; channel 4 to page 0, &H40,
            ' offset 0; channel 16 to page 1, address 0, offset 0.
            Place(Answer, (Channel Mod 4) * 16, Main.Rsr232_Write_data("channel", Channel \ 16, (Channel Mod 16) * 16))
            ' Six Nothing cells clear the decoded columns; column 6 is left as it was, so Expected
            ' holds for it without decoding.
            FillRow(Main, Channel - 1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            Main.Channel_f_show(Answer, Channel)
            Main.Channel_f_option_show(Answer, Channel)
            Assert.Equal(Expected, RowCells(Main, Channel - 1))
        Next
        ' Pins the first twelve bytes of channel 1's record, so an encoding change shows up even
        ' if the decoding changes with it.
        Assert.Equal(New Byte() {&H0, &H25, &H46, &H43, &H0, &H25, &H51, &H43, &H75, &H3, &H13, &H28},
                     Main.Rsr232_Write_data("channel", 0, &H10).Take(12))
    End Sub

    <Fact>
    Public Sub EmptyRowAndUnreadBlocks_AreAllFF()
        Dim Main = Start()
        FillRow(Main, 1, Nothing, "435.00000", "88.5")
        ' Row 1 is channel 2, record &H20 on page 0; with its first cell empty the whole record is
        ' &HFF although its other cells hold values.
        Assert.Equal(Enumerable.Repeat(CByte(&HFF), 16), Main.Rsr232_Write_data("channel", 0, &H20))
        Assert.Equal(Enumerable.Repeat(CByte(&HFF), 16), Main.Rsr232_Write_data("set_option", 1, &H60))
        Assert.Equal(Enumerable.Repeat(CByte(&HFF), 16), Main.Rsr232_Write_data("write_0xff", 2, 0))
    End Sub

    <Fact>
    Public Sub OptionBlocks_DecodeBackToTheSameChoices()
        Dim Main = Start()
        Dim Boxes = {Main.发射限时ComboBox, Main.静噪级别ComboBox, Main.开机提示音ComboBox, Main.省电功能ComboBox, Main.ComboBox1, Main.ComboBox2}
        Dim Chosen = {40, 9, 1, 1, 2, 1}
        For i = 0 To 5
            Boxes(i).SelectedIndex = Chosen(i)
        Next
        Dim Answer(67) As Byte
        For Each Address In New Integer() {&H10, &H20, &H30}
            Place(Answer, Address, Main.Rsr232_Write_data("set_option", 1, Address))
        Next
        For i = 0 To 5
            Boxes(i).SelectedIndex = -1
        Next
        SetField(Main, "Channel_count", 16)
        Main.Option_show(Answer)
        Assert.Equal(Chosen, Boxes.Select(Function(Box) Box.SelectedIndex))
        ' A radio whose option bytes are still &HFF leaves every choice as it is.
        SetField(Main, "Channel_count", 16)
        Main.Option_show(Enumerable.Repeat(CByte(&HFF), 68).ToArray())
        Assert.Equal(Chosen, Boxes.Select(Function(Box) Box.SelectedIndex))
        Main.ComboBox2.SelectedIndex = 0
        ' Byte &HE of the &H10 block follows ComboBox2: with index 0 it is 6.
        Assert.Equal(6, Main.Rsr232_Write_data("set_option", 1, &H10)(&HE))
    End Sub

    <Fact>
    Public Sub OffsetBlock_HasTheBitsOfEachRow()
        Dim Main = Start()
        Main.信道表DataGridView.Item("频率偏移", 0).Value = Main.频率偏移.Items(0)
        Main.信道表DataGridView.Item("频率偏移", 9).Value = Main.频率偏移.Items(1)
        Main.信道表DataGridView.Item("频率偏移", 15).Value = Main.频率偏移.Items(0)
        ' Row r is bit r Mod 8 of byte r \ 8: &H17C is &H01 for row 0, &H17D is &H02 Or &H80 =
        ' &H82 for rows 9 and 15, and &H17F leaves out row 9, which holds Items(1).
        Dim Block = Main.Rsr232_Write_data("set_option", 1, &H70)
        ' &H17C, &H17D: the row has a value; &H17E, &H17F: it is Items(0).
        Assert.Equal(New Byte() {&H1, &H82, &H1, &H80}, Block.Skip(12))
        Assert.Equal(Enumerable.Repeat(CByte(&HFF), 12), Block.Take(12))
    End Sub

    <Fact>
    Public Sub SetOption_FromAnotherThread_GoesThroughInvoke()
        Dim Main = Start()
        ' WaitFor keeps the UI thread pumping messages, which a call marshalled through Invoke
        ' needs in order to complete.
        Dim Reader As New Threading.Thread(Sub() Main.Delegate_Set_Option("Read", "静噪级别", "7"))
        Reader.Start()
        WaitFor(Function() Not Reader.IsAlive)
        Assert.Equal(7, Main.静噪级别ComboBox.SelectedIndex)
        ' In "Write" mode on the UI thread the box ends at -1 instead of selecting the given item.
        Main.Delegate_Set_Option("Write", "键设定", Main.ComboBox2.Items(1))
        Assert.Equal(-1, Main.ComboBox2.SelectedIndex)
    End Sub

    <Fact>
    Public Sub ReadAndWrite_WithoutARadioPort_SayTheyCannotOpenIt()
        Dim Main = Start()
        Dim Captions As New List(Of String)
        Dim Keep As Action(Of Form) = Sub(Box)
                                          Captions.Add(Box.Text)
                                          Answer(DialogResult.OK)(Box)
                                      End Sub
        ' For each command the first new window is answered Yes and the second, whose caption is
        ' kept, OK; afterwards the buttons and status are back to idle.
        Later(Answer(DialogResult.Yes), Keep)
        Main.从对讲机读取数据RToolStripMenuItem.PerformClick()
        Later(Answer(DialogResult.Yes), Keep)
        Main.ToolStripButton11.PerformClick()
        Assert.Equal({"示例通讯", "示例通讯"}, Captions)
        Assert.True(Main.读频Button.Enabled And Main.写频Button.Enabled)
        Assert.False(Main.取消Button.Enabled)
        Assert.Equal(0, Field(Main, "Rsr232_status"))
    End Sub

    <Fact>
    Public Sub TimerTick_AfterTheEnd_GivesTheButtonsBack()
        Dim Main = Start()
        Main.读频Button.Enabled = False
        Main.写频Button.Enabled = False
        Main.取消Button.Enabled = True
        ' Nothing is called here: the changes asserted below must come from the form's timer
        ' ticking while WaitFor pumps messages.
        SetField(Main, "Progress_show_value", 500)
        SetField(Main, "Rsr232_read_write_end_BJ", True)
        WaitFor(Function() Main.读频Button.Enabled)
        Assert.True(Main.读频Button.Enabled And Main.写频Button.Enabled)
        Assert.False(Main.取消Button.Enabled)
        Assert.False(Field(Main, "Rsr232_read_write_end_BJ"))
        Assert.Equal(Main.ProgressBar1.Maximum, Main.ProgressBar1.Value)
    End Sub

    <Fact>
    Public Sub Cancel_EndsTheTransfer()
        Dim Main = Start()
        Main.读频Button.Enabled = False
        Main.写频Button.Enabled = False
        Main.取消Button.Enabled = True
        SetField(Main, "Rsr232_status", 3)
        SetField(Main, "Rsr232_page_add", CByte(2))
        SetField(Main, "Rsr232_add", CByte(64))
        SetField(Main, "Rsr232_read_js", 68)
        SetField(Main, "Progress_show_value", 30)
        Main.取消Button.PerformClick()
        ' Status, page and address go back to 0 and the read counter to 1.
        Assert.Equal({0, 0, 0, 1}, {Field(Main, "Rsr232_status"), Field(Main, "Rsr232_page_add"), Field(Main, "Rsr232_add"), Field(Main, "Rsr232_read_js")}.Select(Function(v) CInt(v)))
        Assert.True(Main.读频Button.Enabled And Main.写频Button.Enabled)
        Assert.False(Main.取消Button.Enabled)
        ' The condition is never true, so this always pumps for the full three seconds, letting
        ' pending ticks run before the progress bar is checked for 0.
        WaitFor(Function() False)
        Assert.Equal(0, Main.ProgressBar1.Value)
    End Sub
End Class
