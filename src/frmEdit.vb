Namespace Global.Editeur

    ''' <summary>
    ''' Editeur interne: affiche la note de calcul RTF.
    ''' </summary>
    Public Class frmEdit

        Public Sub Affichage_frmEdit(ByVal fichier As String)
            RichTextBox1.LoadFile(fichier, RichTextBoxStreamType.RichText)
            Me.Show()
        End Sub

    End Class

End Namespace
