Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit
Imports Program = _3107写频软件_XP_.My.MyProject

Public Class StartTests
    <Fact>
    Public Sub Start_OpensForm1WithSixteenRowsAndTitle()
        Dim Main = Start()
        ' Start has already made a default Form1; clearing it lets OnCreateMainForm make a new
        ' one, which must be that same default instance.
        Program.Forms.Form1 = Nothing
        Dim App As New _3107写频软件_XP_.My.MyApplication()
        Dim Flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' OnCreateMainForm and MainForm are not public on WindowsFormsApplicationBase, so both are
        ' reached through reflection.
        GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Flags).Invoke(App, Nothing)
        Dim MainForm As Form = GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Flags).GetValue(App)
        Assert.Same(Program.Forms.Form1, MainForm)
        MainForm.Show()
        Assert.Equal(16, Program.Forms.Form1.信道表DataGridView.RowCount)
        Assert.Equal("TG-360    [ TG-360   400 - 480 MHz  ]", MainForm.Text)
        Assert.True(Program.Forms.Form1.语言模式中文ToolStripMenuItem.Checked)
        ' 41 items means indexes 0 to 40; the option test uses 40 as its top choice.
        Assert.Equal(41, Program.Forms.Form1.发射限时ComboBox.Items.Count)
    End Sub

    <Fact>
    Public Sub ModelChoice_SetsRangeAndTitle()
        Dim Main = Start()
        Main.最小频点TextBox.Text = "410"
        ' Going through -1 makes index 0 a real change, so selecting it replaces "410" with "400".
        Main.机型选择ComboBox.SelectedIndex = -1
        Main.机型选择ComboBox.SelectedIndex = 0
        Assert.Equal("400", Main.最小频点TextBox.Text)
        Assert.Equal("TG-360    [ TG-360   400 - 480 MHz  ]", Main.Text)
    End Sub

    <Fact>
    Public Sub ChannelTable_EnterMovesOnAndLeavingClearsTheSelection()
        Dim Main = Start()
        Main.Activate()
        ' Focus and key handling need the window active, which arrives only after messages are
        ' pumped.
        WaitFor(Function() Form.ActiveForm Is Main)
        FillRow(Main, 0, "434.62500", "435.12500")
        Main.信道表DataGridView.Focus()
        Main.信道表DataGridView.CurrentCell = Main.信道表DataGridView.Item(0, 0)
        ' &H100 is the Windows key-down message; ProcessCmdKey is protected, so it is called
        ' through reflection and must report the key as handled.
        Dim Message = Windows.Forms.Message.Create(Main.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)
        Dim Handled = GetType(_3107写频软件_XP_.Form1).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, New Object() {Message, Keys.Enter})
        Assert.True(Handled)
        WaitFor(Function() Main.信道表DataGridView.CurrentCell.ColumnIndex = 1)
        Assert.Equal(1, Main.信道表DataGridView.CurrentCell.ColumnIndex)
        ' Moving focus to another control must clear the grid's selection.
        Main.退出Button.Focus()
        WaitFor(Function() Main.信道表DataGridView.SelectedCells.Count = 0)
        Assert.Equal(0, Main.信道表DataGridView.SelectedCells.Count)
        ' Enter only moves on: nothing is typed into the next cell.
        Assert.Equal("435.12500", Main.信道表DataGridView.Item(1, 0).Value)
    End Sub
End Class
