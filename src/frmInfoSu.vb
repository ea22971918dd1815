''' <summary>
''' Puts the assembly title and version into lblNome on load.
''' </summary>
Public Class frmInfoSu

    Private Sub frmInfoSu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        lblNome.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString()
    End Sub
End Class
