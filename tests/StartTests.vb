''' <summary>
''' Checks the pad's state right after start and that Esci closes the pad, ends the program's thread
''' and disposes the tray icon.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartWaitsPastTheRightEdgeWithNumLockOff()
        Using program As New PadProgram
            Dim pad = program.Pad
            Assert.True(pad.Visible)
            ' The pad waits at Start, just past the working area, and 65 pixels above half the
            ' area's height.
            Assert.Equal(New Point(program.Start, program.Area.Height \ 2 - 65), pad.Location)
            Assert.True(pad.NotifyIcon1.Visible)
            Assert.Equal({"Blocca/Sblocca", "Velocità animazione", "Info su...", "Esci"},
                         pad.NotifyIcon1.ContextMenuStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text))
            Assert.Equal(Color.Red, pad.Button1.ForeColor)
            Assert.Equal("Ins Fine Giù P.giù Sinistra Destra P.sù Sù Diagonale Canc", program.Labels())
        End Using
    End Sub

    <Fact>
    Public Sub EsciClosesThePadEndsTheProgramAndRemovesTheTrayIcon()
        Using program As New PadProgram
            Dim iconGone As Boolean
            AddHandler program.Pad.NotifyIcon1.Disposed, Sub() iconGone = True
            program.Click(program.Pad.EsciToolStripMenuItem)
            ' Ended waits up to ten seconds for the program's thread, so true means Esci ended the
            ' program.
            Assert.True(program.Ended())
            Assert.True(program.Pad.IsDisposed)
            Assert.True(iconGone)
        End Using
    End Sub
End Class
