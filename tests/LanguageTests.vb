Imports Xunit

''' <summary>
''' Each test opens its own window with Start, switches language through the menus and checks texts,
''' list items and the values already chosen.
''' </summary>
Public Class LanguageTests
    <Fact>
    Public Sub EnglishThenChinese_SwitchesEveryTextAndKeepsEveryValue()
        Dim Main = Start()
        ' The last three cells get item objects; after the switch row 0 reads "H", "N", "YES", so
        ' filled cells follow the list columns' new items.
        FillRow(Main, 0, "434.62500", "435.12500", "88.5", "D023N", Main.繁忙禁发.Items(0), Main.宽窄.Items(1), Main.频率偏移.Items(0))
        FillRow(Main, 7, "401.00000", "402.00000", "OFF", "D754I", Main.繁忙禁发.Items(1), Main.宽窄.Items(0), Main.频率偏移.Items(1))
        Dim Boxes = {Main.发射限时ComboBox, Main.静噪级别ComboBox, Main.开机提示音ComboBox, Main.省电功能ComboBox, Main.ComboBox1, Main.ComboBox2}
        Dim Chosen = {0, 4, 1, 0, 2, 1}
        ' These indexes must survive English and back again; ComboBox1 at index 2 reads "English",
        ' then "英文".
        For i = 0 To 5
            Boxes(i).SelectedIndex = Chosen(i)
        Next
        Dim Title = Main.Text

        ' The check mark goes to 语言模式英语ToolStripMenuItem1, not to the clicked item, and the title
        ' must stay as it was.
        Main.EnglishToolStripMenuItem.PerformClick()
        Assert.Equal({"File(&F)", "Read From Radio(&R)", "Read", "RX Freq", "TX Time Limit", "Open"},
                     {Main.文件FToolStripMenuItem1.Text, Main.从对讲机读取数据RToolStripMenuItem.Text, Main.读频Button.Text,
                      Main.接收频率.HeaderText, Main.Label4.Text, Main.ToolStripButton7.ToolTipText})
        Assert.Equal({"OFF", "ON", "English", "Scan"}, {Main.发射限时ComboBox.Text, Main.开机提示音ComboBox.Text, Main.ComboBox1.Text, Main.ComboBox2.Text})
        Assert.Equal(New Object() {"434.62500", "435.12500", "88.5", "D023N", "H", "N", "YES"}, RowCells(Main, 0))
        Assert.True(Main.语言模式英语ToolStripMenuItem1.Checked)
        Assert.Equal(Title, Main.Text)

        Main.语言模式中文ToolStripMenuItem.PerformClick()
        Assert.Equal({"文件(&F)", "读频", "接收频率", "发射限时"}, {Main.文件FToolStripMenuItem1.Text, Main.读频Button.Text, Main.接收频率.HeaderText, Main.Label4.Text})
        Assert.Equal(Chosen, Boxes.Select(Function(Box) Box.SelectedIndex))
        Assert.Equal({"关", "开", "英文"}, {Main.发射限时ComboBox.Text, Main.开机提示音ComboBox.Text, Main.ComboBox1.Text})
        ' Row 7 holds Items(1), Items(0), Items(1) in its last three columns, read back as "低",
        ' "宽", "否".
        Assert.Equal(New Object() {"401.00000", "402.00000", "OFF", "D754I", "低", "宽", "否"}, RowCells(Main, 7))
        Assert.Equal(Title, Main.Text)
        Assert.Equal("中文", Main.语言模式.Text)
    End Sub

    <Fact>
    Public Sub Switching_WhileAnEmptyListCellIsEdited_KeepsRunning()
        Dim Main = Start()
        Main.信道表DataGridView.Focus()
        Main.信道表DataGridView.CurrentCell = Main.信道表DataGridView.Item(2, 0)
        ' The empty cell at column 2 of row 0 is put in edit mode so each switch runs with an
        ' editor open; the test needs only no exception and 繁忙禁发's new items.
        Main.信道表DataGridView.BeginEdit(True)
        Assert.True(Main.信道表DataGridView.IsCurrentCellInEditMode)

        Main.EnglishToolStripMenuItem.PerformClick()
        Assert.Equal({"H", "L"}, Main.繁忙禁发.Items.Cast(Of Object))
        Main.信道表DataGridView.BeginEdit(True)
        Main.中文ToolStripMenuItem.PerformClick()
        Assert.Equal({"高", "低"}, Main.繁忙禁发.Items.Cast(Of Object))
    End Sub
End Class
