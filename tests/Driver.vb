Imports System.Reflection
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs OBRAVEL as a user does: starts it as its Main does, presses its buttons and answers the
''' message boxes and questions it shows. Each test class that inherits it gets a program of its
''' own, closed when the test ends.
''' </summary>
Public MustInherit Class Driver
    Implements IDisposable

    ''' <summary>The module stand-in's line, which stubs/module.sh starts.</summary>
    Public Const Port As String = "/dev/ttyUSB0"

    ''' <summary>
    ''' Two lines with no module on them, for the error paths: nothing answers on Silent, and on
    ''' Echo every command comes back as its reply. Each is held open, so that closing the port
    ''' does not end it.
    ''' </summary>
    Public Const Silent As String = "/dev/ttyUSB8", Echo As String = "/dev/ttyUSB9"

    Shared Sub New()
        Dim earlier = "'^socat pty,raw,echo=0,link=/dev/ttyUSB[89]'"
        Process.Start("sh", "-c ""pkill -f " & earlier & "; while pgrep -f " & earlier & " >/dev/null; do sleep 0.1; done; " &
            "socat pty,raw,echo=0,link=" & Silent & " EXEC:'sleep infinity' & " &
            "socat pty,raw,echo=0,link=" & Echo & " EXEC:cat & " &
            "while [ ! -e " & Silent & " ] || [ ! -e " & Echo & " ]; do sleep 0.1; done; " &
            "sleep infinity < " & Silent & " & sleep infinity < " & Echo & " &""").WaitForExit()
    End Sub

    Protected Main As Main
    ''' <summary>The texts of the message boxes shown while the last button was pressed.</summary>
    Protected Shown As New List(Of String)
    ''' <summary>What the next Yes/No question is answered.</summary>
    Protected Answer As DialogResult = DialogResult.Yes

    Public Sub New()
        Main = Start()
    End Sub

    ''' <summary>Starts the program on a thread of its own, as its Main does, and returns its window.</summary>
    Protected Shared Function Start() As Main
        Dim before = Application.OpenForms.OfType(Of Main)().ToList()
        Dim t As New Thread(Sub() My.Application.Run(New String() {}))
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return WaitFor(Of Main)(before)
    End Function

    Protected Shared Function WaitFor(Of T As Form)(Optional ByVal before As List(Of Main) = Nothing) As T
        before = If(before, New List(Of Main))
        For i = 1 To 200
            Try
                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) Not before.Contains(TryCast(x, Main)))
                If f IsNot Nothing AndAlso f.IsHandleCreated AndAlso f.Visible Then Return f
            Catch ex As InvalidOperationException ' the list changed while it was read
            End Try
            Thread.Sleep(50)
        Next
        Throw New TimeoutException(GetType(T).Name & " did not open")
    End Function

    ''' <summary>Runs an action on the program's thread.</summary>
    Protected Sub Ui(ByVal action As Action)
        Main.EndInvoke(Post(Main, action))
    End Sub

    Protected Function Ui(Of T)(ByVal value As Func(Of T)) As T
        Return CType(Main.EndInvoke(Post(Main, value)), T)
    End Function

    ''' <summary>
    ''' Queues a call on the program's thread without the test thread's context, so that the
    ''' default instances (My.Forms) it reads are the program's own.
    ''' </summary>
    Private Shared Function Post(ByVal control As Control, ByVal method As [Delegate]) As IAsyncResult
        Using ExecutionContext.SuppressFlow()
            Return control.BeginInvoke(method)
        End Using
    End Function

    ''' <summary>
    ''' Presses a button and answers every message box until its handler returns; a file dialog is
    ''' given the file named here.
    ''' </summary>
    Protected Function Press(ByVal button As Button, Optional ByVal file As String = Nothing) As List(Of String)
        Return Finish(Begin(button), file)
    End Function

    ''' <summary>Runs an action on the program's thread and answers what it shows until it returns.</summary>
    Protected Function Act(ByVal action As Action, Optional ByVal file As String = Nothing) As List(Of String)
        Return Finish(Post(Main, action), file)
    End Function

    ''' <summary>Presses a button and returns at once; Finish waits for its handler.</summary>
    Protected Function Begin(ByVal button As Button) As IAsyncResult
        Return Post(button, New Action(AddressOf button.PerformClick))
    End Function

    Protected Function Finish(ByVal done As IAsyncResult, Optional ByVal file As String = Nothing) As List(Of String)
        Shown.Clear()
        Do Until done.IsCompleted
            Try
                Main.EndInvoke(Post(Main, New Action(Sub() Reply(file))))
            Catch ex As Exception When TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
            End Try
            Thread.Sleep(30)
        Loop
        Return Shown
    End Function

    Private Sub Reply(ByVal file As String)
        For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Visible).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(f.Controls.Count > 1, Answer, DialogResult.OK)
            ElseIf f.GetType().Name = "DialogForm" Then
                f.Controls.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Text.Contains("*")).Text = file
                f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Presses a button that opens a dialog and returns the dialog once it shows.</summary>
    Protected Function Open(Of T As Form)(ByVal button As Button) As T
        Begin(button)
        Return WaitFor(Of T)()
    End Function

    ''' <summary>Opens the port, switches to static mode and opens the editor behind a button.</summary>
    Protected Function OpenEditor(Of T As Form)(ByVal button As Button, ByVal line As String) As T
        OpenPort(line)
        Ui(Sub() Main.rdoRCP1.Checked = True)
        Return Open(Of T)(button)
    End Function

    ''' <summary>The text column of an editor's grid.</summary>
    Protected Function Cells(ByVal grid As DataGridView) As String()
        Return Ui(Function() grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray())
    End Function

    ''' <summary>Whether a cell's text is on screen: dark pixels in the cell as the grid draws it.</summary>
    Protected Function Drawn(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer) As Boolean
        Return Ui(Function()
                      Dim r = grid.GetCellDisplayRectangle(column, row, False)
                      Using b As New Drawing.Bitmap(grid.Width, grid.Height)
                          grid.DrawToBitmap(b, New Drawing.Rectangle(0, 0, b.Width, b.Height))
                          For x = r.Left To r.Right - 1
                              For y = r.Top To r.Bottom - 1
                                  If b.GetPixel(x, y).GetBrightness() < 0.3 Then Return True
                              Next
                          Next
                      End Using
                      Return False
                  End Function)
    End Function

    ''' <summary>A new .txt file holding these lines, for the editors' import.</summary>
    Protected Shared Function TextFile(ByVal ParamArray lines() As String) As String
        Dim file = IO.Path.GetTempFileName() & ".txt"
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>Chooses a port and presses 開啟通訊埠.</summary>
    Protected Function OpenPort(Optional ByVal name As String = Port) As List(Of String)
        Ui(Sub() Main.cboCom.Text = name)
        Return Press(Main.btnRun)
    End Function

    ''' <summary>Closes the port and every window, as 關閉通訊埠 and 離開 do.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Main.IsDisposed Then Return
        Ui(Sub()
               For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x IsNot Main).ToList()
                   f.Close()
               Next
           End Sub)
        If Main.btnStop.Enabled Then Press(Main.btnStop)
        Quit()
    End Sub

    ''' <summary>Presses 離開 and waits until the program has ended.</summary>
    Protected Sub Quit()
        Press(Main.btnExit)
        For i = 1 To 100
            If Main.IsDisposed Then Return
            Thread.Sleep(50)
        Next
    End Sub

End Class
