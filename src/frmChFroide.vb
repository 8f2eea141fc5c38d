' Collects the design inputs for a cold room from the form's tabs into shared objects
' (Chbre_Froid, Plafond, Sol, Murs, Matiere), shows those objects back in the controls, and turns
' them into an RTF calculation note. On Calcul, Lecture_Onglets checks each field with
' gestionderreur and fills the shared state. Entête_Note_de_calcul and Bilan_Frigorifique then
' write the note through an RtfAnsiTextWriter, and the result is saved under Aff.msgResult. Walls
' and products are entered one page at a time: a label holds the current page number, and the plus
' and minus buttons store the page on screen before moving to another. Radio-button handlers show
' only the inputs of the chosen mode, and the room's sign enables or zeroes the heater fields.
Imports To_Rtf
Imports System.IO
Partial Public Class frmChFroide
    Inherits Form

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any handler or
    ''' display method touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Runs the whole calculation: read and check, write header and results, save the file. Any
    ''' exception raised on the way is caught below and shown with its stack trace, and no file is
    ''' written unless WriteAllText is reached.
    ''' </summary>
    Private Sub BtnCalcul_Click(sender As System.Object, e As System.EventArgs) Handles BtnCalcul.Click
        ' Verif is passed ByRef to the reading and results methods, which only ever set it to
        ' False. So one flag gathers every failure.
        Dim Verif As Boolean = True

        Try
            'vérifie saisie et lecture des onglets
            Lecture_Onglets(Verif)
            ' Invalid input stops the calculation before any RTF is built, so no note file is
            ' produced for it.
            If Not Verif Then
                MessageBox.Show("Erreur lors de la lecture des données dans les onglets", "frmChFroide Sub Lecture_Onglets", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If


            'Crée la note de calcul en format rtf
            Dim sw As StringWriter = New StringWriter
            ' Output goes into sw, with a 12-point regular generic serif font given to the writer.
            ' The text is taken from sw only after Generate has run.
            Dim writer As New RtfAnsiTextWriter(sw, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))
            Dim NoteRtf As String = String.Empty
            Dim NomFichierNote As String = String.Empty
            ' The header is written before the results, so it comes first in the note.
            Entête_Note_de_calcul(writer)

            'Corps de la page:résultats
            Bilan_Frigorifique(writer, Verif)
            ' Bilan_Frigorifique can clear Verif. Here the method then returns without a message
            ' of its own, and no file is written.
            If Not Verif Then Exit Sub


            'Ecriture du fichier
            NomFichierNote = "Ndc_ChFroid_" + Mise_en_Forme(Date.Now) + ".rtf"
            ' The full path is kept in Aff.FileNoteCalcul, shared state that other code can read
            ' to open the note. For example, with Aff.msgResult set to a folder F and
            ' Mise_en_Forme returning X, the path is F\Ndc_ChFroid_X.rtf.
            Aff.FileNoteCalcul = Aff.msgResult + "\" + NomFichierNote
            writer.Generate()
            NoteRtf = sw.ToString()
            ' File.WriteAllText replaces any file of the same name and writes the text in UTF-8.
            System.IO.File.WriteAllText(Aff.FileNoteCalcul, NoteRtf)


            MessageBox.Show("Calcul terminé!" + Environment.NewLine + "Cliquez sur le bouton Editer pour afficher la note de calcul", "Dimensionnement chambre froide", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            ' Conversion errors, writer errors and file errors all end here, so the user sees the
            ' message and the stack trace.
            MessageBox.Show("Erreur" + Environment.NewLine + ex.Message + Environment.NewLine + ex.StackTrace, "Dimensionnement chambre froide", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' lecture des données saisies dans les onglets
    ''' </summary>
    Private Sub Lecture_Onglets(ByRef Verif As Boolean)
        ' Every field is checked with gestionderreur against EP1 before it is converted. A failed
        ' check clears Verif but reading goes on, so all bad fields are flagged in one pass. Only
        ' a wall-page error or a wall-count mismatch stops the method early. In that case the
        ' later tabs are left unread.
        Dim i As Int32
        ' This starting value is replaced from the page labels before each use.
        Dim LireOnglet_Numero As Integer = 1

        'Presentation
        With Chbre_Froid
            ' The reference is copied as typed, with no check.
            .Refence = TxtRefence.Text
            'Presentation:caracteristique de l'enceinte
            If gestionderreur(TxtTemperature, EP1) Then
                .θint = CDbl(TxtTemperature.Text)
            Else
                Verif = False
            End If

            ' The box holds only the magnitude, and the sign comes from the room type. Typing 18
            ' with the negative button checked stores θint = -18, and Affichage_Onglets undoes
            ' this with Math.Abs.
            If RbtnChNegative.Checked Then .θint = -.θint

            If gestionderreur(TxtHrBas, EP1) Then
                .Hrbas = CDbl(TxtHrBas.Text)
            Else
                Verif = False
            End If

            If gestionderreur(TxtHrHaut, EP1) Then
                .Hrhaut = CDbl(TxtHrHaut.Text)
            Else
                Verif = False
            End If

            If gestionderreur(TxtGroupCondensationNbHeure, EP1) Then
                .GCheure = CDbl(TxtGroupCondensationNbHeure.Text)
            Else
                Verif = False
            End If

            'Presentation:Mode de calcul des apports thermiques
            If RbtnApportThermique_Calcul.Checked = True Then .ModeCalculApport = 1
            ' If neither mode button is checked, ModeCalculApport keeps its earlier value.
            If RbtnApportThermique_Service.Checked = True Then .ModeCalculApport = 2

            'Presentation:Type de chambre froide
            i = LbService.SelectedIndex
            ' List positions 0 to 2 map to Service 1 to 3. With no selection, SelectedIndex is -1
            ' and Service is left unchanged.
            Select Case i
                Case 0
                    .Service = 1
                Case 1
                    .Service = 2
                Case 2
                    .Service = 3
            End Select

        End With

        'Enveloppe
        'Plafond
        If gestionderreur(TxtPlafAire, EP1) Then
            ' The ceiling and floor each take an area, a U value and an outside temperature, all
            ' read the same way.
            Plafond.Aire = CDbl(TxtPlafAire.Text)
        Else
            Verif = False
        End If

        If gestionderreur(TxtPlafU, EP1) Then
            Plafond.Uth = CDbl(TxtPlafU.Text)
        Else
            Verif = False
        End If
        If gestionderreur(TxtPlafTe, EP1) Then
            Plafond.θext = CDbl(TxtPlafTe.Text)
        Else
            Verif = False
        End If

        'Sol
        If gestionderreur(TxtSolAire, EP1) Then
            Sol.Aire = CDbl(TxtSolAire.Text)
        Else
            Verif = False
        End If

        If gestionderreur(TxtSolU, EP1) Then
            Sol.Uth = CDbl(TxtSolU.Text)
        Else
            Verif = False
        End If
        If gestionderreur(TxtSolTe, EP1) Then
            Sol.θext = CDbl(TxtSolTe.Text)
        Else
            Verif = False
        End If

        ' Dallage is also updated at once by the checkbox's CheckedChanged handler; this line sets
        ' it again from the current state.
        If ChkbDallage.Checked Then
            Sol.Dallage = True
        Else
            Sol.Dallage = False
        End If

        'Murs
        If gestionderreur(TxtTotalParois, EP1) Then
            ' MursNb is the declared number of walls. The count check below compares it with the
            ' walls actually stored in Murs.
            Chbre_Froid.MursNb = CInt(TxtTotalParois.Text)
        Else
            Verif = False
        End If

        'boucle qui lit chaque paroi du local
        LireOnglet_Numero = CInt(LblnbParois.Text)
        ' The wall page on screen is not yet in Murs, so it is stored before the count check
        ' below, with its own flag so that an earlier bad field does not block or blame it.
        Dim VerifPv As Boolean = True
        ' On failure the user is told which wall page is wrong, and the method stops before the
        ' count check and the remaining tabs.
        LecturePv(LireOnglet_Numero, VerifPv)
        If Not VerifPv Then
            Verif = False
            MessageBox.Show("Erreur lors de la lecture des données pour la paroi verticale " + LireOnglet_Numero.ToString, "frmChFroide Sub LecturePv", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' For example, if the total box says 4 but only pages 1 to 3 were stored, Murs.Count is 3.
        ' The user gets this message and nothing after it is read.
        If Chbre_Froid.MursNb <> Murs.Count Then
            MessageBox.Show("Le nombre de murs indiqués (" + Chbre_Froid.MursNb.ToString + ") est différent de celui du nombre de murs renseignés(" + Murs.Count.ToString + ")! ", "Onglet Parois", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Verif = False
            Exit Sub
        End If

        'Bilan de puissance
        With Chbre_Froid
            'Ventilateurs
            .VentRatio = 0
            ' Both fan modes are reset to 0, so only the checked mode carries non-zero values.
            ' Affichage_Onglets relies on Ventnb = 0 to pick the ratio mode when it shows the data
            ' again.
            .Ventnb = 0
            .VentPu = 0
            If RbtnVentilateurRatio.Checked Then
                If gestionderreur(TxtVentRatio, EP1) Then
                    .VentRatio = CDbl(TxtVentRatio.Text)
                Else
                    Verif = False
                End If
            End If
            If RbtnVentilateurNb.Checked Then
                If gestionderreur(TxtVentNb, EP1) Then
                    .Ventnb = CInt(TxtVentNb.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(TxtVentPu, EP1) Then
                    .VentPu = CDbl(TxtVentPu.Text)
                Else
                    Verif = False
                End If
            End If
            'Personnes
            If gestionderreur(TxtPersoNb, EP1) Then
                .PersoNb = CInt(TxtPersoNb.Text)
            Else
                Verif = False
            End If
            If gestionderreur(TxtPersoTemps, EP1) Then
                .PersoTU = CDbl(TxtPersoTemps.Text)
            Else
                Verif = False
            End If
            If gestionderreur(TxtPersoPu, EP1) Then
                .PersoPu = CDbl(TxtPersoPu.Text)
            Else
                Verif = False
            End If
            'Eclairage
            .EclRatio = 0
            ' Lighting follows the same reset rule. EclTemps is not reset because both lighting
            ' modes fill it, each from its own hours box.
            .Eclnb = 0
            .EclPu = 0
            If RbtnEclRatio.Checked Then
                If gestionderreur(TxtEclRatio, EP1) Then
                    .EclRatio = CDbl(TxtEclRatio.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(TxtEclRatioTemp, EP1) Then
                    .EclTemps = CDbl(TxtEclRatioTemp.Text)
                Else
                    Verif = False
                End If
            End If

            If RbtnEclNb.Checked Then
                If gestionderreur(TxtEclNb, EP1) Then
                    .Eclnb = CInt(TxtEclNb.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(TxtEclPu, EP1) Then
                    .EclPu = CDbl(TxtEclPu.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(TxtEclTemp, EP1) Then
                    .EclTemps = CDbl(TxtEclTemp.Text)
                Else
                    Verif = False
                End If
            End If

            'Machines
            If gestionderreur(TxtMachinePt, EP1) Then
                .MachinePt = CDbl(TxtMachinePt.Text)
            Else
                Verif = False
            End If
            If gestionderreur(TxtMachineTemps, EP1) Then
                .MachineFonctionnement = CDbl(TxtMachineTemps.Text)
            Else
                Verif = False
            End If
            'Frequence ouverture
            i = LBoxFrequencePorte.SelectedIndex
            ' The door-opening list maps positions 0 to 2 to values 1 to 3, the reverse of the
            ' display, which sets SelectedIndex to Ouv_Porte - 1. No selection leaves Ouv_Porte
            ' unchanged.
            Select Case i
                Case 0
                    .Ouv_Porte = 1
                Case 1
                    .Ouv_Porte = 2
                Case 2
                    .Ouv_Porte = 3
            End Select
        End With

        'Renseignements complementaires
        'Degivrage
        If RbtnChNegative.Checked Then
            ' The heater fields are read only for a negative room. For a positive room Chbre_Froid
            ' keeps whatever heater values it held before.
            With Chbre_Froid
                If gestionderreur(TxtDegivragePu, EP1) Then
                    .RdegivragePt = CDbl(TxtDegivragePu.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(TxtDegivrageH, EP1) Then
                    .RdegivrageH = CDbl(TxtDegivrageH.Text)
                Else
                    Verif = False
                End If

                If gestionderreur(TxtCordonPortePu, EP1) Then
                    .CordonChauffantPortePt = CDbl(TxtCordonPortePu.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(TxtCordonPorteH, EP1) Then
                    .CordonChauffantPorteH = CDbl(TxtCordonPorteH.Text)
                Else
                    Verif = False
                End If

                If gestionderreur(TxtRubanClapetPu, EP1) Then
                    .RubChaufClapetPt = CDbl(TxtRubanClapetPu.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(TxtRubanClapetH, EP1) Then
                    .RubChaufClapetH = CDbl(TxtRubanClapetH.Text)
                Else
                    Verif = False
                End If

                If gestionderreur(TxtCordonTuyauteriePu, EP1) Then
                    .CordonChauffanttuyauPt = CDbl(TxtCordonTuyauteriePu.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(TxtCordonTuyauterieH, EP1) Then
                    .CordonChauffanttuyauH = CDbl(TxtCordonTuyauterieH.Text)
                Else
                    Verif = False
                End If
            End With
        End If

        'Produits
        LireOnglet_Numero = CInt(LblProdNum.Text)
        ' The product page on screen is stored by LectureProduits. Its outcome in Verif is the
        ' last one gathered, and BtnCalcul_Click checks it on return.
        LectureProduits(LireOnglet_Numero, Verif)

    End Sub


    ''' <summary>
    ''' affichage des données
    ''' </summary>
    Private Sub Affichage_Onglets()
        'Presentation
        With Chbre_Froid
            ' Fills the controls from the shared objects, with fixed decimal formats, in the same
            ' tab order as Lecture_Onglets. Radio buttons are set before their dependent boxes, so
            ' their handlers have already shown or zeroed the right inputs before the values below
            ' are put in.
            TxtRefence.Text = .Refence
            ' θint = -18 is shown as "18.0", with the sign carried by the room-type button.
            TxtTemperature.Text = Math.Abs(.θint).ToString("#0.0")
            ' The room type follows the sign of θint, matching the negation done when reading; its
            ' handler sets the sign label and the heater fields, filled further down.
            If .θint < 0 Then
                RbtnChNegative.Checked = True
            Else
                RbtnChPositive.Checked = True
            End If
            TxtHrBas.Text = .Hrbas.ToString("#0.0")
            TxtHrHaut.Text = .Hrhaut.ToString("#0.0")
            TxtGroupCondensationNbHeure.Text = .GCheure.ToString("#0.0")
            'Mode de calcul des apports thermiques Sous-Onglet Presentation de la partie Donnees Entree
            Select Case .ModeCalculApport
                ' The service list selection is restored only in mode 2; in mode 1 its handler
                ' hides the list.
                Case 1
                    RbtnApportThermique_Calcul.Checked = True
                Case 2
                    RbtnApportThermique_Service.Checked = True
                    'Type de chambre froide Sous-Onglet Presentation de la partie Donnees Entree
                    Select Case .Service
                        Case 1
                            LbService.SetSelected(0, True)
                        Case 2
                            LbService.SetSelected(1, True)
                        Case 3
                            LbService.SetSelected(2, True)
                    End Select
            End Select
        End With

        'Enveloppe
        'Plafond
        TxtPlafAire.Text = Plafond.Aire.ToString("#0.00")
        TxtPlafU.Text = Plafond.Uth.ToString("#0.000")
        TxtPlafTe.Text = Plafond.θext.ToString("#0.0")

        'Sol
        TxtSolAire.Text = Sol.Aire.ToString("#0.00")
        TxtSolU.Text = Sol.Uth.ToString("#0.000")
        TxtSolTe.Text = Sol.θext.ToString("#0.0")
        If Sol.Dallage Then
            ChkbDallage.Checked = True
        Else
            ChkbDallage.Checked = False
        End If

        'Murs
        If Murs.Count >= 1 Then
            ' The display starts on wall page 1. Minus is hidden there, and plus appears only if
            ' more than one wall is declared.
            TxtTotalParois.Text = Chbre_Froid.MursNb.ToString("#")
            LblnbParois.Text = "1"
            AffichageMurs(1)
            BtnMoins.Visible = False
            BtnPlus.Visible = Chbre_Froid.MursNb > 1
        Else
            ' With no stored walls only the wall fields are cleared, and the total box and page
            ' label are left as they were.
            TxtLatAire.Text = ""
            TxtLatU.Text = ""
            TxtLatTe.Text = ""
        End If

        'Bilan-Puissance
        With Chbre_Froid
            'Ventilateur
            If .Ventnb = 0 Then
                RbtnVentilateurRatio.Checked = True
                TxtVentRatio.Text = .VentRatio.ToString("#0.0")
            Else
                RbtnVentilateurNb.Checked = True
                TxtVentNb.Text = .Ventnb.ToString("#0")
                TxtVentPu.Text = .VentPu.ToString("#0.00")
            End If
            'Personnes
            TxtPersoNb.Text = .PersoNb.ToString("#0")
            TxtPersoTemps.Text = .PersoTU.ToString("#0.0")
            TxtPersoPu.Text = .PersoPu.ToString("#0.0")
            'Eclairage
            If .Eclnb = 0 Then
                RbtnEclRatio.Checked = True
                TxtEclRatio.Text = .EclRatio.ToString("#0.00")
                TxtEclRatioTemp.Text = .EclTemps.ToString("#0.00")
            Else
                RbtnEclNb.Checked = True
                TxtEclNb.Text = .Eclnb.ToString("#0")
                TxtEclPu.Text = .EclPu.ToString("#0.00")
                TxtEclTemp.Text = .EclTemps.ToString("#0.00")
            End If
            'Machines
            TxtMachinePt.Text = .MachinePt.ToString("#0.0")
            TxtMachineTemps.Text = .MachineFonctionnement.ToString("#0.0")
            ' Ouv_Porte 1 to 3 selects list positions 0 to 2. An Ouv_Porte of 0 gives -1, which
            ' clears the selection.
            LBoxFrequencePorte.SelectedIndex = .Ouv_Porte - 1
        End With

        'Renseignements complementaires
        With Chbre_Froid
            'Degivrage
            TxtDegivragePu.Text = .RdegivragePt.ToString("#0.0")
            TxtDegivrageH.Text = .RdegivrageH.ToString("#0.0")
            TxtCordonPortePu.Text = .CordonChauffantPortePt.ToString("#0.0")
            TxtCordonPorteH.Text = .CordonChauffantPorteH.ToString("#0.0")
            TxtRubanClapetPu.Text = .RubChaufClapetPt.ToString("#0.0")
            TxtRubanClapetH.Text = .RubChaufClapetH.ToString("#0.0")
            TxtCordonTuyauteriePu.Text = .CordonChauffanttuyauPt.ToString("#0.0")
            TxtCordonTuyauterieH.Text = .CordonChauffanttuyauH.ToString("#0.0")
        End With

        'Produits
        ' Page 1 of the stored list is shown, with its count and buttons set as for walls.
        If Matiere.Count > 0 Then
            TxtProdTotal.Text = Matiere.Count.ToString
            LblProdNum.Text = "1"
            AffichageProduits(1)
            BtnProdMoins.Visible = False
            BtnProdPlus.Visible = Matiere.Count > 1
        End If
    End Sub


    'Presentation
    Private Sub RbtnChPositive_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnChPositive.CheckedChanged
        ' CheckedChanged fires both when a button is checked and when it is unchecked, so the If
        ' limits this work to checking. A positive room zeroes and disables every heater field and
        ' hides three product fields.
        If RbtnChPositive.Checked Then
            LblSigne.Text = "+"
            TxtDegivragePu.Text = "0"
            TxtDegivragePu.Enabled = False
            TxtDegivrageH.Text = "0"
            TxtDegivrageH.Enabled = False
            TxtCordonPortePu.Text = "0"
            TxtCordonPortePu.Enabled = False
            TxtCordonPorteH.Text = "0"
            TxtCordonPorteH.Enabled = False
            TxtRubanClapetPu.Text = "0"
            TxtRubanClapetPu.Enabled = False
            TxtRubanClapetH.Text = "0"
            TxtRubanClapetH.Enabled = False
            TxtCordonTuyauteriePu.Text = "0"
            TxtCordonTuyauteriePu.Enabled = False
            TxtCordonTuyauterieH.Text = "0"
            TxtCordonTuyauterieH.Enabled = False
            lblCpap.Visible = False
            TxtCpap.Visible = False
            lblUCpap.Visible = False
            lblLc.Visible = False
            Txtlc.Visible = False
            lblUlc.Visible = False
            lblProdTempCongel.Visible = False
            TxtProdTempCongel.Visible = False
            lblUProdTempCongel.Visible = False
        End If
    End Sub
    Private Sub RbtnChNegative_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnChNegative.CheckedChanged
        ' Enabling the heater fields does not restore earlier values, so they keep the "0" set for
        ' a positive room until the user types new ones.
        If RbtnChNegative.Checked Then
            LblSigne.Text = "-"
            TxtDegivragePu.Enabled = True
            TxtDegivrageH.Enabled = True
            TxtCordonPortePu.Enabled = True
            TxtCordonPorteH.Enabled = True
            TxtRubanClapetPu.Enabled = True
            TxtRubanClapetH.Enabled = True
            TxtCordonTuyauteriePu.Enabled = True
            TxtCordonTuyauterieH.Enabled = True
            lblCpap.Visible = True
            TxtCpap.Visible = True
            lblUCpap.Visible = True
            lblLc.Visible = True
            Txtlc.Visible = True
            lblUlc.Visible = True
            lblProdTempCongel.Visible = True
            TxtProdTempCongel.Visible = True
            lblUProdTempCongel.Visible = True
        End If
    End Sub


    ' Lecture des parois
    'enveloppe
    Private Sub BtnUlat_Click(sender As System.Object, e As System.EventArgs) Handles BtnUlat.Click
        ' Type_Calcul tells frmResistanceThermique which surface is meant: 1 for walls, 2 for
        ' ceiling and 3 for floor. The default instance of that form is then shown.
        Type_Calcul = 1
        frmResistanceThermique.Show()
    End Sub
    Private Sub BtnUPlaf_Click(sender As System.Object, e As System.EventArgs) Handles BtnUPlaf.Click
        Type_Calcul = 2
        frmResistanceThermique.Show()
    End Sub
    Private Sub BtnUSol_Click(sender As System.Object, e As System.EventArgs) Handles BtnUSol.Click
        Type_Calcul = 3
        frmResistanceThermique.Show()
    End Sub
    ''' <summary>
    ''' Stores wall page i from the three wall boxes. All three are checked before Murs is touched,
    ''' so the list never receives a partly filled wall. A page beyond Murs.Count is appended; an
    ''' existing page is updated in place.
    ''' </summary>
    Private Sub LecturePv(ByVal i As Integer, ByRef Verif As Boolean)
        Dim MurTemp As New ClsParoi

        If gestionderreur(TxtLatAire, EP1) Then
            MurTemp.Aire = CDbl(TxtLatAire.Text)
        Else
            Verif = False
        End If
        If gestionderreur(TxtLatU, EP1) Then
            MurTemp.Uth = CDbl(TxtLatU.Text)
        Else
            Verif = False
        End If
        If gestionderreur(TxtLatTe, EP1) Then
            MurTemp.θext = CDbl(TxtLatTe.Text)
        Else
            Verif = False
        End If

        ' Any bad field leaves Murs as it was, and the caller sees Verif False.
        If Not Verif Then Exit Sub

        ' Plus stores each page before it moves on, so a new page is normally Murs.Count + 1. For
        ' example, with 2 walls stored, page 3 is added and Count becomes 3.
        If i > Murs.Count Then
            If Verif Then Murs.Add(MurTemp)
        Else
            ' Only the existing object's three values are changed, so that wall keeps its position
            ' in the list.
            With Murs.Item(i - 1)
                .Aire = MurTemp.Aire
                .Uth = MurTemp.Uth
                .θext = MurTemp.θext
            End With
        End If
    End Sub
    ''' <summary>
    ''' i is 1-based, and callers must make sure wall i is stored; Murs.Item(i - 1) fails otherwise.
    ''' </summary>
    Private Sub AffichageMurs(ByVal i As Integer)
        With Murs.Item(i - 1)
            TxtLatAire.Text = .Aire.ToString("#0.00")
            TxtLatU.Text = .Uth.ToString("#0.000")
            TxtLatTe.Text = .θext.ToString("#0.0")
        End With
    End Sub
    ''' <summary>
    ''' Stores the page on screen, then moves one page forward within the typed total.
    ''' </summary>
    Private Sub BtnPlus_Click(sender As System.Object, e As System.EventArgs) Handles BtnPlus.Click
        Dim i As Integer
        Dim Verif As Boolean = True

        'ecrit l'onglet courant avant d'afficher le suivant
        i = CInt(LblnbParois.Text)
        LecturePv(i, Verif)
        If Not Verif Then Exit Sub

        ' For example, with a total of 3 and page 2 on screen: page 2 is stored, i becomes 3, the
        ' label shows 3 and plus is hidden. Page 3 then shows the stored wall, or empty boxes for
        ' a new one.
        i = CInt(LblnbParois.Text) + 1
        ' The page number cannot go beyond the total typed in TxtTotalParois; an empty total is
        ' flagged and the page stays.
        If Not gestionderreur(TxtTotalParois, EP1) OrElse i > CInt(TxtTotalParois.Text) Then Exit Sub
        BtnMoins.Visible = True
        LblnbParois.Text = i.ToString
        If CInt(LblnbParois.Text) = CInt(TxtTotalParois.Text) Then BtnPlus.Visible = False

        If Murs.Count >= i Then
            AffichageMurs(i)
        Else
            TxtLatAire.Text = ""
            TxtLatU.Text = ""
            TxtLatTe.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Stores the page on screen, then steps back one page, never below 1.
    ''' </summary>
    Private Sub BtnMoins_Click(sender As System.Object, e As System.EventArgs) Handles BtnMoins.Click
        Dim i As Integer
        Dim Verif As Boolean = True

        'Ecrit l'onglet courant avant d'afficher le suivant
        i = CInt(LblnbParois.Text)
        LecturePv(i, Verif)
        If Not Verif Then Exit Sub
        i = i - 1
        If i < 1 Then i = 1
        LblnbParois.Text = i.ToString
        ' The page just stored means Murs holds at least i + 1 walls here, so wall i exists.
        AffichageMurs(i)
        If i = 1 Then BtnMoins.Visible = False
        ' Plus comes back once the page is below the total. If the total box is invalid it is
        ' flagged and plus stays as it was.
        If gestionderreur(TxtTotalParois, EP1) AndAlso i < CInt(TxtTotalParois.Text) Then BtnPlus.Visible = True
    End Sub
    ''' <summary>
    ''' Deletes the stored wall of the page on screen; a page not yet stored is left alone. For
    ''' example, with 3 walls and page 2 on screen, wall 2 is removed and page 1 is shown. On page
    ''' 1, the former wall 2 becomes page 1. The total box and the buttons are not changed, so the
    ''' count check in Lecture_Onglets compares them at the next calculation.
    ''' </summary>
    Private Sub BtnSupprimer_Click(sender As System.Object, e As System.EventArgs) Handles BtnSupprimer.Click
        Dim i As Integer
        i = CInt(LblnbParois.Text)
        If Murs.Count >= i Then
            Murs.RemoveAt(i - 1)
            i = i - 1
            If i = 0 Then i = 1
            LblnbParois.Text = i.ToString
            If Murs.Count >= i Then
                AffichageMurs(i)
            Else
                TxtLatAire.Text = ""
                TxtLatU.Text = ""
                TxtLatTe.Text = ""
            End If
        End If
    End Sub


    'Sol
    Private Sub ChkbDallage_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkbDallage.CheckedChanged
        ' Sol.Dallage follows the box as soon as it is toggled, not only when the form is read.
        If ChkbDallage.Checked Then
            Sol.Dallage = True
        Else
            Sol.Dallage = False
        End If
    End Sub


    'Bilan Puissance
    Private Sub RbtnVentilateurRatio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnVentilateurRatio.CheckedChanged
        ' Only the ratio inputs are shown. Lecture_Onglets reads the fan fields according to these
        ' same buttons.
        If RbtnVentilateurRatio.Checked Then
            LblVentiloRatio.Visible = True
            TxtVentRatio.Visible = True
            lblVentiloUnite.Visible = True
            BtnHlpVentiloRatio.Visible = True

            lblVentiloNb.Visible = False
            TxtVentNb.Visible = False
            lblVentiloPu.Visible = False
            TxtVentPu.Visible = False
            lblventiloPuUnite.Visible = False
        End If
    End Sub
    Private Sub RbtnVentilateurNb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnVentilateurNb.CheckedChanged
        If RbtnVentilateurNb.Checked Then
            LblVentiloRatio.Visible = False
            TxtVentRatio.Visible = False
            lblVentiloUnite.Visible = False
            BtnHlpVentiloRatio.Visible = False

            lblVentiloNb.Visible = True
            TxtVentNb.Visible = True
            lblVentiloPu.Visible = True
            TxtVentPu.Visible = True
            lblventiloPuUnite.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Each lighting mode shows its own hours box, TxtEclRatioTemp or TxtEclTemp, and both feed
    ''' EclTemps when the form is read.
    ''' </summary>
    Private Sub RbtnEclRatio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnEclRatio.CheckedChanged
        If RbtnEclRatio.Checked Then
            LblEclRatio.Visible = True
            TxtEclRatio.Visible = True
            lblEclRatioUnite.Visible = True
            LblEclRatioTemps.Visible = True
            TxtEclRatioTemp.Visible = True
            LblEclRatioTempsU.Visible = True

            lblEclNbLuminaire.Visible = False
            TxtEclNb.Visible = False
            lblEclPu.Visible = False
            TxtEclPu.Visible = False
            lblEclPuUnite.Visible = False
            LblEcTemps.Visible = False
            TxtEclTemp.Visible = False
            LblEclTempsU.Visible = False
        End If
    End Sub
    Private Sub RbtnEclNb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnEclNb.CheckedChanged
        If RbtnEclNb.Checked Then
            LblEclRatio.Visible = False
            TxtEclRatio.Visible = False
            lblEclRatioUnite.Visible = False
            LblEclRatioTemps.Visible = False
            TxtEclRatioTemp.Visible = False
            LblEclRatioTempsU.Visible = False

            lblEclNbLuminaire.Visible = True
            TxtEclNb.Visible = True
            lblEclPu.Visible = True
            TxtEclPu.Visible = True
            lblEclPuUnite.Visible = True
            LblEcTemps.Visible = True
            TxtEclTemp.Visible = True
            LblEclTempsU.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' The service list is hidden in mode 1. That matches Affichage_Onglets, which restores the
    ''' selection only in mode 2.
    ''' </summary>
    Private Sub RbtnApportThermique_Calcul_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnApportThermique_Calcul.CheckedChanged
        If RbtnApportThermique_Calcul.Checked Then
            LbService.Visible = False
            BtnHlpService.Visible = False
        End If
    End Sub
    Private Sub RbtnApportThermique_Service_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RbtnApportThermique_Service.CheckedChanged
        If RbtnApportThermique_Service.Checked Then
            LbService.Visible = True
            BtnHlpService.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Works like the wall plus button, but for products: the page on screen is stored through
    ''' LectureProduits before moving on. A page not yet in Matiere is cleared by EffaceProduit so a
    ''' new product can be entered.
    ''' </summary>
    Private Sub BtnProdPlus_Click(sender As System.Object, e As System.EventArgs) Handles BtnProdPlus.Click
        Dim i As Integer
        Dim Verif As Boolean = True

        'ecrit l'onglet courant avant d'afficher le suivant
        i = CInt(LblProdNum.Text)
        LectureProduits(i, Verif)
        If Not Verif Then Exit Sub

        i = CInt(LblProdNum.Text) + 1
        ' The page cannot pass the typed product total. An invalid total is flagged and the
        ' current page stays on screen.
        If Not gestionderreur(TxtProdTotal, EP1) OrElse i > CInt(TxtProdTotal.Text) Then Exit Sub
        BtnProdMoins.Visible = True
        LblProdNum.Text = i.ToString
        If i = CInt(TxtProdTotal.Text) Then BtnProdPlus.Visible = False

        If Matiere.Count >= i Then
            AffichageProduits(i)
        Else
            EffaceProduit()
        End If
    End Sub


End Class
