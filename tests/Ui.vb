Imports System.Globalization
Imports System.Reflection
Imports _3107写频软件_XP_
Imports Program = _3107写频软件_XP_.My.MyProject

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the main window as a user would. Modal windows (message boxes, dialogs) are handled by
''' Later: each step gets the next window that was not open before, from a timer that ticks in the
''' window's own modal loop.
''' </summary>
Module Ui
    ''' <summary>
    ''' Opens a new main window in Chinese, as the program starts. Default instances belong to the
    ''' calling thread, so each test starts its own.
    ''' </summary>
    Function Start() As Form1
        Threading.Thread.CurrentThread.CurrentUICulture = CultureInfo.InvariantCulture
        Program.Forms.Form1 = Nothing
        Program.Forms.可选功能 = Nothing
        Program.Forms.更改频率范围 = Nothing
        Program.Forms.关于KGP55D = Nothing
        Dim Main As Form1 = Program.Forms.Form1
        Main.Show()
        Return Main
    End Function

    ''' <summary>
    ''' Fills grid row Row with cells in column order, as typed: the grid's edit ends first, since under
    ''' Mono a value set into the cell being edited is not shown and is overwritten when the edit ends.
    ''' </summary>
    Sub FillRow(ByVal Main As Form1, ByVal Row As Integer, ByVal ParamArray Cells() As Object)
        Main.信道表DataGridView.EndEdit()
        For c As Integer = 0 To Cells.Length - 1
            Main.信道表DataGridView.Item(c, Row).Value = Cells(c)
        Next
    End Sub

    Function RowCells(ByVal Main As Form1, ByVal Row As Integer) As Object()
        Return Enumerable.Range(0, 7).Select(Function(c) Main.信道表DataGridView.Item(c, Row).Value).ToArray()
    End Function

    Sub Later(ByVal ParamArray Steps() As Action(Of Form))
        Dim Queue As New Queue(Of Action(Of Form))(Steps)
        Dim Seen As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(Open) Open.Visible).ToList()
        Dim Clock As New Timer With {.Interval = 100}
        AddHandler Clock.Tick, Sub()
                                   Dim Shown = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(Open) Open.Visible AndAlso Not Seen.Contains(Open))
                                   If Shown Is Nothing Then Exit Sub
                                   Seen.Add(Shown)
                                   If Queue.Count = 1 Then Clock.Stop()
                                   Queue.Dequeue()(Shown)
                               End Sub
        Clock.Start()
    End Sub

    ''' <summary>Closes a message box or dialog with the given answer.</summary>
    Function Answer(ByVal Result As DialogResult) As Action(Of Form)
        Return Sub(Box As Form)
                   Box.DialogResult = Result
                   Box.Close()
               End Sub
    End Function

    ''' <summary>Pumps the window's messages until the condition holds, three seconds at most.</summary>
    Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim Until As Date = Date.Now.AddSeconds(3)
        Do While Not Condition() AndAlso Date.Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Function Field(ByVal Main As Object, ByVal Name As String) As Object
        Return Main.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Main)
    End Function

    Sub SetField(ByVal Main As Object, ByVal Name As String, ByVal Value As Object)
        Main.GetType().GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Main, Value)
    End Sub
End Module
