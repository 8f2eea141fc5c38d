<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfig))
        Me.BtnReinit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.BtnAnnuler = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TpGeneral = New System.Windows.Forms.TabPage()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.RbtnWord = New System.Windows.Forms.RadioButton()
        Me.RbtnEditeurInterne = New System.Windows.Forms.RadioButton()
        Me.TxtPdf = New System.Windows.Forms.TextBox()
        Me.TxtChantier = New System.Windows.Forms.TextBox()
        Me.TxtRedacteur = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LblRedacteur = New System.Windows.Forms.Label()
        Me.GbDonnees = New System.Windows.Forms.GroupBox()
        Me.BtnDataModif = New System.Windows.Forms.Button()
        Me.LblData = New System.Windows.Forms.Label()
        Me.RbtndataPerso = New System.Windows.Forms.RadioButton()
        Me.RbtnDatadefaut = New System.Windows.Forms.RadioButton()
        Me.GbResult = New System.Windows.Forms.GroupBox()
        Me.BtnResultModif = New System.Windows.Forms.Button()
        Me.LblResult = New System.Windows.Forms.Label()
        Me.RbtnResultPerso = New System.Windows.Forms.RadioButton()
        Me.RbtnResultDefaut = New System.Windows.Forms.RadioButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TpFrigo = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtFreqFaible = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtFreqFort = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtFreqNormal = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtServiceFaible = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtServiceFort = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtServiceCourant = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txthehautNv = New System.Windows.Forms.TextBox()
        Me.txthehautV = New System.Windows.Forms.TextBox()
        Me.txthePV = New System.Windows.Forms.TextBox()
        Me.txthePnV = New System.Windows.Forms.TextBox()
        Me.txthebasV = New System.Windows.Forms.TextBox()
        Me.txthebasNv = New System.Windows.Forms.TextBox()
        Me.txthihaut = New System.Windows.Forms.TextBox()
        Me.txthiP = New System.Windows.Forms.TextBox()
        Me.txthibas = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TpGeneral.SuspendLayout()
        Me.GbDonnees.SuspendLayout()
        Me.GbResult.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TpFrigo.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnReinit
        '
        Me.BtnReinit.Location = New System.Drawing.Point(876, 386)
        Me.BtnReinit.Name = "BtnReinit"
        Me.BtnReinit.Size = New System.Drawing.Size(183, 23)
        Me.BtnReinit.TabIndex = 1
        Me.BtnReinit.Text = "Configuration par défaut"
        Me.ToolTip1.SetToolTip(Me.BtnReinit, "Attention !!!!  En cliquant sur ce bouton vous rétablissez les valeurs par défaut" &
        ".")
        Me.BtnReinit.UseVisualStyleBackColor = True
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(12, 386)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(110, 25)
        Me.BtnSauvegarde.TabIndex = 216
        Me.BtnSauvegarde.Text = "Sauvegarder"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Sauvegarder les données et quitter le module")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAnnuler.Location = New System.Drawing.Point(442, 386)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(110, 25)
        Me.BtnAnnuler.TabIndex = 218
        Me.BtnAnnuler.Text = "Annuler"
        Me.ToolTip1.SetToolTip(Me.BtnAnnuler, "Quitter le formulaire sans prise en compte des éventuelles modifications")
        Me.BtnAnnuler.UseVisualStyleBackColor = True
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'TpGeneral
        '
        Me.TpGeneral.Controls.Add(Me.Label41)
        Me.TpGeneral.Controls.Add(Me.RbtnWord)
        Me.TpGeneral.Controls.Add(Me.RbtnEditeurInterne)
        Me.TpGeneral.Controls.Add(Me.TxtPdf)
        Me.TpGeneral.Controls.Add(Me.TxtChantier)
        Me.TpGeneral.Controls.Add(Me.TxtRedacteur)
        Me.TpGeneral.Controls.Add(Me.Label26)
        Me.TpGeneral.Controls.Add(Me.Label22)
        Me.TpGeneral.Controls.Add(Me.LblRedacteur)
        Me.TpGeneral.Controls.Add(Me.GbDonnees)
        Me.TpGeneral.Controls.Add(Me.GbResult)
        Me.TpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TpGeneral.Name = "TpGeneral"
        Me.TpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TpGeneral.Size = New System.Drawing.Size(1043, 331)
        Me.TpGeneral.TabIndex = 1
        Me.TpGeneral.Text = "Général"
        Me.TpGeneral.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(605, 213)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(362, 15)
        Me.Label41.TabIndex = 38
        Me.Label41.Text = "Choix de l'éditeur pour l'affichage de la note de calcul :"
        '
        'RbtnWord
        '
        Me.RbtnWord.AutoSize = True
        Me.RbtnWord.Location = New System.Drawing.Point(608, 281)
        Me.RbtnWord.Name = "RbtnWord"
        Me.RbtnWord.Size = New System.Drawing.Size(215, 17)
        Me.RbtnWord.TabIndex = 37
        Me.RbtnWord.TabStop = True
        Me.RbtnWord.Text = "Word de Microsoft - Version quelconque"
        Me.RbtnWord.UseVisualStyleBackColor = True
        '
        'RbtnEditeurInterne
        '
        Me.RbtnEditeurInterne.AutoSize = True
        Me.RbtnEditeurInterne.Location = New System.Drawing.Point(608, 244)
        Me.RbtnEditeurInterne.Name = "RbtnEditeurInterne"
        Me.RbtnEditeurInterne.Size = New System.Drawing.Size(143, 17)
        Me.RbtnEditeurInterne.TabIndex = 36
        Me.RbtnEditeurInterne.TabStop = True
        Me.RbtnEditeurInterne.Text = "Editeur interne au logiciel"
        Me.RbtnEditeurInterne.UseVisualStyleBackColor = True
        '
        'TxtPdf
        '
        Me.TxtPdf.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtPdf.Location = New System.Drawing.Point(608, 158)
        Me.TxtPdf.Name = "TxtPdf"
        Me.TxtPdf.Size = New System.Drawing.Size(415, 20)
        Me.TxtPdf.TabIndex = 35
        '
        'TxtChantier
        '
        Me.TxtChantier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtChantier.Location = New System.Drawing.Point(608, 84)
        Me.TxtChantier.Name = "TxtChantier"
        Me.TxtChantier.Size = New System.Drawing.Size(415, 20)
        Me.TxtChantier.TabIndex = 33
        '
        'TxtRedacteur
        '
        Me.TxtRedacteur.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtRedacteur.Location = New System.Drawing.Point(608, 38)
        Me.TxtRedacteur.Name = "TxtRedacteur"
        Me.TxtRedacteur.Size = New System.Drawing.Size(415, 20)
        Me.TxtRedacteur.TabIndex = 32
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(605, 142)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(76, 13)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Lecteur pdf:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(605, 66)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Chantier:"
        '
        'LblRedacteur
        '
        Me.LblRedacteur.AutoSize = True
        Me.LblRedacteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRedacteur.Location = New System.Drawing.Point(605, 22)
        Me.LblRedacteur.Name = "LblRedacteur"
        Me.LblRedacteur.Size = New System.Drawing.Size(70, 13)
        Me.LblRedacteur.TabIndex = 30
        Me.LblRedacteur.Text = "Rédacteur:"
        '
        'GbDonnees
        '
        Me.GbDonnees.Controls.Add(Me.BtnDataModif)
        Me.GbDonnees.Controls.Add(Me.LblData)
        Me.GbDonnees.Controls.Add(Me.RbtndataPerso)
        Me.GbDonnees.Controls.Add(Me.RbtnDatadefaut)
        Me.GbDonnees.Location = New System.Drawing.Point(9, 142)
        Me.GbDonnees.Name = "GbDonnees"
        Me.GbDonnees.Size = New System.Drawing.Size(516, 100)
        Me.GbDonnees.TabIndex = 24
        Me.GbDonnees.TabStop = False
        Me.GbDonnees.Text = "Répertoire de sauvegarde des fichiers de données:"
        '
        'BtnDataModif
        '
        Me.BtnDataModif.Location = New System.Drawing.Point(179, 42)
        Me.BtnDataModif.Name = "BtnDataModif"
        Me.BtnDataModif.Size = New System.Drawing.Size(75, 23)
        Me.BtnDataModif.TabIndex = 12
        Me.BtnDataModif.Text = "Modifier"
        Me.BtnDataModif.UseVisualStyleBackColor = True
        '
        'LblData
        '
        Me.LblData.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblData.Location = New System.Drawing.Point(6, 72)
        Me.LblData.Name = "LblData"
        Me.LblData.Size = New System.Drawing.Size(504, 20)
        Me.LblData.TabIndex = 11
        Me.LblData.Text = "C:\users\documents\"
        '
        'RbtndataPerso
        '
        Me.RbtndataPerso.AutoSize = True
        Me.RbtndataPerso.Location = New System.Drawing.Point(6, 45)
        Me.RbtndataPerso.Name = "RbtndataPerso"
        Me.RbtndataPerso.Size = New System.Drawing.Size(136, 17)
        Me.RbtndataPerso.TabIndex = 1
        Me.RbtndataPerso.TabStop = True
        Me.RbtndataPerso.Text = "Répertoire personnalisé"
        Me.RbtndataPerso.UseVisualStyleBackColor = True
        '
        'RbtnDatadefaut
        '
        Me.RbtnDatadefaut.AutoSize = True
        Me.RbtnDatadefaut.Location = New System.Drawing.Point(6, 19)
        Me.RbtnDatadefaut.Name = "RbtnDatadefaut"
        Me.RbtnDatadefaut.Size = New System.Drawing.Size(233, 17)
        Me.RbtnDatadefaut.TabIndex = 0
        Me.RbtnDatadefaut.TabStop = True
        Me.RbtnDatadefaut.Text = "Répertoire par défaut - Répertoire du logiciel"
        Me.RbtnDatadefaut.UseVisualStyleBackColor = True
        '
        'GbResult
        '
        Me.GbResult.Controls.Add(Me.BtnResultModif)
        Me.GbResult.Controls.Add(Me.LblResult)
        Me.GbResult.Controls.Add(Me.RbtnResultPerso)
        Me.GbResult.Controls.Add(Me.RbtnResultDefaut)
        Me.GbResult.Location = New System.Drawing.Point(9, 22)
        Me.GbResult.Name = "GbResult"
        Me.GbResult.Size = New System.Drawing.Size(516, 100)
        Me.GbResult.TabIndex = 23
        Me.GbResult.TabStop = False
        Me.GbResult.Text = "Répertoire de sauvegarde des notes de calcul:"
        '
        'BtnResultModif
        '
        Me.BtnResultModif.Location = New System.Drawing.Point(179, 42)
        Me.BtnResultModif.Name = "BtnResultModif"
        Me.BtnResultModif.Size = New System.Drawing.Size(75, 23)
        Me.BtnResultModif.TabIndex = 12
        Me.BtnResultModif.Text = "Modifier"
        Me.BtnResultModif.UseVisualStyleBackColor = True
        '
        'LblResult
        '
        Me.LblResult.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblResult.Location = New System.Drawing.Point(6, 72)
        Me.LblResult.Name = "LblResult"
        Me.LblResult.Size = New System.Drawing.Size(504, 20)
        Me.LblResult.TabIndex = 11
        Me.LblResult.Text = "C:\users\documents\"
        '
        'RbtnResultPerso
        '
        Me.RbtnResultPerso.AutoSize = True
        Me.RbtnResultPerso.Location = New System.Drawing.Point(6, 45)
        Me.RbtnResultPerso.Name = "RbtnResultPerso"
        Me.RbtnResultPerso.Size = New System.Drawing.Size(136, 17)
        Me.RbtnResultPerso.TabIndex = 1
        Me.RbtnResultPerso.TabStop = True
        Me.RbtnResultPerso.Text = "Répertoire personnalisé"
        Me.RbtnResultPerso.UseVisualStyleBackColor = True
        '
        'RbtnResultDefaut
        '
        Me.RbtnResultDefaut.AutoSize = True
        Me.RbtnResultDefaut.Location = New System.Drawing.Point(6, 19)
        Me.RbtnResultDefaut.Name = "RbtnResultDefaut"
        Me.RbtnResultDefaut.Size = New System.Drawing.Size(233, 17)
        Me.RbtnResultDefaut.TabIndex = 0
        Me.RbtnResultDefaut.TabStop = True
        Me.RbtnResultDefaut.Text = "Répertoire par défaut - Répertoire du logiciel"
        Me.RbtnResultDefaut.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TpGeneral)
        Me.TabControl1.Controls.Add(Me.TpFrigo)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1051, 357)
        Me.TabControl1.TabIndex = 0
        '
        'TpFrigo
        '
        Me.TpFrigo.Controls.Add(Me.Label39)
        Me.TpFrigo.Controls.Add(Me.Label38)
        Me.TpFrigo.Controls.Add(Me.txthibas)
        Me.TpFrigo.Controls.Add(Me.txthiP)
        Me.TpFrigo.Controls.Add(Me.txthihaut)
        Me.TpFrigo.Controls.Add(Me.txthebasV)
        Me.TpFrigo.Controls.Add(Me.txthebasNv)
        Me.TpFrigo.Controls.Add(Me.txthePV)
        Me.TpFrigo.Controls.Add(Me.txthePnV)
        Me.TpFrigo.Controls.Add(Me.txthehautV)
        Me.TpFrigo.Controls.Add(Me.txthehautNv)
        Me.TpFrigo.Controls.Add(Me.Label37)
        Me.TpFrigo.Controls.Add(Me.Label36)
        Me.TpFrigo.Controls.Add(Me.Label35)
        Me.TpFrigo.Controls.Add(Me.Label34)
        Me.TpFrigo.Controls.Add(Me.Label33)
        Me.TpFrigo.Controls.Add(Me.Label32)
        Me.TpFrigo.Controls.Add(Me.Label30)
        Me.TpFrigo.Controls.Add(Me.Label31)
        Me.TpFrigo.Controls.Add(Me.Label29)
        Me.TpFrigo.Controls.Add(Me.Label28)
        Me.TpFrigo.Controls.Add(Me.Label27)
        Me.TpFrigo.Controls.Add(Me.Label25)
        Me.TpFrigo.Controls.Add(Me.Label24)
        Me.TpFrigo.Controls.Add(Me.Label23)
        Me.TpFrigo.Controls.Add(Me.Label21)
        Me.TpFrigo.Controls.Add(Me.Label20)
        Me.TpFrigo.Controls.Add(Me.Label19)
        Me.TpFrigo.Controls.Add(Me.Label18)
        Me.TpFrigo.Controls.Add(Me.Label17)
        Me.TpFrigo.Controls.Add(Me.Label16)
        Me.TpFrigo.Controls.Add(Me.Label15)
        Me.TpFrigo.Controls.Add(Me.Label8)
        Me.TpFrigo.Controls.Add(Me.TxtFreqFaible)
        Me.TpFrigo.Controls.Add(Me.Label9)
        Me.TpFrigo.Controls.Add(Me.Label10)
        Me.TpFrigo.Controls.Add(Me.Label11)
        Me.TpFrigo.Controls.Add(Me.TxtFreqFort)
        Me.TpFrigo.Controls.Add(Me.Label12)
        Me.TpFrigo.Controls.Add(Me.Label13)
        Me.TpFrigo.Controls.Add(Me.TxtFreqNormal)
        Me.TpFrigo.Controls.Add(Me.Label14)
        Me.TpFrigo.Controls.Add(Me.Label6)
        Me.TpFrigo.Controls.Add(Me.TxtServiceFaible)
        Me.TpFrigo.Controls.Add(Me.Label7)
        Me.TpFrigo.Controls.Add(Me.Label5)
        Me.TpFrigo.Controls.Add(Me.Label3)
        Me.TpFrigo.Controls.Add(Me.TxtServiceFort)
        Me.TpFrigo.Controls.Add(Me.Label4)
        Me.TpFrigo.Controls.Add(Me.Label2)
        Me.TpFrigo.Controls.Add(Me.TxtServiceCourant)
        Me.TpFrigo.Controls.Add(Me.Label1)
        Me.TpFrigo.Location = New System.Drawing.Point(4, 22)
        Me.TpFrigo.Name = "TpFrigo"
        Me.TpFrigo.Size = New System.Drawing.Size(1043, 331)
        Me.TpFrigo.TabIndex = 2
        Me.TpFrigo.Text = "Données générales pour calcul frigorifique"
        Me.TpFrigo.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(609, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(317, 15)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Valeurs des coefficients d'échange surfacique h:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(445, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "(%)"
        '
        'TxtFreqFaible
        '
        Me.TxtFreqFaible.Location = New System.Drawing.Point(365, 50)
        Me.TxtFreqFaible.Name = "TxtFreqFaible"
        Me.TxtFreqFaible.Size = New System.Drawing.Size(59, 20)
        Me.TxtFreqFaible.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(264, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Fréquence Faible :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(255, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(296, 15)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Valeurs de la fréquence d'ouverture de porte:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(445, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "(%)"
        '
        'TxtFreqFort
        '
        Me.TxtFreqFort.Location = New System.Drawing.Point(365, 142)
        Me.TxtFreqFort.Name = "TxtFreqFort"
        Me.TxtFreqFort.Size = New System.Drawing.Size(59, 20)
        Me.TxtFreqFort.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(268, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Fréquence Forte :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(445, 99)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "(%)"
        '
        'TxtFreqNormal
        '
        Me.TxtFreqNormal.Location = New System.Drawing.Point(365, 96)
        Me.TxtFreqNormal.Name = "TxtFreqNormal"
        Me.TxtFreqNormal.Size = New System.Drawing.Size(59, 20)
        Me.TxtFreqNormal.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(258, 99)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 13)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "fréquence normale :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(184, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "(%)"
        '
        'TxtServiceFaible
        '
        Me.TxtServiceFaible.Location = New System.Drawing.Point(104, 50)
        Me.TxtServiceFaible.Name = "TxtServiceFaible"
        Me.TxtServiceFaible.Size = New System.Drawing.Size(59, 20)
        Me.TxtServiceFaible.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Service Faible :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Valeurs des services"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(184, 145)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "(%)"
        '
        'TxtServiceFort
        '
        Me.TxtServiceFort.Location = New System.Drawing.Point(104, 142)
        Me.TxtServiceFort.Name = "TxtServiceFort"
        Me.TxtServiceFort.Size = New System.Drawing.Size(59, 20)
        Me.TxtServiceFort.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 145)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Service Fort :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(184, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "(%)"
        '
        'TxtServiceCourant
        '
        Me.TxtServiceCourant.Location = New System.Drawing.Point(104, 96)
        Me.TxtServiceCourant.Name = "TxtServiceCourant"
        Me.TxtServiceCourant.Size = New System.Drawing.Size(59, 20)
        Me.TxtServiceCourant.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Service Courant :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(560, 90)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 26)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Paroi horizontale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flux vers le haut"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(560, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Parois et flux"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(679, 116)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 13)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "convection forcée"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(560, 145)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 26)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "Paroi verticale " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flux horizontal"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(560, 223)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 26)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Paroi horizontale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flux vers le bas"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(679, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "Face externe"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(846, 50)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 13)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Face interne"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(792, 50)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 13)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "he"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(963, 51)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 13)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "hi"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(669, 90)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 13)
        Me.Label27.TabIndex = 33
        Me.Label27.Text = "convection naturelle"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(679, 175)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(93, 13)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "convection forcée"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(669, 149)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(103, 13)
        Me.Label29.TabIndex = 35
        Me.Label29.Text = "convection naturelle"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(669, 223)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(103, 13)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = "convection naturelle"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(679, 249)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(93, 13)
        Me.Label31.TabIndex = 36
        Me.Label31.Text = "convection forcée"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(846, 99)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(93, 13)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "convection forcée"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(846, 158)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(93, 13)
        Me.Label33.TabIndex = 39
        Me.Label33.Text = "convection forcée"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(846, 236)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(93, 13)
        Me.Label34.TabIndex = 40
        Me.Label34.Text = "convection forcée"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(542, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(479, 1)
        Me.Label35.TabIndex = 41
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(542, 142)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(479, 1)
        Me.Label36.TabIndex = 42
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(542, 202)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(479, 1)
        Me.Label37.TabIndex = 43
        '
        'txthehautNv
        '
        Me.txthehautNv.Location = New System.Drawing.Point(778, 87)
        Me.txthehautNv.Name = "txthehautNv"
        Me.txthehautNv.Size = New System.Drawing.Size(46, 20)
        Me.txthehautNv.TabIndex = 7
        '
        'txthehautV
        '
        Me.txthehautV.Location = New System.Drawing.Point(778, 113)
        Me.txthehautV.Name = "txthehautV"
        Me.txthehautV.Size = New System.Drawing.Size(46, 20)
        Me.txthehautV.TabIndex = 8
        '
        'txthePV
        '
        Me.txthePV.Location = New System.Drawing.Point(778, 172)
        Me.txthePV.Name = "txthePV"
        Me.txthePV.Size = New System.Drawing.Size(46, 20)
        Me.txthePV.TabIndex = 10
        '
        'txthePnV
        '
        Me.txthePnV.Location = New System.Drawing.Point(778, 146)
        Me.txthePnV.Name = "txthePnV"
        Me.txthePnV.Size = New System.Drawing.Size(46, 20)
        Me.txthePnV.TabIndex = 9
        '
        'txthebasV
        '
        Me.txthebasV.Location = New System.Drawing.Point(778, 246)
        Me.txthebasV.Name = "txthebasV"
        Me.txthebasV.Size = New System.Drawing.Size(46, 20)
        Me.txthebasV.TabIndex = 12
        '
        'txthebasNv
        '
        Me.txthebasNv.Location = New System.Drawing.Point(778, 220)
        Me.txthebasNv.Name = "txthebasNv"
        Me.txthebasNv.Size = New System.Drawing.Size(46, 20)
        Me.txthebasNv.TabIndex = 11
        '
        'txthihaut
        '
        Me.txthihaut.Location = New System.Drawing.Point(945, 96)
        Me.txthihaut.Name = "txthihaut"
        Me.txthihaut.Size = New System.Drawing.Size(46, 20)
        Me.txthihaut.TabIndex = 13
        '
        'txthiP
        '
        Me.txthiP.Location = New System.Drawing.Point(945, 155)
        Me.txthiP.Name = "txthiP"
        Me.txthiP.Size = New System.Drawing.Size(46, 20)
        Me.txthiP.TabIndex = 14
        '
        'txthibas
        '
        Me.txthibas.Location = New System.Drawing.Point(945, 233)
        Me.txthibas.Name = "txthibas"
        Me.txthibas.Size = New System.Drawing.Size(46, 20)
        Me.txthibas.TabIndex = 15
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(775, 63)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(54, 13)
        Me.Label38.TabIndex = 53
        Me.Label38.Text = "(W/m².°K)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(942, 64)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(54, 13)
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "(W/m².°K)"
        '
        'frmConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1075, 419)
        Me.Controls.Add(Me.BtnAnnuler)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnReinit)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration du logiciel"
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TpGeneral.ResumeLayout(False)
        Me.TpGeneral.PerformLayout()
        Me.GbDonnees.ResumeLayout(False)
        Me.GbDonnees.PerformLayout()
        Me.GbResult.ResumeLayout(False)
        Me.GbResult.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TpFrigo.ResumeLayout(False)
        Me.TpFrigo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnReinit As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents EP1 As ErrorProvider
    Friend WithEvents BtnSauvegarde As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents BtnAnnuler As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TpGeneral As TabPage
    Friend WithEvents Label41 As Label
    Friend WithEvents RbtnWord As RadioButton
    Friend WithEvents RbtnEditeurInterne As RadioButton
    Friend WithEvents TxtPdf As TextBox
    Friend WithEvents TxtChantier As TextBox
    Friend WithEvents TxtRedacteur As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents LblRedacteur As Label
    Friend WithEvents GbDonnees As GroupBox
    Friend WithEvents BtnDataModif As Button
    Friend WithEvents LblData As Label
    Friend WithEvents RbtndataPerso As RadioButton
    Friend WithEvents RbtnDatadefaut As RadioButton
    Friend WithEvents GbResult As GroupBox
    Friend WithEvents BtnResultModif As Button
    Friend WithEvents LblResult As Label
    Friend WithEvents RbtnResultPerso As RadioButton
    Friend WithEvents RbtnResultDefaut As RadioButton
    Friend WithEvents TpFrigo As TabPage
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtServiceFort As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtServiceCourant As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtServiceFaible As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtFreqFaible As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TxtFreqFort As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents TxtFreqNormal As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents txthibas As TextBox
    Friend WithEvents txthiP As TextBox
    Friend WithEvents txthihaut As TextBox
    Friend WithEvents txthebasV As TextBox
    Friend WithEvents txthebasNv As TextBox
    Friend WithEvents txthePV As TextBox
    Friend WithEvents txthePnV As TextBox
    Friend WithEvents txthehautV As TextBox
    Friend WithEvents txthehautNv As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
End Class
