Imports Xunit

''' <summary>
''' These tests drive the main form only through its menu items, toolbar buttons and combo boxes,
''' the way a user would. Each test starts a fresh form with Start. Any dialog a click will open is
''' answered by an action queued with Later before that click. The tests check new, save, save-as,
''' open, cancel and exit, including a file saved in English and reopened in Chinese.
''' </summary>
Public Class FileTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own GUID-named
    ''' temp file.
    ''' </summary>
    Private ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() + ".txt")

    ''' <summary>Accepts a file dialog with the file name that the form's dialog already holds.</summary>
    Private ReadOnly Accept As Action(Of Form) = Sub(Dialog) Dialog.AcceptButton.PerformClick()

    <Fact>
    Public Sub New_EmptiesTheTable()
        Dim Main = Start()
        FillRow(Main, 2, "434.62500", "435.12500", "88.5", "D023N", Main.繁忙禁发.Items(0), Main.宽窄.Items(1), Main.频率偏移.Items(0))
        ' Row 2 was filled first so clearing has values to remove; afterwards every cell of every
        ' row must be Nothing.
        Main.ToolStripButton4.PerformClick()
        Assert.All(Main.信道表DataGridView.Rows.Cast(Of DataGridViewRow).SelectMany(Function(Row) Row.Cells.Cast(Of DataGridViewCell)),
                   Sub(Cell) Assert.Null(Cell.Value))
    End Sub

    <Fact>
    Public Sub SavedInEnglish_OpensTheSameInChinese()
        Dim Main = Start()
        FillRow(Main, 0, "434.62500", "435.12500", "88.5", "D023N", Main.繁忙禁发.Items(0), Main.宽窄.Items(1), Main.频率偏移.Items(0))
        FillRow(Main, 15, "401.00000", "402.00000", "OFF")
        Main.静噪级别ComboBox.SelectedIndex = 3
        Main.ComboBox1.SelectedIndex = 1
        ' The cells are captured before the language switch, so the reopened table is compared
        ' with the values as entered.
        Dim Rows = Enumerable.Range(0, 16).Select(Function(Row) RowCells(Main, Row)).ToList()
        Main.EnglishToolStripMenuItem.PerformClick()
        Main.SaveFileDialog1.FileName = Path
        ' The answer is queued before the click, because the click does not return while the
        ' dialog is open.
        Later(Accept)
        Main.另存为AToolStripMenuItem.PerformClick()
        Main.中文ToolStripMenuItem.PerformClick()
        Main.新建ToolStripMenuItem1.PerformClick()
        ' Resetting to -1 means the 3 asserted later can only come from the opened file.
        Main.静噪级别ComboBox.SelectedIndex = -1
        Main.OpenFileDialog1.FileName = Path
        Later(Accept)
        Main.打开OToolStripMenuItem.PerformClick()
        Assert.Equal(Rows, Enumerable.Range(0, 16).Select(Function(Row) RowCells(Main, Row)))
        ' Only 静噪级别 and ComboBox1 were set, so the other four boxes must stay at -1.
        Assert.Equal({-1, 3, -1, -1, 1, -1}, {Main.发射限时ComboBox, Main.静噪级别ComboBox, Main.开机提示音ComboBox, Main.省电功能ComboBox, Main.ComboBox1, Main.ComboBox2}.Select(Function(Box) Box.SelectedIndex))
        ' Save now writes to the file just opened, without asking.
        Main.信道表DataGridView.Item(0, 1).Value = "433.00000"
        Main.ToolStripButton8.PerformClick()
        ' Row 1 was empty before, so only its first field has text and the other six are empty.
        Assert.Equal("433.00000,,,,,,", IO.File.ReadAllLines(Path)(1))
        IO.File.Delete(Path)
    End Sub

    <Fact>
    Public Sub SaveWithoutAFile_AsksForOne()
        Dim Main = Start()
        Dim Asked As Form = Nothing
        Main.SaveFileDialog1.FileName = Path
        Later(Sub(Dialog)
                  Asked = Dialog
                  Dialog.CancelButton.PerformClick()
              End Sub)
        Main.保存SToolStripMenuItem.PerformClick()
        Assert.NotNull(Asked)
        ' Cancelling the dialog must leave no file written.
        Assert.False(IO.File.Exists(Path))
    End Sub

    <Fact>
    Public Sub CancelledOpen_LeavesTheTable()
        Dim Main = Start()
        FillRow(Main, 0, "434.62500", "435.12500", "88.5")
        ' The file exists so the dialog holds a real name, yet the cancel must leave row 0
        ' unchanged.
        IO.File.WriteAllText(Path, "")
        Main.OpenFileDialog1.FileName = Path
        Later(Sub(Dialog) Dialog.CancelButton.PerformClick())
        Main.ToolStripButton7.PerformClick()
        Assert.Equal(New Object() {"434.62500", "435.12500", "88.5", Nothing, Nothing, Nothing, Nothing}, RowCells(Main, 0))
        IO.File.Delete(Path)
    End Sub

    <Fact>
    Public Sub Exit_AnsweredNoStays_YesCloses()
        Dim Main = Start()
        ' Answering No keeps the form visible; answering Yes through 退出Button must close and
        ' dispose it.
        Later(Answer(DialogResult.No))
        Main.退出XToolStripMenuItem.PerformClick()
        Assert.True(Main.Visible)
        Later(Answer(DialogResult.Yes))
        Main.退出Button.PerformClick()
        Assert.True(Main.IsDisposed)
    End Sub
End Class
