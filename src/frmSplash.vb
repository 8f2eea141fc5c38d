''' <summary>
''' A propos: nom et version du logiciel.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

End Class
