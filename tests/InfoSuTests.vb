''' <summary>
''' Checks that the Info su menu item opens the about box as a modal dialog showing the title and
''' version, and that OK hides it and lets the menu click return.
''' </summary>
Public Class InfoSuTests

    <Fact>
    Public Sub InfoSuOpensTheAboutBoxModallyAndOkClosesIt()
        Using program As New PadProgram
            ' BeginInvoke is used because the modal box blocks the click on the program's thread
            ' until it closes, and menuClick reports when that happens.
            Dim menuClick = program.Pad.BeginInvoke(Sub() program.Pad.InfoSuToolStripMenuItem.PerformClick())
            Dim about = DirectCast(PadProgram.WaitForForm("Info su Pad Ghost"), frmInfoSu)
            Assert.True(about.Modal)
            Assert.Equal("Pad Ghost " & GetType(frmPadGhost).Assembly.GetName().Version.ToString(), about.lblNome.Text)
            Assert.False(menuClick.IsCompleted)

            about.Invoke(Sub() about.btnOK.PerformClick())
            PadProgram.WaitUntil(Function() menuClick.IsCompleted)
            Assert.False(about.Visible)
            Assert.Equal(DialogResult.OK, about.DialogResult)
        End Using
    End Sub
End Class
