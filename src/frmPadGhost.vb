' An on-screen keypad that waits just past the right edge of the working area, slides into view
' when the pointer touches that edge, and types into the window that had focus when the pointer
' entered it. Timer2 polls the cursor and starts Timer1, which steps the form left. Leaving the
' form starts Timer3, whose tick starts Timer4 to step it back out. Timer1 and Timer4 share the
' step counter z, the limit y and the step size pixel, and out keeps the edge from re-triggering
' while the pad is shown.
Imports System.Runtime.InteropServices

Public Class frmPadGhost

    'Dichiarazioni librerie
    Declare Auto Sub keybd_event Lib "user32.dll" Alias "keybd_event" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    Declare Auto Function FindWindow Lib "user32.dll" Alias "FindWindow" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Declare Auto Function SetForegroundWindow Lib "user32.dll" (ByVal hWnd As IntPtr) As Boolean
    Declare Auto Function GetForegroundWindow Lib "user32.dll" () As Integer

    Declare Auto Function GetKeyboardState Lib "user32.dll" Alias "GetKeyboardState" (ByVal pbKeyState As Byte) As Long
    Declare Auto Function SetKeyboardState Lib "user32.dll" Alias "SetKeyboardState" (ByVal lppbKeyState() As Byte) As Long

    Private Const VK_NUMLOCK = &H90
    Private Const KEYEVENTF_EXTENDEDKEY = &H1
    Private Const KEYEVENTF_KEYUP = &H2


    'Dichiarazioni 
    Dim HandleWindow As IntPtr
    ''' <summary>
    ''' Step count shared by the slide-in and slide-out timers; each resets it to 0 when it stops,
    ''' so every slide counts from zero.
    ''' </summary>
    Dim z As Byte   'contatore per ciclo animazione
    Dim y As Byte   'contatore per ciclo animazione
    ''' <summary>
    ''' Set to 1 by Timer1 and cleared only when Timer4 finishes, which keeps Timer2 from restarting
    ''' the slide-in while the pad is in view.
    ''' </summary>
    Dim out As Byte   'uscito=1, entrat0=0
    Dim pixel As Byte
    ''' <summary>
    ''' Read once at load and flipped by Button1; the key buttons go by this flag rather than
    ''' querying the keyboard.
    ''' </summary>
    Dim NumLock As Boolean 'Stato numlock
    ''' <summary>
    ''' True while pinned; MouseLeave then schedules no slide-out.
    ''' </summary>
    Dim Bloccato As Boolean
    Dim Animazione As Boolean

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' With a 1920-pixel working area only X = 1919 passes the test, and only while out is 0.
        If Windows.Forms.Cursor.Position.X > My.Computer.Screen.WorkingArea.Width - 2 And out = 0 Then Timer1.Start()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' With pixel 3 and y 64, ticks with z = 1 to 63 move the form 189 pixels left, and the
        ' tick reaching 64 stops the timer; from the load position Width + 10 the pad ends at
        ' Width - 179.
        z = z + 1
        If z < y Then
            out = 1
            Me.Location = New Point(Me.Location.X - pixel, Me.Location.Y)
        Else
            Timer1.Stop()
            z = 0
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Timer3 is a delay before sliding out: its tick starts Timer4, and MouseEnter stopping
        ' Timer3 first cancels the slide-out. It keeps ticking until Timer4 stops it, and Start on
        ' a running Timer4 changes nothing.
        Timer4.Start()
    End Sub
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Uses the same z < y count as Timer1, so the pad moves back exactly as far as it came in;
        ' only the final tick clears out and stops both timers.
        z = z + 1
        If z < y Then
            Me.Location = New Point(Me.Location.X + pixel, Me.Location.Y)
        Else
            out = 0
            Timer3.Stop()
            Timer4.Stop()
            z = 0
        End If
    End Sub
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call MessageBox.Show("Pad Ghost si posiziona sulla parte destra del Desktop. Portando il mouse in quella posizione si avvierà l'animazione di scorrimento e tornerà visibile. E' possibile interrompere l'animazione e renderlo costantemente visibile, tramite l'opzione 'Blocca / Sblocca' contenuta nel menù contestuale dell'icona nella taskbar", "Informazioni", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Starts 10 pixels beyond the right edge of the working area, so the pad is hidden until
        ' the first slide.
        Location = New Point(My.Computer.Screen.WorkingArea.Width + 10, (My.Computer.Screen.WorkingArea.Height / 2) - 65)
        pixel = 3
        ' y is a Byte, so 192 / pixel is rounded: 64 for 3, 32 for 6 and 21 for 9 (192 / 9 =
        ' 21.33).
        y = 192 / pixel
        Timer2.Start()
        ' Labels start as digits; with NumLock off they switch to the navigation names, as in
        ' Button1's off branch.
        If My.Computer.Keyboard.NumLock Then
            Button1.ForeColor = Color.LimeGreen : NumLock = True
        Else
            Button1.ForeColor = Color.Red : NumLock = False
            Button15.Text = "Ins"
            Button12.Text = "Fine"
            Button13.Text = "Giù"
            Button17.Text = "P.giù"
            Button9.Text = "Sinistra"
            Button14.Text = "Destra"
            Button11.Text = "P.sù"
            Button7.Text = "Sù"
            Button6.Text = "Diagonale"
            Button4.Text = "Canc"
        End If
    End Sub
    Private Sub Form1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Timer3.Stop()
        ' Captured on entry, before a click can bring the pad forward, so it names the window that
        ' had focus while the pointer arrived.
        HandleWindow = GetForegroundWindow()
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        SetForegroundWindow(HandleWindow)
        ' Virtual key 13 (Enter): a key-down then a KEYEVENTF_KEYUP, the press-and-release pair
        ' every keybd_event button uses.
        keybd_event(13, 0, 0, 0)
        keybd_event(13, 0, KEYEVENTF_KEYUP, 0)
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        SetForegroundWindow(HandleWindow)
        ' With NumLock tracked on, the digit goes as text through SendKeys; otherwise virtual key
        ' 45 (Insert) is pressed and released, matching the label Button1 sets.
        If NumLock Then
            SendKeys.SendWait("0")
        Else
            keybd_event(45, 0, 0, 0)
            keybd_event(45, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        SetForegroundWindow(HandleWindow)
        ' Digit 3, or virtual key 34 (Page Down).
        If NumLock Then
            SendKeys.SendWait("3")
        Else
            keybd_event(34, 0, 0, 0)
            keybd_event(34, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        SetForegroundWindow(HandleWindow)
        ' Digit 2, or virtual key 40 (Down arrow).
        If NumLock Then
            SendKeys.SendWait("2")
        Else
            keybd_event(40, 0, 0, 0)
            keybd_event(40, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        SetForegroundWindow(HandleWindow)
        ' Digit 1, or virtual key 35 (End).
        If NumLock Then
            SendKeys.SendWait("1")
        Else
            keybd_event(35, 0, 0, 0)
            keybd_event(35, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        SetForegroundWindow(HandleWindow)
        If NumLock Then
            SendKeys.SendWait("4")
        Else
            keybd_event(37, 0, 0, 0)
            keybd_event(37, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        SetForegroundWindow(HandleWindow)
        SendKeys.SendWait("5") 'non risponde al numlock bloccato
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        SetForegroundWindow(HandleWindow)
        If NumLock Then
            SendKeys.SendWait("6")
        Else
            keybd_event(39, 0, 0, 0)
            keybd_event(39, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        SetForegroundWindow(HandleWindow)
        ' Digit 7, or virtual key 36 (Home).
        If NumLock Then
            SendKeys.SendWait("7")
        Else
            keybd_event(36, 0, 0, 0)
            keybd_event(36, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        SetForegroundWindow(HandleWindow)
        If NumLock Then
            SendKeys.SendWait("8")
        Else
            keybd_event(38, 0, 0, 0)
            keybd_event(38, 0, KEYEVENTF_KEYUP, 0)
        End If

    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        SetForegroundWindow(HandleWindow)
        If NumLock Then
            SendKeys.SendWait("9")
        Else
            keybd_event(33, 0, 0, 0)
            keybd_event(33, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        SetForegroundWindow(HandleWindow)
        ' The -, * and / buttons have no NumLock-dependent key, so each always sends the same
        ' character.
        SendKeys.SendWait("-")
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        SetForegroundWindow(HandleWindow)
        ' SendKeys reads a bare + as the Shift modifier, so plus goes as virtual key 107, the
        ' numeric keypad add key.
        keybd_event(107, 0, 0, 0)
        keybd_event(107, 0, KEYEVENTF_KEYUP, 0)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        SetForegroundWindow(HandleWindow)
        ' Decimal point, or virtual key 46 (Delete).
        If NumLock Then
            SendKeys.SendWait(".")
        Else
            keybd_event(46, 0, 0, 0)
            keybd_event(46, 0, KEYEVENTF_KEYUP, 0)
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        SetForegroundWindow(HandleWindow)
        SendKeys.SendWait("*")
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SetForegroundWindow(HandleWindow)
        SendKeys.SendWait("/")
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Zero-filled 256-entry state array; only the NumLock entry is set to 1 before
        ' SetKeyboardState, then a simulated NumLock press and release with scan code 0x45 and the
        ' extended flag follows.
        Dim KeyState(255) As Byte
        ' Both branches send the identical key sequence; the tracked flag decides only which
        ' colour and labels the pad shows afterwards.
        If NumLock Then
            NumLock = False
            Button1.ForeColor = Color.Red
            KeyState(VK_NUMLOCK) = 1
            SetKeyboardState(KeyState)
            keybd_event(VK_NUMLOCK, &H45, KEYEVENTF_EXTENDEDKEY Or 0, 0)
            keybd_event(VK_NUMLOCK, &H45, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)

            Button15.Text = "Ins"
            Button12.Text = "Fine"
            Button13.Text = "Giù"
            Button17.Text = "P.giù"
            Button9.Text = "Sinistra"
            Button14.Text = "Destra"
            Button11.Text = "P.sù"
            Button7.Text = "Sù"
            Button6.Text = "Diagonale"
            Button4.Text = "Canc"

        Else
            NumLock = True
            Button1.ForeColor = Color.LimeGreen
            KeyState(VK_NUMLOCK) = 1
            SetKeyboardState(KeyState)
            keybd_event(VK_NUMLOCK, &H45, KEYEVENTF_EXTENDEDKEY Or 0, 0)
            keybd_event(VK_NUMLOCK, &H45, KEYEVENTF_EXTENDEDKEY Or KEYEVENTF_KEYUP, 0)

            ' Restores the digit labels; Button10 keeps its text because no code here changes it.
            Button15.Text = "0"
            Button12.Text = "1"
            Button13.Text = "2"
            Button17.Text = "3"
            Button9.Text = "4"
            Button14.Text = "6"
            Button11.Text = "9"
            Button7.Text = "8"
            Button6.Text = "7"
            Button4.Text = "."
        End If
    End Sub
    Private Sub Form1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        ' Otherwise the pad stays in place for as long as it is pinned.
        If Not Bloccato Then Timer3.Start()
    End Sub
    Private Sub BloccaSbloccaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BloccaSbloccaToolStripMenuItem.Click
        ' Timer2 running means unpinned, so its Enabled flag picks which way the toggle goes.
        If Timer2.Enabled = True Then
            Bloccato = True
            Timer2.Stop()
            ' A slide that is running or waiting stops too, or it would move the pinned pad.
            Timer1.Stop()
            Timer3.Stop()
            Timer4.Stop()
            z = 0
            ' The pinned pad is in view, so once unpinned the edge must not slide it further in.
            out = 1
            ' Places the pad at Width - 176 however far a slide had got.
            Me.Location = New Point(My.Computer.Screen.WorkingArea.Width - 176, Me.Location.Y)
        Else
            ' out stays 1 here, so the pad remains shown until the pointer leaves and Timer4
            ' finishes, which clears out and re-arms the edge.
            Timer2.Start()
            Bloccato = False
        End If
    End Sub

    Private Sub BassaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BassaToolStripMenuItem.Click
        ' Each preset keeps the 192 base: 3 pixels over 64 ticks, 6 over 32, or 9 over 21, so
        ' larger steps take fewer ticks.
        pixel = 3
        y = 192 / pixel
    End Sub
    Private Sub MediaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaToolStripMenuItem.Click
        pixel = 6
        y = 192 / pixel
    End Sub
    Private Sub AltaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AltaToolStripMenuItem.Click
        pixel = 9
        y = 192 / pixel
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        ' Mono's NotifyIcon does not join components, so closing the form leaves the icon to the
        ' finalizer, which then keeps the ending program spinning.
        NotifyIcon1.Dispose()
        Me.Close()
    End Sub

    Private Sub InfoSuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoSuToolStripMenuItem.Click
        ' Opens the default frmInfoSu instance modally, blocking this form until it closes.
        frmInfoSu.ShowDialog()
    End Sub
End Class
