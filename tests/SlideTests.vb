''' <summary>
''' Tests the slide animations with the real pointer. They cover the slide-in when the pointer
''' reaches the right edge, the slide-out a few seconds after it leaves, the slide length set by the
''' speed menu, and pinning. Each x is measured from Start, the parked place just past the working
''' area.
''' </summary>
Public Class SlideTests

    <Fact>
    Public Sub PointerAtTheEdgeSlidesThePadInOnce()
        Using program As New PadProgram
            Dim pad = program.Pad
            program.SlideIn()
            ' At the starting speed the slide is 189 pixels, the same length Bassa gives in the
            ' speed test.
            Assert.Equal(program.Start - 189, pad.Location.X)

            ' While the pad is out, the edge does not start the slide again.
            program.TouchEdge()
            ' TouchEdge waits for two Timer2 checks, so the edge was seen while the pad was out,
            ' yet Timer1 was never started again.
            Assert.False(pad.Timer1.Enabled)
            Assert.Equal(program.Start - 189, pad.Location.X)
        End Using
    End Sub

    <Fact>
    Public Sub LeavingThePadSlidesItOutAfterThreeSecondsUnlessThePointerComesBack()
        Using program As New PadProgram
            Dim pad = program.Pad
            program.SlideIn()
            program.EnterPad()
            program.LeavePad()
            ' Timer3 holds the pending slide-out, and entering the pad again stops it.
            Assert.True(pad.Timer3.Enabled)
            program.EnterPad()
            Assert.False(pad.Timer3.Enabled)

            program.LeavePad()
            Dim clock = Stopwatch.StartNew()
            program.WaitForSlideOut(program.Start)
            ' The range allows for the three-second wait plus the slide itself and the polling.
            Assert.InRange(clock.ElapsedMilliseconds, 2900, 6000)

            ' Back in its place, the pad slides in again from the edge.
            program.SlideIn()
            Assert.Equal(program.Start - 189, pad.Location.X)
        End Using
    End Sub

    <Fact>
    Public Sub SpeedSetsTheStepAndTheSlideLength()
        Using program As New PadProgram
            Dim pad = program.Pad
            ' Each pair is a speed item and the slide length it gives. The pad is slid back out
            ' before the next speed is tried.
            For Each speed In {(pad.MediaToolStripMenuItem, 186), (pad.AltaToolStripMenuItem, 180), (pad.BassaToolStripMenuItem, 189)}
                program.Click(speed.Item1)
                program.SlideIn()
                Assert.Equal(program.Start - speed.Item2, pad.Location.X)
                program.EnterPad()
                program.LeavePad()
                program.WaitForSlideOut(program.Start)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PinKeepsThePadInViewUntilItIsUnpinned()
        Using program As New PadProgram
            Dim pad = program.Pad
            ' Pinning puts the pad at a fixed x, 176 pixels left of the working area's right edge,
            ' not at Start less a slide length.
            Dim pinned = program.Area.Width - 176
            Dim pin = Sub()
                          program.Click(pad.BloccaSbloccaToolStripMenuItem)
                          Assert.Equal(pinned, pad.Location.X)
                      End Sub
            pin()
            Assert.False(pad.Timer2.Enabled)
            program.EnterPad()
            program.LeavePad()
            Assert.False(pad.Timer3.Enabled)

            ' Unpinned, the pad in view does not slide further in from the edge.
            program.Click(pad.BloccaSbloccaToolStripMenuItem)
            Assert.True(pad.Timer2.Enabled)
            program.TouchEdge()
            Assert.Equal(pinned, pad.Location.X)

            ' Pinned while the slide-out waits, the pad stays.
            program.EnterPad()
            program.LeavePad()
            pin()
            ' Sleeps past the three-second wait to show the pinned pad stays where it is.
            Threading.Thread.Sleep(3500)
            Assert.Equal(pinned, pad.Location.X)

            program.Click(pad.BloccaSbloccaToolStripMenuItem)
            program.EnterPad()
            program.LeavePad()
            ' Sliding out from the pinned place moves the pad 189 pixels, to Area.Width + 13,
            ' three pixels past Start.
            program.WaitForSlideOut(pinned + 189)

            ' Pinned while the slide-in runs, the pad stops in its pinned place.
            PadProgram.MoveTo(New Point(program.Area.Width - 1, 10))
            PadProgram.WaitUntil(Function() pad.Timer1.Enabled)
            pin()
            PadProgram.WaitUntil(Function() Not pad.Timer1.Enabled)
            Assert.Equal(pinned, pad.Location.X)
        End Using
    End Sub
End Class
