Imports _3107写频软件_XP_
Imports Xunit

Public Class MenuTests
    <Fact>
    Public Sub Com1AfterCom4_LeavesOnlyCom1()
        Dim Main = Start()
        ' Of the five port items only the last one clicked stays checked, and the serial port and
        ' both labels take its name.
        Main.ToolStripMenuItem2.PerformClick()
        Main.通信端口COM1ToolStripMenuItem1.PerformClick()
        Assert.Equal({True, False, False, False, False},
                     {Main.通信端口COM1ToolStripMenuItem1, Main.通信端口COM2ToolStripMenuItem1, Main.ToolStripMenuItem1, Main.ToolStripMenuItem2, Main.ToolStripMenuItem3}.Select(Function(Item) Item.Checked))
        Assert.Equal({"COM1", "COM1", "COM1"}, {Main.SerialPort1.PortName, Main.端口显示ToolStripLabel3.Text, Main.端口状态1ToolStripStatusLabel1.Text})
    End Sub

    <Fact>
    Public Sub OptionalFeatures_ShowsTheChoicesAndOkWritesThemBack()
        Dim Main = Start()
        Main.发射限时ComboBox.SelectedIndex = 2
        Main.静噪级别ComboBox.SelectedIndex = 5
        Main.开机提示音ComboBox.SelectedIndex = 1
        Main.省电功能ComboBox.SelectedIndex = 0
        Dim Shown As String() = Nothing
        ' Armed before the click, since the dialog is modal and PerformClick returns only after it
        ' closes; the step runs from a timer ticking inside that modal loop.
        Later(Sub(Dialog)
                  Dim Features = CType(Dialog, 可选功能)
                  Shown = {Features.发射限时ComboBox.Text, Features.静噪级别ComboBox.Text, Features.开机提示音ComboBox.Text, Features.省电功能ComboBox.Text}
                  Features.静噪级别ComboBox.SelectedIndex = 8
                  Features.开机提示音ComboBox.SelectedIndex = 0
                  Features.Button1.PerformClick()
              End Sub)
        Main.可选功能ToolStripMenuItem.PerformClick()
        ' Main's indexes 2, 5, 1, 0 show as "30", "5", "开", "关"; the dialog sets indexes 8 and 0,
        ' and Button1 carries them back while the other two stay.
        Assert.Equal({"30", "5", "开", "关"}, Shown)
        Assert.Equal({"30", "8", "关", "关"}, {Main.发射限时ComboBox.Text, Main.静噪级别ComboBox.Text, Main.开机提示音ComboBox.Text, Main.省电功能ComboBox.Text})
    End Sub

    <Fact>
    Public Sub FrequencyRange_OnlyTheRightPasswordEnablesTheBoxes()
        Dim Main = Start()
        Dim AfterWrong As Boolean = True
        Dim Messages As New List(Of String)
        Dim Keep As Action(Of Form) = Sub(Box)
                                          Messages.Add(Box.Text)
                                          Answer(DialogResult.OK)(Box)
                                      End Sub
        Later(Sub(Dialog)
                  Dim Range = CType(Dialog, 更改频率范围)
                  Range.TextBox1.Text = "123456"
                  ' Armed inside the dialog's step because each Button1 click opens its own modal
                  ' message box, which Keep closes with OK.
                  Later(Keep)
                  Range.Button1.PerformClick()
                  ' Read once the wrong password's box has closed: neither frequency box may be
                  ' enabled yet.
                  AfterWrong = Main.最小频点TextBox.Enabled Or Main.最大频点TextBox.Enabled
                  Range.TextBox1.Text = "888888"
                  Later(Keep)
                  Range.Button1.PerformClick()
              End Sub)
        Main.更改频率范围ToolStripMenuItem1.PerformClick()
        Assert.False(AfterWrong)
        ' The right and the wrong password both show a box captioned "TG-360".
        Assert.Equal({"TG-360", "TG-360"}, Messages)
        Assert.True(Main.最小频点TextBox.Enabled And Main.最大频点TextBox.Enabled)
    End Sub

    <Fact>
    Public Sub KeySetting_FocusesTheKeyList()
        Dim Main = Start()
        ' Focus lands only in an active window and arrives later, so WaitFor pumps messages for up
        ' to three seconds.
        Main.Activate()
        Main.键设定KToolStripMenuItem1.PerformClick()
        WaitFor(Function() Main.ComboBox2.Focused)
        Assert.True(Main.ComboBox2.Focused)
        Assert.True(Main.ComboBox2.DroppedDown)
        ' Closes the list again.
        Main.ComboBox2.DroppedDown = False
    End Sub

    <Fact>
    Public Sub About_OpensTheAboutBox()
        Dim Main = Start()
        Dim Shown As Form = Nothing
        Later(Sub(Dialog)
                  Shown = Dialog
                  CType(Dialog, 关于KGP55D).Button1.PerformClick()
              End Sub)
        Main.关于KGP55DAToolStripMenuItem.PerformClick()
        Assert.IsType(Of 关于KGP55D)(Shown)
    End Sub
End Class
