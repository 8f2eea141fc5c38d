' Event handlers and helpers for the cold-room form: editing products, startup and configuration,
' opening and saving projects, and the buttons for the note viewer, the manual, the about box, the
' help pages and keypress filtering. Products are edited one at a time against the shared Matiere
' list, with the 1-based counter shown in LblProdNum pointing at Matiere(counter - 1) or, when it
' is one past the end, at a product not yet stored. LectureProduits checks the fields and writes
' them into the list, AffichageProduits copies a stored entry back into the fields, and navigation
' and deletion keep the counter and the minus button in step. At load time the folders and the
' configuration are set up before Initialisation fills the form, and opening a project resets the
' general variables before deserializing it.
Imports System.IO.Compression
Imports Editeur
Imports System.IO
Imports To_Rtf

Partial Public Class frmChFroide
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the product pane one entry back, but only after the entry on screen has been checked
    ''' and stored; if any field fails, the counter and the fields stay as they are.
    ''' </summary>
    Private Sub BtnProdMoins_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProdMoins.Click
        Dim i As Integer
        Dim Verif As Boolean = True

        i = CInt(LblProdNum.Text)
        ' Verif must start as True because LectureProduits only ever sets it to False; this call
        ' also stores a new product when the counter is one past the end of Matiere.
        LectureProduits(i, Verif)
        If Not Verif Then Exit Sub

        i = i - 1
        ' Clamps at 1, so pressing the button while the counter shows 1 shows product 1 again
        ' instead of reaching index 0.
        If i < 1 Then i = 1
        LblProdNum.Text = i.ToString
        AffichageProduits(i)

        ' Hiding the button at 1 matches Initialisation, which hides it when the form starts.
        If CInt(LblProdNum.Text) = 1 Then BtnProdMoins.Visible = False
        ' The plus button comes back while the counter is below the count typed in TxtProdTotal.
        If gestionderreur(TxtProdTotal, EP1) AndAlso CInt(LblProdNum.Text) < CInt(TxtProdTotal.Text) Then BtnProdPlus.Visible = True
    End Sub
    ''' <summary>
    ''' Checks every product field, converts each one with CDbl only when gestionderreur returns
    ''' True, and writes the result into Matiere(i - 1), or appends it when i is past the end.
    ''' Nothing is stored when any check fails; Verif is then False for the caller.
    ''' </summary>
    Private Sub LectureProduits(ByVal i As Integer, ByRef Verif As Boolean)
        'Lecture, verification des produits
        Dim P1 As New ClsProduit
        ' P1 is filled only to serve as the new entry; for an existing index it is discarded and
        ' the fields are read a second time into the stored object.
        With P1
            .Nom = txtProdNom.Text
            If gestionderreur(TxtTempProduitEntree, EP1) Then .θp = CDbl(TxtTempProduitEntree.Text) Else Verif = False
            If gestionderreur(TxtCpav, EP1) Then .Cpav = CDbl(TxtCpav.Text) Else Verif = False
            If gestionderreur(TxtCpap, EP1) Then .Cpap = CDbl(TxtCpap.Text) Else Verif = False
            If gestionderreur(Txtlc, EP1) Then .lc = CDbl(Txtlc.Text) Else Verif = False
            ' The density is checked again below for volume units; in kg it is hidden and not needed.
            If gestionderreur(TxtProdDensite, EP1) Then .dp = CDbl(TxtProdDensite.Text) Else If CbProdUnite.SelectedIndex > 0 Then Verif = False
            If gestionderreur(TxtProdTempCongel, EP1) Then .θpc = CDbl(TxtProdTempCongel.Text) Else Verif = False
            ' The unit index is stored as ProdUnite (0 kg, 1 m3, 2 l), and mpcal always holds a
            ' mass in kg: either the quantity itself or the quantity times the density.
            Select Case CbProdUnite.SelectedIndex
                Case 0 'kg
                    .ProdUnite = 0
                    If gestionderreur(Txtmprod, EP1) Then .mp = CDbl(Txtmprod.Text) Else Verif = False
                    If Verif Then .mpcal = .mp
                Case 1 'm3
                    .ProdUnite = 1
                    If gestionderreur(TxtProdDensite, EP1) Then .dp = CDbl(TxtProdDensite.Text) Else Verif = False
                    If gestionderreur(Txtmprod, EP1) Then .mp = CDbl(Txtmprod.Text) Else Verif = False
                    ' For example, 2 m3 with a density of 900 kg/m3 gives mpcal = 2 * 900 = 1800
                    ' kg.
                    If Verif Then .mpcal = .mp * .dp
                Case 2 'l
                    .ProdUnite = 2
                    If gestionderreur(TxtProdDensite, EP1) Then .dp = CDbl(TxtProdDensite.Text) Else Verif = False
                    If gestionderreur(Txtmprod, EP1) Then .mp = CDbl(Txtmprod.Text) Else Verif = False
                    ' For example, 50 L with a density of 1.03 kg/L gives mpcal = 50 * 1.03 = 51.5
                    ' kg.
                    If Verif Then .mpcal = .mp * .dp
            End Select
        End With


        'Enregistrement du produit
        If Verif = False Then Exit Sub
        ' Any i above Count appends P1 at the end of the list; otherwise the entry at i - 1 is
        ' updated in place, so other references to that object see the new values.
        If i > Matiere.Count Then
            If Verif Then Matiere.Add(P1)
        Else
            With Matiere.Item(i - 1)
                .Nom = txtProdNom.Text
                ' The density is reset first and set again only for volume units, so an existing
                ' entry in kg keeps a density of 0.
                .dp = 0.0R
                If gestionderreur(TxtTempProduitEntree, EP1) Then .θp = CDbl(TxtTempProduitEntree.Text) Else Verif = False
                If gestionderreur(TxtCpav, EP1) Then .Cpav = CDbl(TxtCpav.Text) Else Verif = False
                If gestionderreur(TxtCpap, EP1) Then .Cpap = CDbl(TxtCpap.Text) Else Verif = False
                If gestionderreur(Txtlc, EP1) Then .lc = CDbl(Txtlc.Text) Else Verif = False
                If gestionderreur(TxtProdTempCongel, EP1) Then .θpc = CDbl(TxtProdTempCongel.Text) Else Verif = False
                Select Case CbProdUnite.SelectedIndex
                    Case 0 'kg
                        .ProdUnite = 0
                        If gestionderreur(Txtmprod, EP1) Then .mp = CDbl(Txtmprod.Text) Else Verif = False
                        If Verif Then .mpcal = .mp
                    Case 1 'm3
                        .ProdUnite = 1
                        If gestionderreur(TxtProdDensite, EP1) Then .dp = CDbl(TxtProdDensite.Text) Else Verif = False
                        If gestionderreur(Txtmprod, EP1) Then .mp = CDbl(Txtmprod.Text) Else Verif = False
                        If Verif Then .mpcal = .mp * .dp
                    Case 2 'l
                        .ProdUnite = 2
                        If gestionderreur(TxtProdDensite, EP1) Then .dp = CDbl(TxtProdDensite.Text) Else Verif = False
                        If gestionderreur(Txtmprod, EP1) Then .mp = CDbl(Txtmprod.Text) Else Verif = False
                        If Verif Then .mpcal = .mp * .dp
                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' Copies Matiere(i - 1) into the product fields and sets the unit combo and the density
    ''' controls to match. i must lie between 1 and Matiere.Count, or Item throws.
    ''' </summary>
    Private Sub AffichageProduits(ByVal i As Integer)
        With Matiere.Item(i - 1)
            txtProdNom.Text = .Nom
            ' The formats round for display, for example 3.14159 with "#0.000" becomes "3.142",
            ' and they use the current culture's decimal separator; reading the fields back
            ' therefore stores the rounded values.
            TxtTempProduitEntree.Text = .θp.ToString("#0.0")
            TxtCpav.Text = .Cpav.ToString("#0.000")
            TxtCpap.Text = .Cpap.ToString("#0.000")
            Txtlc.Text = .lc.ToString("#0.000")
            TxtProdTempCongel.Text = .θpc.ToString("#0.0")
            ' The visibility here repeats CbProdUnite_SelectedIndexChanged, so the pane looks the
            ' same whether a unit was loaded or picked by hand.
            Select Case .ProdUnite
                Case 0 'kg
                    Txtmprod.Text = .mp.ToString("#0.0")
                    CbProdUnite.Text = CbProdUnite.Items(0).ToString
                    lblProdDensite.Visible = False
                    ' In kg the density text box is hidden and left as it was, not refreshed from
                    ' the stored entry.
                    TxtProdDensite.Visible = False
                    LblDensite.Visible = False
                Case 1 'm3
                    Txtmprod.Text = .mp.ToString("#0.000")
                    CbProdUnite.Text = CbProdUnite.Items(1).ToString
                    lblProdDensite.Visible = True
                    TxtProdDensite.Visible = True
                    LblDensite.Visible = True
                    LblDensite.Text = "(Kg/m3)"
                    TxtProdDensite.Text = .dp.ToString("#0.0")
                Case 2 'l
                    Txtmprod.Text = .mp.ToString("#0.0")
                    CbProdUnite.Text = CbProdUnite.Items(2).ToString
                    lblProdDensite.Visible = True
                    TxtProdDensite.Visible = True
                    LblDensite.Visible = True
                    LblDensite.Text = "(Kg/L)"
                    TxtProdDensite.Text = .dp.ToString("#0.000")
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Clears the text fields, the ones that may be hidden back to their first values; the unit
    ''' choice and the density visibility stay as they are.
    ''' </summary>
    Private Sub EffaceProduit()
        txtProdNom.Text = ""
        TxtTempProduitEntree.Text = ""
        TxtCpav.Text = ""
        TxtCpap.Text = "0"
        Txtlc.Text = "0"
        TxtProdDensite.Text = "0"
        TxtProdTempCongel.Text = "-1"
        Txtmprod.Text = ""
    End Sub
    ''' <summary>
    ''' Deletes the product under the counter and shows the one that takes its place, or the one
    ''' before it; a counter that points past the stored entries deletes nothing.
    ''' </summary>
    Private Sub BtnProdSuppression_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProdSuppression.Click
        Dim i As Integer
        i = CInt(LblProdNum.Text)
        ' True while the counter points at a new product that LectureProduits has not stored yet.
        If Matiere.Count < i Then Exit Sub
        Matiere.RemoveAt(i - 1)
        i = i - 1
        If i = 0 Then i = 1
        LblProdNum.Text = i.ToString

        ' With 3 products and the counter at 3, index 2 is removed, the counter becomes 2 and
        ' product 2 is shown; deleting the only product leaves Count at 0 and the counter at 1, so
        ' the fields are cleared instead.
        If Matiere.Count >= i Then AffichageProduits(i) Else EffaceProduit()
    End Sub
    ''' <summary>
    ''' Only the density controls and their unit label change here; the values already typed are not
    ''' converted.
    ''' </summary>
    Private Sub CbProdUnite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbProdUnite.SelectedIndexChanged
        Select Case CbProdUnite.SelectedIndex
            Case 0 'kg
                lblProdDensite.Visible = False
                TxtProdDensite.Visible = False
                LblDensite.Visible = False
            Case 1 'm3
                lblProdDensite.Visible = True
                TxtProdDensite.Visible = True
                LblDensite.Visible = True
                LblDensite.Text = "(Kg/m3)"
            Case 2 'l
                lblProdDensite.Visible = True
                TxtProdDensite.Visible = True
                LblDensite.Visible = True
                LblDensite.Text = "(Kg/L)"
        End Select
    End Sub
    ''' <summary>
    ''' Copies the chosen entry of Matieres_Prestockees into the product fields; nothing is written
    ''' to Matiere until LectureProduits runs. The list box index matches the collection index
    ''' because Initialisation fills the box in collection order.
    ''' </summary>
    Private Sub LBoxProduit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBoxProduit.SelectedIndexChanged
        'Prise en compte du produit choisi dans la liste des produits pré-stockés
        Dim i As Integer
        i = LBoxProduit.SelectedIndex

        Dim P1 As ClsProduit
        P1 = Matieres_Prestockees(i)

        txtProdNom.Text = P1.Nom
        ' The entry temperature is not copied from the stored entry; it is set to 0.
        TxtTempProduitEntree.Text = "0"
        TxtCpav.Text = P1.Cpav.ToString("#0.000")
        TxtCpap.Text = P1.Cpap.ToString("#0.000")
        Txtlc.Text = P1.lc.ToString("#0.000")
        TxtProdDensite.Text = P1.dp.ToString("#0.0")
        TxtProdTempCongel.Text = P1.θpc.ToString("#0.0")
        Txtmprod.Text = P1.mp.ToString("#0.0")
        ' This only drops the local reference; the entry in Matieres_Prestockees is left
        ' untouched.
        P1 = Nothing

    End Sub

    ''' <summary>
    ''' Startup makes sure the working folders exist, unpacks the help archive once, then loads the
    ''' configuration with defaults as the fallback at every step; Initialisation runs whatever
    ''' happened before it.
    ''' </summary>
    Private Sub frmChFroide_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Config_Filename As String = String.Empty
        Dim config_ok As Boolean = True
        'Chargement de la configuration
        Try
            'Vérification présence des sous-repertoires "Data", "Resultat" et "Aide"

            If Not My.Computer.FileSystem.DirectoryExists(Directory.GetCurrentDirectory & "\Data") Then My.Computer.FileSystem.CreateDirectory(Directory.GetCurrentDirectory & "\Data")
            ' Paths are built from the current working directory, which is not always the
            ' executable's folder used by BtnAide_Click.
            If Not My.Computer.FileSystem.DirectoryExists(Directory.GetCurrentDirectory & "\Resultat") Then My.Computer.FileSystem.CreateDirectory(Directory.GetCurrentDirectory & "\Resultat")
            If Not My.Computer.FileSystem.DirectoryExists(Directory.GetCurrentDirectory & "\Aide") Then
                Try
                    'Décompression rapide archive AIDE
                    Dim sourcename As String = Directory.GetCurrentDirectory & "\Aide.zip"
                    Dim destName As String
                    'Création Sous-Répertoire Aide
                    My.Computer.FileSystem.CreateDirectory(Directory.GetCurrentDirectory & "\Aide")
                    'Décompression Archive aide vers SR Aide
                    destName = Directory.GetCurrentDirectory & "\Aide"
                    ' The archive is unpacked only when the Aide folder was missing;
                    ' ExtractToDirectory throws if Aide.zip is missing or unreadable, and that
                    ' failure only shows a message.
                    ZipFile.ExtractToDirectory(sourcename, destName)
                Catch ex As Exception
                    MessageBox.Show("Problème de décompression du fichier Aide.zip" & Environment.NewLine & _
                                    "Exception: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End If

            ' The configuration file sits beside the working folders in the current directory.
            Config_Filename = Directory.GetCurrentDirectory & "\cfg_CalculFrigo.ini"

            ' With no file, the defaults are used and written out, so the next start finds a
            ' configuration file.
            If Not File.Exists(Config_Filename) Then
                'Chargement Config par défaut car pas de fichier de Config
                Variables_generales()
                ' The call goes through the default instance of frmConfig, so no form is opened
                ' for it.
                frmConfig.Ecriture_fichier_Cfg_ini(Config_Filename)
            Else
                Try
                    ' The defaults are loaded before reading; if the read reports a problem
                    ' through config_ok, they are loaded again so the values it had already set
                    ' are replaced.
                    Variables_generales()
                    Lecture_Fichier_Cfg_ini(Config_Filename, config_ok)
                    If config_ok = False Then
                        Variables_generales()
                        MessageBox.Show("Appel à la configuration par défaut", "Module démarrage", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Erreur lors du chargement du logiciel:" & Environment.NewLine & _
                                    "Exception: " & ex.Message, "Module général", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Variables_generales()
                    MessageBox.Show("Appel à la configuration par défaut", "Module démarrage", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If
        Catch ex As Exception
            ' Any error outside the inner handlers is shown, the defaults are loaded and
            ' Initialisation still runs.
            MessageBox.Show("Erreur lors du chargement du logiciel:" & Environment.NewLine & _
                            "Exception: " & ex.Message, "Module général", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Variables_generales()
        End Try

        'Initialisation des formulaires
        Initialisation()
    End Sub

    ''' <summary>
    ''' Puts the panes and lists in their starting state. It runs after the configuration has been
    ''' loaded, so the product list shows Matieres_Prestockees as it stands at that point.
    ''' </summary>
    Private Sub Initialisation()
        'Initialisation des Volets, listes

        'Initialisation volet etat ambiant
        RbtnChPositive.Checked = True '-> Initialisation Etat actuel passe Positive
        'Initialisation volet consigne
        RbtnApportThermique_Calcul.Checked = True
        LbService.Visible = False
        BtnHlpService.Visible = False

        'Initialisation des volets Matériel de type ventilateur
        BtnMoins.Visible = False
        RbtnVentilateurRatio.Checked = True

        'Initialisation volet éclairage
        RbtnEclRatio.Checked = True

        'Initialisation volet produit
        BtnProdMoins.Visible = False
        ' The unit combo starts on its first item, the kg entry used by LectureProduits and
        ' AffichageProduits.
        CbProdUnite.Text = CbProdUnite.Items(0).ToString
        LBoxProduit.Items.Clear()
        ' The list is cleared first so a second call does not add the names twice; the items keep
        ' the collection order that LBoxProduit_SelectedIndexChanged relies on.
        For p1 As Integer = 0 To Matieres_Prestockees.Count - 1
            LBoxProduit.Items.Add(Matieres_Prestockees.Item(p1).Nom)
        Next

    End Sub

    ''' <summary>
    ''' Opens a new, non-modal configuration window on each click.
    ''' </summary>
    Private Sub BtnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConfig.Click
        Dim Frm_Config As New frmConfig
        Frm_Config.Show()
        ' Clearing the local variable does not close the window that is already shown.
        Frm_Config = Nothing
    End Sub

    ''' <summary>
    ''' Opens the calculation note Aff.FileNoteCalcul with the editor chosen in Aff.Editeur; any
    ''' other enum value does nothing. Errors are shown with their stack trace.
    ''' </summary>
    Private Sub BtnEdit_Click(sender As Object, e As EventArgs) Handles BtnEdit.Click
        Try
            Select Case Aff.Editeur
                Case ClsAffaire.EnumEditeur.Editeur_To_Rtf
                    Dim NoteEditor As New Editeur.frmEdit
                    NoteEditor.Affichage_frmEdit(Aff.FileNoteCalcul)
                Case ClsAffaire.EnumEditeur.Word_Microsoft
                    'Lancement du programme par défaut associé au fichier 
                    Dim myApp As ProcessStartInfo
                    ' Only myApp.Arguments, the note's path, reaches Process.Start, so the shell
                    ' opens the file with the program linked to its extension, and the executable
                    ' name and window style set here play no part.
                    myApp = New ProcessStartInfo("word.exe")
                    myApp.WindowStyle = ProcessWindowStyle.Normal
                    myApp.Arguments = Aff.FileNoteCalcul
                    'Lancement de l'application associarte à cette extension
                    Process.Start(myApp.Arguments)

            End Select

        Catch ex As Exception
            Dim msgEx As String
            msgEx = "Impossible d'afficher la note de calcul" & Environment.NewLine & "Exception: " & ex.Message & ex.StackTrace
            MsgBox(msgEx, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a project file, resets the general variables, deserializes the project
    ''' and, on success, refreshes every tab and shows the first one.
    ''' </summary>
    Private Sub BtnFichier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFichier.Click
        'Lecture d'un fichier affaire d'extension ".txt"
        Dim ok_flg As Boolean = True

        Try
            With OpenFileDialog1
                'Affectation Répertoire par défaut
                If Not (Aff.msgData = String.Empty) Then .InitialDirectory = Aff.msgData Else .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                .FileName = ""
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Title = "Ouvrir le projet"
                .FilterIndex = 1
                .Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = True
                .ShowReadOnly = False
                .ReadOnlyChecked = False
                ' A cancelled dialog leaves the current project and Aff.FileName unchanged.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If Not (.FileName = "") Then
                        ' The general variables are reset once a project is chosen, so values from
                        ' the previous project do not carry over; a cancelled dialog keeps them.
                        Variables_generales()
                        ' The full path is kept in Aff.FileName before Lecture_chaine cuts
                        ' ToutFichier down to the file name.
                        Aff.FileName = OpenFileDialog1.FileName
                        Dim ToutFichier As String = Aff.FileName
                        Dim Racine As String = String.Empty
                        'Récuperation du Fichier sans son répertoire dans Toutfichier (racine dans Racine)
                        Lecture_chaine(ToutFichier, Racine)
                        ' DeSerializeData receives the directory part only and reports failure
                        ' through ok_flg; the tabs are refreshed only when it succeeds.
                        DeSerializeData(Racine, ok_flg)
                        If ok_flg Then
                            Affichage_Onglets()
                            TC1.SelectTab(0)
                        End If
                    End If
                End If
            End With
            ' The dispose is skipped when an exception leaves the block early.
            OpenFileDialog1.Dispose()
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier: " & Environment.NewLine & ex.Message & ex.StackTrace, _
                                Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    ''' <summary>
    ''' Splits a full path at its last directory separator (a backslash on Windows, a slash under
    ''' Mono). Fichier keeps only the file name and Racine the directory, with its trailing separator.
    ''' For "C:\a\b.txt" the length is 10 and the backslash is at 5, so Fichier is "b.txt" and Racine
    ''' is "C:\a\". With no separator, pos is 0, Fichier stays whole and Racine is empty.
    ''' </summary>
    Private Sub Lecture_chaine(ByRef Fichier As String, ByRef Racine As String)
        Dim tmp As String = String.Empty
        Dim i, j As Integer
        Try
            'Suppression espaces 
            Fichier = Trim(Fichier)
            'Récupération du nom de fichier et de son répertoire
            i = Len(Fichier)
            j = i
            ' InStrRev is 1-based and returns 0 when there is no separator, which is why the
            ' length arithmetic below needs no special case.
            Dim pos As Integer = InStrRev(Fichier, IO.Path.DirectorySeparatorChar)
            i = i - pos
            tmp = Fichier
            j = j - i
            ' Fichier is ByRef, so the trimming and the cut both change the caller's variable.
            Fichier = Microsoft.VisualBasic.Right(Fichier, i)
            Racine = Microsoft.VisualBasic.Left(tmp, j)
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du la chaine " & Fichier & Environment.NewLine & ex.Message & ex.StackTrace, _
                          "Module Lecture_Chaine", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the project under the chosen name, but only after Lecture_Onglets has read and checked
    ''' every tab.
    ''' </summary>
    Private Sub BtnSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSauvegarde.Click
        Dim ok_flg As Boolean = True
        Try
            With SaveFileDialog1
                .Title = "Enregistrer le projet sous ..."
                .DefaultExt = "txt"
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' OverwritePrompt asks before replacing a file, and AddExtension adds ".txt" when
                ' the name has none.
                .OverwritePrompt = True
                .ValidateNames = True
                .ShowHelp = True
                .InitialDirectory = Aff.msgData
                .Filter = "Fichiers textes (*.txt)|*.txt|Tous les fichiers (*.*)|*.*"
                .FilterIndex = 1
                .RestoreDirectory = True
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    If Not (.FileName = "") Then
                        'teste de validité des données saisies
                        Lecture_Onglets(ok_flg)
                        ' Leaving here returns before Aff.FileName is set, so a failed check keeps
                        ' the previous file name, and the dialog is not disposed.
                        If Not (ok_flg) Then
                            MessageBox.Show("Erreur lors de la lecture des données dans les onglets", _
                                            "frmChFroide Sub Lecture_Onglets", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If

                        ' Aff.FileName is set just before SerializeData, after the checks have
                        ' passed.
                        Aff.FileName = .FileName
                        SerializeData()
                    End If
                End If
            End With
            SaveFileDialog1.Dispose()

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la sauvegarde: " & Environment.NewLine & ex.Message & ex.StackTrace, _
                            "frmChFroide Sub BtnSauvegarde_Click", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the user manual CalculFrigo_Notice.pdf from the executable's folder, but only if the
    ''' Acrobat PDF class key is registered under HKEY_CLASSES_ROOT.
    ''' </summary>
    Private Sub BtnAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAide.Click
        Dim sProgID As Microsoft.Win32.RegistryKey
        Try
            'Test Présence ActiveX AcrobatReader
            sProgID = My.Computer.Registry.ClassesRoot.OpenSubKey("acroPDF.PDF")
            ' A missing key stops here with a warning; the PDF is not opened with any other
            ' program.
            If sProgID Is Nothing Then
                MessageBox.Show("Impossible d'accèder à Acrobat Reader!" & Environment.NewLine & "Lecture manuel d'utilisation abandonné.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                'Lecture du manuel d'utilisation du logiciel
                Dim CurDir As String = My.Application.Info.DirectoryPath
                Dim myApp As ProcessStartInfo
                ' As in BtnEdit_Click, only the PDF path reaches Process.Start, so the shell picks
                ' the program linked to .pdf.
                myApp = New ProcessStartInfo("AcroRd32.exe")
                myApp.WindowStyle = ProcessWindowStyle.Normal
                myApp.Arguments = CurDir & "\CalculFrigo_Notice.pdf"
                Process.Start(myApp.Arguments)
            End If
        Catch ex As Exception
            Dim msgEx As String = String.Empty
            msgEx = "Impossible d'afficher le manuel d'utilisation" & Environment.NewLine & "Exception: " & ex.Message
            MessageBox.Show(msgEx, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the splash form as the about box at 500 by 450, centred on screen; the version text
    ''' comes from frmSplash itself.
    ''' </summary>
    Private Sub BtnApropos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApropos.Click
        'Version Logicielle placée dans frmspalsh
        Try
            ' Closing the default instance first means the next My.Forms access creates a new one,
            ' so the size and position below apply before it is shown.
            My.Forms.frmSplash.Close()
            My.Forms.frmSplash.Width = 500
            My.Forms.frmSplash.Height = 450
            My.Forms.frmSplash.StartPosition = FormStartPosition.CenterScreen
            My.Forms.frmSplash.Show()
        Catch ex As Exception
            MessageBox.Show("Affichage Version logicielle impossible!" & Environment.NewLine & "Erreur:" & _
                            Environment.NewLine & ex.ToString, _
                            "Affichage version logicielle", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' The fallback shows the form at 453 wide with a fixed text in place of the version.
            My.Forms.frmSplash.Width = 453
            My.Forms.frmSplash.Height = 450
            My.Forms.frmSplash.StartPosition = FormStartPosition.CenterScreen
            My.Forms.frmSplash.LblVersion.Text = "Version non identifiable"
            My.Forms.frmSplash.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Each help button opens a new frmAide after storing its own number in Aff.FichierAide; the
    ''' number is the only thing that tells these handlers apart, so it must be set before Show. No
    ''' handler here uses 5.
    ''' </summary>
    Private Sub BtnHlpnbHeuresGC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpnbHeuresGC.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 1
        fAide.Show()
    End Sub

    Private Sub BtnHlpService_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpService.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 2
        fAide.Show()
    End Sub

    Private Sub BtnHlpTempIntChFroide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpTempIntChFroide.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 3
        fAide.Show()
    End Sub

    Private Sub BtnHlpHumidite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpHumidite.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 4
        fAide.Show()
    End Sub

    Private Sub BtnHlpParois_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpParois.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 6
        fAide.Show()
    End Sub

    Private Sub BtnHlpSol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpSol.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 7
        fAide.Show()
    End Sub

    Private Sub BtnHlpProduitsstockes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpProduitsstockes.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 8
        fAide.Show()
    End Sub

    Private Sub BtnHlpVentiloRatio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpVentiloRatio.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 9
        fAide.Show()
    End Sub

    Private Sub BtnHlpPersonnel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpPersonnel.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 10
        fAide.Show()
    End Sub

    Private Sub BtnHlpEclairage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpEclairage.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 11
        fAide.Show()
    End Sub

    Private Sub BtnHlpMachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpMachine.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 12
        fAide.Show()
    End Sub

    Private Sub BtnHlpOuverturePorte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpOuverturePorte.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 13
        fAide.Show()
    End Sub

    Private Sub BtnHlpResistDegivrage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpResistDegivrage.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 14
        fAide.Show()
    End Sub

    Private Sub BtnHlpCordonPorte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpCordonPorte.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 15
        fAide.Show()
    End Sub

    Private Sub BtnHlpRubanClapet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpRubanClapet.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 16
        fAide.Show()
    End Sub

    Private Sub BtnHlpCordonTuyauterie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHlpCordonTuyauterie.Click
        Dim fAide As New frmAide
        Aff.FichierAide = 17
        fAide.Show()
    End Sub

    ''' <summary>
    ''' Every keypress handler passes the key and its text box to Gestion_Keypress with flags True
    ''' and False; only TxtTotalParois passes True for both.
    ''' </summary>
    Private Sub TxtTemperature_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTemperature.KeyPress
        Gestion_Keypress(e, TxtTemperature, True, False)
    End Sub

    Private Sub TxtHrHaut_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHrHaut.KeyPress
        Gestion_Keypress(e, TxtHrHaut, True, False)
    End Sub

    Private Sub TxtHrBas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHrBas.KeyPress
        Gestion_Keypress(e, TxtHrBas, True, False)
    End Sub

    Private Sub TxtGroupCondensationNbHeure_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtGroupCondensationNbHeure.KeyPress
        Gestion_Keypress(e, TxtGroupCondensationNbHeure, True, False)
    End Sub

    ''' <summary>
    ''' The only field here whose second flag is True.
    ''' </summary>
    Private Sub TxtTotalParois_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtTotalParois.KeyPress
        Gestion_Keypress(e, TxtTotalParois, True, True)
    End Sub

    Private Sub TxtLatTe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLatTe.KeyPress
        Gestion_Keypress(e, TxtLatTe, True, False)
    End Sub

    Private Sub TxtLatU_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLatU.KeyPress
        Gestion_Keypress(e, TxtLatU, True, False)
    End Sub

    Private Sub TxtLatAire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLatAire.KeyPress
        Gestion_Keypress(e, TxtLatAire, True, False)
    End Sub
End Class
