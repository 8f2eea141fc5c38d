''' <summary>
''' Lets the user view, edit and save the program's default settings, kept in cfg_CalculFrigo.ini in
''' the current working directory. On load the file is read into the shared Aff object and Affichage
''' copies Aff into the controls. On save, Lecture validates the controls and writes them back into
''' Aff, and only if every check passed does Ecriture_fichier_Cfg_ini rewrite the file from Aff and
''' close the form. Reset refills Aff through Variables_generales and redisplays it without touching
''' the file. Percentages are kept in Aff as fractions and shown as percents, so Lecture and
''' Affichage must scale in opposite directions.
''' </summary>
Public Class frmConfig
    Private Sub frmConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Verif As Boolean = True
        Dim fichier As String = ""
        Try
            ' The path comes from the process's current working directory, not necessarily the
            ' executable's folder, and the save handler builds the same path so the file read is
            ' the one rewritten.
            fichier = IO.Directory.GetCurrentDirectory() + "\cfg_CalculFrigo.ini"
            Lecture_Fichier_Cfg_ini(fichier, Verif)
            ' Verif starts True and is passed by reference, so a False here comes from the reader;
            ' the form then keeps its designer values instead of calling Affichage.
            If Verif = False Then
                Exit Sub
            End If
            Affichage()
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier de configuration: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub BtnSauvegarde_Click(sender As Object, e As EventArgs) Handles BtnSauvegarde.Click

        Dim Verif As Boolean = True
        Dim fichier As String = ""
        Try
            fichier = IO.Directory.GetCurrentDirectory() + "\cfg_CalculFrigo.ini"

            ' Lecture only ever sets Verif to False, so the True set above is what lets a fully
            ' valid form through to the write.
            Lecture(Verif)
            If Verif = False Then
                Exit Sub
            End If
            ' Ecriture_fichier_Cfg_ini catches and reports its own exceptions, so the form still
            ' closes after a failed write; only a failed Lecture keeps it open.
            Ecriture_fichier_Cfg_ini(fichier)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnReinit_Click(sender As Object, e As EventArgs) Handles BtnReinit.Click
        If MessageBox.Show("Attention, vous allez modifier vos préférences !!!!" & Environment.NewLine & "Voulez-vous continuer?", "Calcul frigorifique", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then
            Exit Sub
        End If
        ' Only Aff and the controls are reset here; the file on disk keeps its old content until
        ' the user saves.
        Variables_generales()
        Affichage()
    End Sub

    ''' <summary>
    ''' Copies every control into Aff, setting Verif to False on any invalid entry. Each field is
    ''' still checked after an earlier one fails, so valid fields are stored in Aff even when the
    ''' save is later refused.
    ''' </summary>
    Private Sub Lecture(ByRef Verif As Boolean)
        Try
            'Onglet Général
            If RbtnDatadefaut.Checked Then
                Aff.msgData = IO.Directory.GetCurrentDirectory() + "\Data"
                Aff.i_data = 1
            Else
                ' An empty label with the custom option chosen cannot give a folder, so the save
                ' is blocked.
                If LblData.Text = String.Empty Then
                    MessageBox.Show("Erreur lors de la lecture du champ de texte concernant le répertoire des données.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Verif = False
                ElseIf LblData.Text = IO.Directory.GetCurrentDirectory() + "\Data" Then
                    Aff.msgData = LblData.Text
                    Aff.i_data = 1
                Else
                    Aff.msgData = LblData.Text
                    Aff.i_data = 2
                End If
            End If
            If RbtnResultDefaut.Checked Then
                Aff.msgResult = IO.Directory.GetCurrentDirectory() + "\Resultat"
                Aff.i_result = 1
            Else
                ' Same three-way rule as the data folder: empty blocks the save, the default path
                ' gives code 1, any other path gives code 2.
                If LblResult.Text = String.Empty Then
                    MessageBox.Show("Erreur lors de la lecture du champ de texte concernant le répertoire des données.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Verif = False
                ElseIf LblResult.Text = IO.Directory.GetCurrentDirectory() + "\Resultat" Then
                    Aff.msgResult = LblResult.Text
                    Aff.i_result = 1
                Else
                    Aff.msgResult = LblResult.Text
                    Aff.i_result = 2
                End If
            End If
            ' Empty text is not an error; a fixed placeholder is stored instead.
            If TxtRedacteur.Text = String.Empty Then
                Aff.Redacteur = "Bureau_Exemple"
            Else
                Aff.Redacteur = TxtRedacteur.Text
            End If
            If TxtChantier.Text = String.Empty Then
                Aff.Chantier = "A_definir"
            Else
                Aff.Chantier = TxtChantier.Text
            End If
            ' If neither editor option is checked, Aff.Editeur keeps its previous value.
            If RbtnEditeurInterne.Checked Then
                Aff.Editeur = ClsAffaire.EnumEditeur.Editeur_To_Rtf
            End If
            If RbtnWord.Checked Then
                Aff.Editeur = ClsAffaire.EnumEditeur.Word_Microsoft
            End If

            With Aff
                'Onglet données
                If gestionderreur(TxtServiceFaible, EP1) Then
                    ' Percent entries are stored as fractions: typing 12.5 stores 0.125. Affichage
                    ' multiplies by 100 to undo this.
                    .Service_Faible = CDbl(TxtServiceFaible.Text) / 100.0
                Else
                    Verif = False
                End If
                If gestionderreur(TxtServiceCourant, EP1) Then
                    .Service_Courant = CDbl(TxtServiceCourant.Text) / 100.0
                Else
                    Verif = False
                End If
                If gestionderreur(TxtServiceFort, EP1) Then
                    .Service_Fort = CDbl(TxtServiceFort.Text) / 100.0
                Else
                    Verif = False
                End If
                If gestionderreur(TxtFreqFaible, EP1) Then
                    .Freq_Faible = CDbl(TxtFreqFaible.Text) / 100.0
                Else
                    Verif = False
                End If
                If gestionderreur(TxtFreqNormal, EP1) Then
                    .Freq_normal = CDbl(TxtFreqNormal.Text) / 100.0
                Else
                    Verif = False
                End If
                If gestionderreur(TxtFreqFort, EP1) Then
                    .Freq_Fort = CDbl(TxtFreqFort.Text) / 100.0
                Else
                    Verif = False
                End If
                If gestionderreur(txthehautNv, EP1) Then
                    ' The he and hi values are stored as typed, with no scaling.
                    .he_haut = CDbl(txthehautNv.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(txthehautV, EP1) Then
                    .he_hautV = CDbl(txthehautV.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(txthebasNv, EP1) Then
                    .he_bas = CDbl(txthebasNv.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(txthebasV, EP1) Then
                    .he_basV = CDbl(txthebasV.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(txthePnV, EP1) Then
                    .he_P = CDbl(txthePnV.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(txthePV, EP1) Then
                    .he_PV = CDbl(txthePV.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(txthihaut, EP1) Then
                    .hi_haut = CDbl(txthihaut.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(txthiP, EP1) Then
                    .hi = CDbl(txthiP.Text)
                Else
                    Verif = False
                End If
                If gestionderreur(txthibas, EP1) Then
                    .hi_bas = CDbl(txthibas.Text)
                Else
                    Verif = False
                End If
            End With

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du formulaire, veuillez le corriger" & Environment.NewLine & ex.Message & ex.StackTrace, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Verif = False
        End Try

    End Sub

    ''' <summary>
    ''' Pushes Aff into the controls, the reverse of Lecture.
    ''' </summary>
    Private Sub Affichage()
        With Aff
            TxtChantier.Text = .Chantier
            TxtRedacteur.Text = .Redacteur
            ' Checking a radio button raises its CheckedChanged handler, which puts the default
            ' path in the label. The labels are filled only after the radio buttons so that the
            ' stored paths replace those defaults.
            If .i_result = 1 Then
                RbtnResultDefaut.Checked = True
            Else
                RbtnResultPerso.Checked = True
            End If
            If .i_data = 1 Then
                RbtnDatadefaut.Checked = True
            Else
                RbtndataPerso.Checked = True
            End If
            LblData.Text = .msgData
            LblResult.Text = .msgResult
            ' There is no Case Else, so any other Editeur value leaves both editor buttons as they
            ' were.
            Select Case .Editeur
                Case ClsAffaire.EnumEditeur.Editeur_To_Rtf
                    RbtnEditeurInterne.Checked = True
                Case ClsAffaire.EnumEditeur.Word_Microsoft
                    RbtnWord.Checked = True
            End Select

            ' Format "#0.0" keeps one decimal: 0.125 shows as "12.5", while 0.1234 shows as
            ' "12.3". The next save stores the rounded value, so extra precision is lost on each
            ' round trip.
            TxtServiceFaible.Text = (.Service_Faible * 100.0).ToString("#0.0")
            TxtServiceCourant.Text = (.Service_Courant * 100.0).ToString("#0.0")
            TxtServiceFort.Text = (.Service_Fort * 100.0).ToString("#0.0")
            TxtFreqFaible.Text = (.Freq_Faible * 100.0).ToString("#0.0")
            TxtFreqNormal.Text = (.Freq_normal * 100.0).ToString("#0.0")
            TxtFreqFort.Text = (.Freq_Fort * 100.0).ToString("#0.0")
            txthehautNv.Text = (.he_haut).ToString("#0.0")
            txthehautV.Text = (.he_hautV).ToString("#0.0")
            txthebasNv.Text = (.he_bas).ToString("#0.0")
            txthebasV.Text = (.he_basV).ToString("#0.0")
            txthePnV.Text = (.he_P).ToString("#0.0")
            txthePV.Text = (.he_PV).ToString("#0.0")
            txthihaut.Text = (.hi_haut).ToString("#0.0")
            txthiP.Text = (.hi).ToString("#0.0")
            txthibas.Text = (.hi_bas).ToString("#0.0")
        End With
    End Sub


    ''' <summary>
    ''' Rewrites the whole configuration file from Aff. The first, second and seventh lines are
    ''' fixed titles. The data lines hold one text value each or several values separated by spaces,
    ''' in the order written here; moving a value changes which line or position holds it.
    ''' </summary>
    Public Sub Ecriture_fichier_Cfg_ini(ByVal filename As String)
        Dim FileL As IO.StreamWriter = Nothing

        Try
            With Aff
                ' CreateText replaces any existing file, so a write that fails partway leaves only
                ' the lines already written.
                FileL = IO.File.CreateText(filename)
                FileL.WriteLine("Fichier des valeurs par défaut logiciel Calcul frigorifique")
                'FormConfig
                FileL.WriteLine("formulaire configuration Onglet Général")
                FileL.WriteLine(.Redacteur)
                FileL.WriteLine(.Chantier)
                FileL.WriteLine(.msgResult)
                FileL.WriteLine(.msgData)
                ' The two folder codes and the editor choice share one line, separated by spaces.
                FileL.WriteLine(.i_result & " " & .i_data & " " & .Editeur)
                FileL.WriteLine("formulaire configuration Onglet Données générales pour calcul frigorifique")
                ' Percentages are written as the fractions held in Aff, not as the percents shown
                ' on screen. Numbers joined with & use the current culture's number format.
                FileL.WriteLine(.Service_Faible & " " & .Service_Courant & " " & .Service_Fort)
                FileL.WriteLine(.Freq_Faible & " " & .Freq_normal & " " & .Freq_Fort)
                ' The order here differs from the form's layout: each V value comes before its Nv
                ' counterpart, in the sequence haut, P, bas.
                FileL.WriteLine(.he_hautV & " " & .he_haut & " " & .he_PV & " " & .he_P & " " & .he_basV & " " & .he_bas)
                FileL.WriteLine(.hi_haut & " " & .hi & " " & .hi_bas)

            End With

            FileL.Flush()
        Catch ex As Exception
            MessageBox.Show("Le fichier n'a pas pu être ouvert ou écrit" & Environment.NewLine & "Vérifiez que le nom du fichier et son chemin d'accès soient exact" & Environment.NewLine & "Exception: " & ex.Message & vbCrLf & ex.StackTrace, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' FileL stays Nothing if CreateText threw, so the Close call is guarded.
            If FileL IsNot Nothing Then
                FileL.Close()
            End If
        End Try

    End Sub


    Private Sub BtnResultModif_Click(sender As Object, e As EventArgs) Handles BtnResultModif.Click
        Try
            With Me.FolderBrowserDialog1
                ' The dialog can only browse within the user's Personal (Documents) folder tree.
                .RootFolder = Environment.SpecialFolder.Personal
                .Description = "Selectionnez le répertoire ..."
                .ShowNewFolderButton = True
                ' The label changes only when the user confirms; cancelling keeps the previous
                ' path.
                If .ShowDialog = DialogResult.OK Then
                    LblResult.Text = .SelectedPath()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RbtnResultDefaut_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnResultDefaut.CheckedChanged
        ' CheckedChanged also fires when a button is unchecked, so the guard acts only on the
        ' button becoming checked. Choosing the default locks the browse button and shows the
        ' default path, which Lecture then stores with code 1.
        If RbtnResultDefaut.Checked Then
            BtnResultModif.Enabled = False
            LblResult.Text = IO.Directory.GetCurrentDirectory() + "\Resultat"
        End If
    End Sub

    Private Sub RbtnResultPerso_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnResultPerso.CheckedChanged
        ' Choosing a custom folder does not clear the label, so it keeps the default path until
        ' the user browses. Saving at that point still gives code 1.
        If RbtnResultPerso.Checked Then
            BtnResultModif.Enabled = True
            BtnResultModif.Focus()
        End If
    End Sub


    Private Sub RbtnDatadefaut_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnDatadefaut.CheckedChanged
        ' Same pattern as the result-folder buttons, applied to the data folder and its browse
        ' button.
        If RbtnDatadefaut.Checked Then
            BtnDataModif.Enabled = False
            LblData.Text = IO.Directory.GetCurrentDirectory() + "\Data"
        End If
    End Sub

    Private Sub RbtndataPerso_CheckedChanged(sender As Object, e As EventArgs) Handles RbtndataPerso.CheckedChanged
        If RbtndataPerso.Checked Then
            BtnDataModif.Enabled = True
            BtnDataModif.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Identical to the result-folder browser except for the label it fills.
    ''' </summary>
    Private Sub BtnDataModif_Click(sender As Object, e As EventArgs) Handles BtnDataModif.Click
        Try
            With Me.FolderBrowserDialog1
                .RootFolder = Environment.SpecialFolder.Personal
                .Description = "Selectionnez le répertoire ..."
                .ShowNewFolderButton = True
                If .ShowDialog = DialogResult.OK Then
                    LblData.Text = .SelectedPath()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BtnAnnuler_Click(sender As Object, e As EventArgs) Handles BtnAnnuler.Click
        MyBase.Dispose()
        MyBase.Finalize()
    End Sub

    ''' <summary>
    ''' Every numeric text box on the data tab sends its key presses to Gestion_Keypress with the
    ''' same arguments, True and False. A new numeric field needs an equivalent handler to behave
    ''' like the others.
    ''' </summary>
    Private Sub TxtServiceFaible_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtServiceFaible.KeyPress
        Gestion_Keypress(e, Me.TxtServiceFaible, True, False)
    End Sub

    Private Sub TxtServicecourant_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtServiceCourant.KeyPress
        Gestion_Keypress(e, Me.TxtServiceCourant, True, False)
    End Sub

    Private Sub TxtServiceFort_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtServiceFort.KeyPress
        Gestion_Keypress(e, Me.TxtServiceFort, True, False)
    End Sub

    Private Sub TxtfreqFaible_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFreqFaible.KeyPress
        Gestion_Keypress(e, Me.TxtFreqFaible, True, False)
    End Sub


    Private Sub Txtfreqnormal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFreqNormal.KeyPress
        Gestion_Keypress(e, Me.TxtFreqNormal, True, False)
    End Sub


    Private Sub TxtfreqFort_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtFreqFort.KeyPress
        Gestion_Keypress(e, Me.TxtFreqFort, True, False)
    End Sub

    Private Sub txthebasNv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthebasNv.KeyPress
        Gestion_Keypress(e, Me.txthebasNv, True, False)
    End Sub

    Private Sub txthebasV_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthebasV.KeyPress
        Gestion_Keypress(e, Me.txthebasV, True, False)
    End Sub

    Private Sub txthehautNv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthehautNv.KeyPress
        Gestion_Keypress(e, Me.txthehautNv, True, False)
    End Sub

    Private Sub txthehautV_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthehautV.KeyPress
        Gestion_Keypress(e, Me.txthehautV, True, False)
    End Sub

    Private Sub txthePnV_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthePnV.KeyPress
        Gestion_Keypress(e, Me.txthePnV, True, False)
    End Sub

    Private Sub txthePV_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthePV.KeyPress
        Gestion_Keypress(e, Me.txthePV, True, False)
    End Sub

    Private Sub txthibas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthibas.KeyPress
        Gestion_Keypress(e, Me.txthibas, True, False)
    End Sub

    Private Sub txthihaut_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthihaut.KeyPress
        Gestion_Keypress(e, Me.txthihaut, True, False)
    End Sub

    Private Sub txthiP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txthiP.KeyPress
        Gestion_Keypress(e, Me.txthiP, True, False)
    End Sub
End Class
