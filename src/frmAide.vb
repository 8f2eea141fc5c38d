' Shows a help page in the form's embedded browser, chosen by the integer in
' General.Aff.FichierAide. On Load, setupBrowser turns that integer into a .mht file name, builds
' its path under the Aide folder of the current working directory and passes it to DisplayHTMLDoc.
' DisplayHTMLDoc then either navigates the browser to the file or shows a message and closes the
' form.
Imports System.IO

''' <summary>
''' Affiche le fichier d'aide choisi par Aff.FichierAide
''' </summary>
Public Class frmAide

    Private Sub frmAide_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' POUR INVOQUER FICHIER AIDE HTML
        setupBrowser()
    End Sub

    Private Sub setupBrowser()
        ' Keeps files dropped onto the browser from navigating it away from the help page.
        WebBrowser1.AllowWebBrowserDrop = False
        ' Values not listed below, such as 0 or 24, keep this default name.
        Dim NomFichierAideCorrespondant As String = "NoAide.mht"
        Select Case General.Aff.FichierAide
            Case 1 'Temps fonctionnement GC
                NomFichierAideCorrespondant = "Ong1_tempsFonctionnementGC.mht"
            Case 2 'Service
                NomFichierAideCorrespondant = "Ong1_Service.mht"
            Case 3 'Temperature Chambre froide
                NomFichierAideCorrespondant = "Ong1_temperatureChbreFroide.mht"
            Case 4 'Humidite
                NomFichierAideCorrespondant = "Ong1_Humidite.mht"
            Case 5 'Conductivité thermique
                NomFichierAideCorrespondant = "Conductivite_thermique.mht"
            Case 6 'Onglet2
                NomFichierAideCorrespondant = "Ong2_general.mht"
            Case 7 'Onglet2 Sol
                NomFichierAideCorrespondant = "Ong2_sol.mht"
            Case 8 'Onglet 5
                NomFichierAideCorrespondant = "Ong5_general.mht"
            Case 9 'Onglet 3 Ventilateur
                NomFichierAideCorrespondant = "Ong3_ventilateur.mht"
            Case 10 'Onglet 3 Personnel
                NomFichierAideCorrespondant = "Ong3_Personnel.mht"
            Case 11 'Onglet 3 Eclairage
                NomFichierAideCorrespondant = "Ong3_Eclairage.mht"
            Case 12 'Onglet 3 Machines
                NomFichierAideCorrespondant = "Ong3_Machines.mht"
            Case 13 'Onglet 3 Ouverture Porte
                NomFichierAideCorrespondant = "Ong3_Ouverture_Porte.mht"
            Case 14 'Onglet 4 Resistance degivrage
                NomFichierAideCorrespondant = "Ong4_Resistance_degivrage.mht"
            Case 15 'Onglet 4 CordonChauffant_Porte
                NomFichierAideCorrespondant = "Ong4_CordonChauffant_Porte.mht"
            Case 16 'Onglet 4 RubanChauffant_Clapet
                NomFichierAideCorrespondant = "Ong4_RubanChauffant_Clapet.mht"
            Case 17 'Onglet 4 CordonChauffant_Tuyauterie
                NomFichierAideCorrespondant = "Ong4_CordonChauffant_Tuyauterie.mht"
            ' Codes 18 to 23 give an empty name, so the built path is the Aide folder itself.
            Case 18
                NomFichierAideCorrespondant = ""
            Case 19
                NomFichierAideCorrespondant = ""
            Case 20
                NomFichierAideCorrespondant = ""
            Case 21
                NomFichierAideCorrespondant = ""
            Case 22
                NomFichierAideCorrespondant = ""
            Case 23
                NomFichierAideCorrespondant = ""
        End Select
        ' The path depends on the process working directory, not the executable's folder, so
        ' starting the program from elsewhere makes every help file appear missing.
        Dim piAide As New IO.FileInfo(Directory.GetCurrentDirectory & "\Aide\" & NomFichierAideCorrespondant)
        DisplayHTMLDoc(piAide.FullName)
    End Sub

    ''' <summary>
    ''' Affiche la version HTML du document 
    ''' </summary>
    ''' <param name="path"></param>
    ''' <remarks></remarks>
    Private Sub DisplayHTMLDoc(ByVal path As String)
        ' Exit if no current file
        If path = String.Empty Then Exit Sub
        Try
            ' File.Exists returns False for a directory, so codes 18 to 23 end in the not-found
            ' message.
            If File.Exists(path) Then
                ' An absolute local path becomes a file URI that the browser loads.
                WebBrowser1.Url = New Uri(path)
            Else
                MessageBox.Show("Désolé, fichier d'aide introuvable à l'adresse suivante: " + path + ".", "Fichier d'aide", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Closing here leaves no empty help window open after the message.
                Me.Close()
            End If
        Catch exce As ApplicationException
            MessageBox.Show("L'erreur suivante s'est produite lors de l'accès au fichier d'aide: " + exce.Message + exce.StackTrace, "Fichier d'aide", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub 'DisplayHTMLDoc

End Class
