''' <summary>
''' Drives the pad's keys and reads back the user32 calls the program writes to its log file. One
''' test checks that each click returns the foreground to the window that was active and then logs a
''' key down and a key up. The other checks that Num Lk swaps the labels and colour.
''' </summary>
Public Class KeyTests

    <Fact>
    Public Sub KeysHandTheFocusBackThenSendTheirCodes()
        Using program As New PadProgram
            Dim pad = program.Pad
            ' The window that was active when the pointer entered the pad.
            Dim other = pad.Invoke(Function() New Form())
            pad.Invoke(Sub() other.Show())
            frmPadGhost.SetForegroundWindow(other.Handle)
            program.EnterPad()
            Dim keys = program.NumLockKeys().Concat({pad.Button16, pad.Button5})
            Dim press = Sub()
                            For Each key In keys
                                ' A click activates the pad itself; the key gives the focus back.
                                frmPadGhost.SetForegroundWindow(pad.Handle)
                                program.Click(key)
                                Assert.Equal(other.Handle.ToInt32(), frmPadGhost.GetForegroundWindow())
                            Next
                        End Sub
            press()
            ' Each code gives a pair of lines, flag 0 for key down and then flag 2, the key-up
            ' flag of keybd_event, in the order of NumLockKeys followed by Button16 and Button5.
            Assert.Equal({45, 35, 40, 34, 37, 39, 33, 38, 36, 46, 13, 107}.SelectMany(Function(code) {"keybd_event " & code & " 0 0 0", "keybd_event " & code & " 0 2 0"}), program.LogLines())

            program.Click(pad.Button1)
            ' With Num Lock now on, the log is emptied so that only the next round shows: the ten
            ' relabelled keys log nothing and only Button16 and Button5 still send codes.
            IO.File.WriteAllText(program.Log, "")
            press()
            Assert.Equal({"keybd_event 13 0 0 0", "keybd_event 13 0 2 0", "keybd_event 107 0 0 0", "keybd_event 107 0 2 0"}, program.LogLines())
        End Using
    End Sub

    <Fact>
    Public Sub NumLkSetsTheKeyboardStateAndFlipsLabelsAndColour()
        Using program As New PadProgram
            Dim pad = program.Pad
            Dim numLockKeys = {"SetKeyboardState 144=1", "keybd_event 144 69 1 0", "keybd_event 144 69 3 0"}

            program.Click(pad.Button1)
            Assert.Equal(numLockKeys, program.LogLines())
            Assert.Equal(Color.LimeGreen, pad.Button1.ForeColor)
            Assert.Equal("0 1 2 3 4 6 9 8 7 .", program.Labels())

            program.Click(pad.Button1)
            ' Turning Num Lock on and turning it off log the same three lines, so only the colour
            ' and the labels tell the two states apart.
            Assert.Equal(numLockKeys.Concat(numLockKeys), program.LogLines())
            Assert.Equal(Color.Red, pad.Button1.ForeColor)
            Assert.Equal("Ins Fine Giù P.giù Sinistra Destra P.sù Sù Diagonale Canc", program.Labels())
        End Using
    End Sub
End Class
