Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Pad_Ghost.frmPadGhost
        End Sub
    End Class
End Namespace
