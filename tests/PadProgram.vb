<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Pad Ghost started through its own entry point, on a thread of its own as a started program
''' has, with Load's "Informazioni" box closed by its OK as a user closes it. The pointer is
''' moved for real; each wait is bounded.
''' </summary>
Friend Class PadProgram
    Implements IDisposable

    Friend ReadOnly Area As Rectangle
    Friend ReadOnly Pad As frmPadGhost
    Friend ReadOnly Log As String = IO.Path.GetTempFileName()
    Private ReadOnly programThread As Threading.Thread
    Private enters, leaves As Integer

    Friend Sub New()
        Environment.SetEnvironmentVariable("USER32_LOG", Log)
        Park()
        programThread = New Threading.Thread(Sub() GetType(frmPadGhost).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
        programThread.SetApartmentState(Threading.ApartmentState.STA)
        programThread.Start()
        Dim box = WaitForForm("Informazioni")
        Pad = box.Invoke(Function() Application.OpenForms.OfType(Of frmPadGhost)().Single())
        Area = Pad.Invoke(Function() Screen.PrimaryScreen.WorkingArea)
        Dim shown As Boolean
        AddHandler Pad.Shown, Sub() shown = True
        AddHandler Pad.MouseEnter, Sub() enters += 1
        AddHandler Pad.MouseLeave, Sub() leaves += 1
        box.Invoke(Sub() box.AcceptButton.PerformClick())
        WaitUntil(Function() shown)
    End Sub

    Friend ReadOnly Property Start As Integer
        Get
            Return Area.Width + 10
        End Get
    End Property

    Friend Shared Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10)
        Dim clock = Stopwatch.StartNew()
        Do Until condition()
            If clock.Elapsed.TotalSeconds > seconds Then Throw New TimeoutException("condizione non raggiunta in " & seconds & " s")
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Friend Shared Function WaitForForm(ByVal text As String) As Form
        Dim found As Form = Nothing
        WaitUntil(Function()
                      Try
                          found = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = text AndAlso f.Visible)
                      Catch changing As InvalidOperationException
                          ' The program's thread opened or closed a form during the look; look again.
                      End Try
                      Return found IsNot Nothing
                  End Function)
        Return found
    End Function

    ''' <summary>Clicks a key or a menu item on the program's own thread.</summary>
    Friend Sub Click(ByVal item As Object)
        Pad.Invoke(Sub() item.PerformClick())
    End Sub

    ''' <summary>The ten keys whose label follows Num Lock, from Ins to Canc.</summary>
    Friend Function NumLockKeys() As Button()
        Return {Pad.Button15, Pad.Button12, Pad.Button13, Pad.Button17, Pad.Button9, Pad.Button14, Pad.Button11, Pad.Button7, Pad.Button6, Pad.Button4}
    End Function

    Friend Function Labels() As String
        Return String.Join(" ", NumLockKeys().Select(Function(key) key.Text))
    End Function

    Friend Function LogLines() As String()
        Return IO.File.ReadAllLines(Log)
    End Function

    ''' <summary>Moves the real pointer, as a user's mouse does.</summary>
    Friend Shared Sub MoveTo(ByVal place As Point)
        Process.Start("xdotool", "mousemove " & place.X & " " & place.Y).WaitForExit()
    End Sub

    ''' <summary>Puts the pointer in the top left corner, away from the right edge, the pad and the tray.</summary>
    Friend Shared Sub Park()
        MoveTo(Point.Empty)
    End Sub

    ''' <summary>Brings the pointer to the edge and waits for the slide-in to end.</summary>
    Friend Sub SlideIn()
        MoveTo(New Point(Area.Width - 1, 10))
        WaitUntil(Function() Pad.Location.X < Start AndAlso Not Pad.Timer1.Enabled)
        Park()
    End Sub

    ''' <summary>Brings the pointer to the edge and waits for two of its checks.</summary>
    Friend Sub TouchEdge()
        Dim ticks As Integer
        AddHandler Pad.Timer2.Tick, Sub() ticks += 1
        MoveTo(New Point(Area.Width - 1, 10))
        WaitUntil(Function() ticks >= 2)
    End Sub

    ''' <summary>Waits for the slide-out to end with the pad at x.</summary>
    Friend Sub WaitForSlideOut(ByVal x As Integer)
        WaitUntil(Function() Pad.Location.X = x AndAlso Not Pad.Timer4.Enabled)
    End Sub

    Friend Sub EnterPad()
        Dim before = enters
        MoveTo(Pad.Location + New Size(4, 4))
        WaitUntil(Function() enters > before)
    End Sub

    Friend Sub LeavePad()
        Dim before = leaves
        Park()
        WaitUntil(Function() leaves > before)
    End Sub

    ''' <summary>Waits for the program to end, as it does once the pad is closed.</summary>
    Friend Function Ended() As Boolean
        Return programThread.Join(10000)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If programThread.IsAlive Then Click(Pad.EsciToolStripMenuItem)
        Ended()
        IO.File.Delete(Log)
    End Sub
End Class
