Partial Class frmChFroide
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChFroide))
        Me.TC1 = New System.Windows.Forms.TabControl()
        Me.TbCaracteristiques = New System.Windows.Forms.TabPage()
        Me.TxtRefence = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.BtnHlpHumidite = New System.Windows.Forms.Button()
        Me.BtnHlpTempIntChFroide = New System.Windows.Forms.Button()
        Me.GBService = New System.Windows.Forms.GroupBox()
        Me.LbService = New System.Windows.Forms.ListBox()
        Me.BtnHlpService = New System.Windows.Forms.Button()
        Me.RbtnApportThermique_Service = New System.Windows.Forms.RadioButton()
        Me.RbtnApportThermique_Calcul = New System.Windows.Forms.RadioButton()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TxtHrHaut = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TxtHrBas = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.BtnHlpnbHeuresGC = New System.Windows.Forms.Button()
        Me.TxtGroupCondensationNbHeure = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtTemperature = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblSigne = New System.Windows.Forms.Label()
        Me.RbtnChNegative = New System.Windows.Forms.RadioButton()
        Me.RbtnChPositive = New System.Windows.Forms.RadioButton()
        Me.TbParois = New System.Windows.Forms.TabPage()
        Me.BtnHlpSol = New System.Windows.Forms.Button()
        Me.BtnSupprimer = New System.Windows.Forms.Button()
        Me.TxtTotalParois = New System.Windows.Forms.TextBox()
        Me.BtnHlpParois = New System.Windows.Forms.Button()
        Me.ChkbDallage = New System.Windows.Forms.CheckBox()
        Me.BtnUSol = New System.Windows.Forms.Button()
        Me.BtnUPlaf = New System.Windows.Forms.Button()
        Me.BtnUlat = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtSolTe = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtSolU = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TxtSolAire = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TxtPlafTe = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtPlafU = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtPlafAire = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtLatTe = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtLatU = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtLatAire = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnPlus = New System.Windows.Forms.Button()
        Me.BtnMoins = New System.Windows.Forms.Button()
        Me.LblnbParois = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TbApport = New System.Windows.Forms.TabPage()
        Me.BtnHlpVentiloRatio = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LBoxFrequencePorte = New System.Windows.Forms.ListBox()
        Me.RbtnPorteFrequence = New System.Windows.Forms.RadioButton()
        Me.BtnHlpOuverturePorte = New System.Windows.Forms.Button()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.BtnHlpMachine = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtMachineTemps = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtMachinePt = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblEclRatioTemps = New System.Windows.Forms.Label()
        Me.TxtEclRatioTemp = New System.Windows.Forms.TextBox()
        Me.LblEclRatioTempsU = New System.Windows.Forms.Label()
        Me.LblEcTemps = New System.Windows.Forms.Label()
        Me.TxtEclTemp = New System.Windows.Forms.TextBox()
        Me.LblEclTempsU = New System.Windows.Forms.Label()
        Me.LblEclRatio = New System.Windows.Forms.Label()
        Me.TxtEclRatio = New System.Windows.Forms.TextBox()
        Me.lblEclRatioUnite = New System.Windows.Forms.Label()
        Me.lblEclPu = New System.Windows.Forms.Label()
        Me.TxtEclPu = New System.Windows.Forms.TextBox()
        Me.lblEclPuUnite = New System.Windows.Forms.Label()
        Me.lblEclNbLuminaire = New System.Windows.Forms.Label()
        Me.TxtEclNb = New System.Windows.Forms.TextBox()
        Me.RbtnEclNb = New System.Windows.Forms.RadioButton()
        Me.RbtnEclRatio = New System.Windows.Forms.RadioButton()
        Me.BtnHlpEclairage = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TxtPersoPu = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.BtnHlpPersonnel = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtPersoTemps = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtPersoNb = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblVentiloRatio = New System.Windows.Forms.Label()
        Me.TxtVentRatio = New System.Windows.Forms.TextBox()
        Me.lblVentiloUnite = New System.Windows.Forms.Label()
        Me.lblVentiloPu = New System.Windows.Forms.Label()
        Me.TxtVentPu = New System.Windows.Forms.TextBox()
        Me.lblventiloPuUnite = New System.Windows.Forms.Label()
        Me.lblVentiloNb = New System.Windows.Forms.Label()
        Me.TxtVentNb = New System.Windows.Forms.TextBox()
        Me.RbtnVentilateurNb = New System.Windows.Forms.RadioButton()
        Me.RbtnVentilateurRatio = New System.Windows.Forms.RadioButton()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TbApportChNegatif = New System.Windows.Forms.TabPage()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.BtnHlpCordonTuyauterie = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TxtCordonTuyauterieH = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.TxtCordonTuyauteriePu = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.BtnHlpRubanClapet = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TxtRubanClapetH = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TxtRubanClapetPu = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.BtnHlpCordonPorte = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TxtCordonPorteH = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TxtCordonPortePu = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.BtnHlpResistDegivrage = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TxtDegivrageH = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TxtDegivragePu = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TbProduits = New System.Windows.Forms.TabPage()
        Me.LBoxProduit = New System.Windows.Forms.ListBox()
        Me.CbProdUnite = New System.Windows.Forms.ComboBox()
        Me.BtnProdSuppression = New System.Windows.Forms.Button()
        Me.TxtProdTotal = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.BtnProdPlus = New System.Windows.Forms.Button()
        Me.BtnProdMoins = New System.Windows.Forms.Button()
        Me.LblProdNum = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.BtnHlpProduitsstockes = New System.Windows.Forms.Button()
        Me.lblProdDensite = New System.Windows.Forms.Label()
        Me.TxtProdDensite = New System.Windows.Forms.TextBox()
        Me.LblDensite = New System.Windows.Forms.Label()
        Me.lblProdTempCongel = New System.Windows.Forms.Label()
        Me.TxtProdTempCongel = New System.Windows.Forms.TextBox()
        Me.lblUProdTempCongel = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtProdNom = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Txtmprod = New System.Windows.Forms.TextBox()
        Me.lblLc = New System.Windows.Forms.Label()
        Me.Txtlc = New System.Windows.Forms.TextBox()
        Me.lblUlc = New System.Windows.Forms.Label()
        Me.lblCpap = New System.Windows.Forms.Label()
        Me.TxtCpap = New System.Windows.Forms.TextBox()
        Me.lblUCpap = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TxtCpav = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TxtTempProduitEntree = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.BtnEdit = New System.Windows.Forms.Button()
        Me.BtnCalcul = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnAide = New System.Windows.Forms.Button()
        Me.BtnConfig = New System.Windows.Forms.Button()
        Me.BtnApropos = New System.Windows.Forms.Button()
        Me.BtnSauvegarde = New System.Windows.Forms.Button()
        Me.BtnFichier = New System.Windows.Forms.Button()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TC1.SuspendLayout()
        Me.TbCaracteristiques.SuspendLayout()
        Me.GBService.SuspendLayout()
        Me.TbParois.SuspendLayout()
        Me.TbApport.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TbApportChNegatif.SuspendLayout()
        Me.TbProduits.SuspendLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC1
        '
        Me.TC1.Controls.Add(Me.TbCaracteristiques)
        Me.TC1.Controls.Add(Me.TbParois)
        Me.TC1.Controls.Add(Me.TbApport)
        Me.TC1.Controls.Add(Me.TbApportChNegatif)
        Me.TC1.Controls.Add(Me.TbProduits)
        Me.TC1.Location = New System.Drawing.Point(12, 12)
        Me.TC1.Name = "TC1"
        Me.TC1.SelectedIndex = 0
        Me.TC1.Size = New System.Drawing.Size(776, 610)
        Me.TC1.TabIndex = 0
        '
        'TbCaracteristiques
        '
        Me.TbCaracteristiques.Controls.Add(Me.TxtRefence)
        Me.TbCaracteristiques.Controls.Add(Me.Label80)
        Me.TbCaracteristiques.Controls.Add(Me.Label79)
        Me.TbCaracteristiques.Controls.Add(Me.BtnHlpHumidite)
        Me.TbCaracteristiques.Controls.Add(Me.BtnHlpTempIntChFroide)
        Me.TbCaracteristiques.Controls.Add(Me.GBService)
        Me.TbCaracteristiques.Controls.Add(Me.Label55)
        Me.TbCaracteristiques.Controls.Add(Me.TxtHrHaut)
        Me.TbCaracteristiques.Controls.Add(Me.Label54)
        Me.TbCaracteristiques.Controls.Add(Me.Label52)
        Me.TbCaracteristiques.Controls.Add(Me.TxtHrBas)
        Me.TbCaracteristiques.Controls.Add(Me.Label53)
        Me.TbCaracteristiques.Controls.Add(Me.BtnHlpnbHeuresGC)
        Me.TbCaracteristiques.Controls.Add(Me.TxtGroupCondensationNbHeure)
        Me.TbCaracteristiques.Controls.Add(Me.Label26)
        Me.TbCaracteristiques.Controls.Add(Me.TxtTemperature)
        Me.TbCaracteristiques.Controls.Add(Me.Label1)
        Me.TbCaracteristiques.Controls.Add(Me.LblSigne)
        Me.TbCaracteristiques.Controls.Add(Me.RbtnChNegative)
        Me.TbCaracteristiques.Controls.Add(Me.RbtnChPositive)
        Me.TbCaracteristiques.Location = New System.Drawing.Point(4, 22)
        Me.TbCaracteristiques.Name = "TbCaracteristiques"
        Me.TbCaracteristiques.Padding = New System.Windows.Forms.Padding(3)
        Me.TbCaracteristiques.Size = New System.Drawing.Size(768, 584)
        Me.TbCaracteristiques.TabIndex = 0
        Me.TbCaracteristiques.Text = "1 - Caractéristiques générales"
        Me.TbCaracteristiques.UseVisualStyleBackColor = True
        '
        'TxtRefence
        '
        Me.TxtRefence.Location = New System.Drawing.Point(193, 54)
        Me.TxtRefence.Name = "TxtRefence"
        Me.TxtRefence.Size = New System.Drawing.Size(286, 20)
        Me.TxtRefence.TabIndex = 2
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(25, 57)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(162, 13)
        Me.Label80.TabIndex = 445
        Me.Label80.Text = "Référence de la chambre froide :"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(332, 105)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(24, 13)
        Me.Label79.TabIndex = 444
        Me.Label79.Text = "(°C)"
        '
        'BtnHlpHumidite
        '
        Me.BtnHlpHumidite.AutoSize = True
        Me.BtnHlpHumidite.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpHumidite.FlatAppearance.BorderSize = 0
        Me.BtnHlpHumidite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpHumidite.Image = CType(resources.GetObject("BtnHlpHumidite.Image"), System.Drawing.Image)
        Me.BtnHlpHumidite.Location = New System.Drawing.Point(372, 165)
        Me.BtnHlpHumidite.Name = "BtnHlpHumidite"
        Me.BtnHlpHumidite.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpHumidite.TabIndex = 443
        Me.ToolTip1.SetToolTip(Me.BtnHlpHumidite, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpHumidite.UseVisualStyleBackColor = True
        '
        'BtnHlpTempIntChFroide
        '
        Me.BtnHlpTempIntChFroide.AutoSize = True
        Me.BtnHlpTempIntChFroide.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpTempIntChFroide.FlatAppearance.BorderSize = 0
        Me.BtnHlpTempIntChFroide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpTempIntChFroide.Image = CType(resources.GetObject("BtnHlpTempIntChFroide.Image"), System.Drawing.Image)
        Me.BtnHlpTempIntChFroide.Location = New System.Drawing.Point(372, 100)
        Me.BtnHlpTempIntChFroide.Name = "BtnHlpTempIntChFroide"
        Me.BtnHlpTempIntChFroide.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpTempIntChFroide.TabIndex = 442
        Me.ToolTip1.SetToolTip(Me.BtnHlpTempIntChFroide, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpTempIntChFroide.UseVisualStyleBackColor = True
        '
        'GBService
        '
        Me.GBService.Controls.Add(Me.LbService)
        Me.GBService.Controls.Add(Me.BtnHlpService)
        Me.GBService.Controls.Add(Me.RbtnApportThermique_Service)
        Me.GBService.Controls.Add(Me.RbtnApportThermique_Calcul)
        Me.GBService.Location = New System.Drawing.Point(28, 292)
        Me.GBService.Name = "GBService"
        Me.GBService.Size = New System.Drawing.Size(382, 148)
        Me.GBService.TabIndex = 441
        Me.GBService.TabStop = False
        Me.GBService.Text = "Déclaration des apports thermiques :"
        '
        'LbService
        '
        Me.LbService.FormattingEnabled = True
        Me.LbService.Items.AddRange(New Object() {"Service Faible", "Service Normal", "Service Fort"})
        Me.LbService.Location = New System.Drawing.Point(42, 89)
        Me.LbService.Name = "LbService"
        Me.LbService.Size = New System.Drawing.Size(275, 30)
        Me.LbService.TabIndex = 403
        '
        'BtnHlpService
        '
        Me.BtnHlpService.AutoSize = True
        Me.BtnHlpService.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpService.FlatAppearance.BorderSize = 0
        Me.BtnHlpService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpService.Image = CType(resources.GetObject("BtnHlpService.Image"), System.Drawing.Image)
        Me.BtnHlpService.Location = New System.Drawing.Point(329, 87)
        Me.BtnHlpService.Name = "BtnHlpService"
        Me.BtnHlpService.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpService.TabIndex = 402
        Me.ToolTip1.SetToolTip(Me.BtnHlpService, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpService.UseVisualStyleBackColor = True
        '
        'RbtnApportThermique_Service
        '
        Me.RbtnApportThermique_Service.AutoSize = True
        Me.RbtnApportThermique_Service.Location = New System.Drawing.Point(21, 66)
        Me.RbtnApportThermique_Service.Name = "RbtnApportThermique_Service"
        Me.RbtnApportThermique_Service.Size = New System.Drawing.Size(299, 17)
        Me.RbtnApportThermique_Service.TabIndex = 8
        Me.RbtnApportThermique_Service.Text = "Calcul des apports thermiques par classification du service"
        Me.RbtnApportThermique_Service.UseVisualStyleBackColor = True
        '
        'RbtnApportThermique_Calcul
        '
        Me.RbtnApportThermique_Calcul.AutoSize = True
        Me.RbtnApportThermique_Calcul.Checked = True
        Me.RbtnApportThermique_Calcul.Location = New System.Drawing.Point(21, 33)
        Me.RbtnApportThermique_Calcul.Name = "RbtnApportThermique_Calcul"
        Me.RbtnApportThermique_Calcul.Size = New System.Drawing.Size(296, 17)
        Me.RbtnApportThermique_Calcul.TabIndex = 7
        Me.RbtnApportThermique_Calcul.TabStop = True
        Me.RbtnApportThermique_Calcul.Text = "Calcul détaillé des apports thermiques - Voir onglets 3 et 4"
        Me.RbtnApportThermique_Calcul.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(250, 170)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 13)
        Me.Label55.TabIndex = 440
        Me.Label55.Text = "et"
        '
        'TxtHrHaut
        '
        Me.TxtHrHaut.Location = New System.Drawing.Point(272, 167)
        Me.TxtHrHaut.Name = "TxtHrHaut"
        Me.TxtHrHaut.Size = New System.Drawing.Size(51, 20)
        Me.TxtHrHaut.TabIndex = 5
        Me.TxtHrHaut.Text = "85"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(332, 170)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(26, 13)
        Me.Label54.TabIndex = 438
        Me.Label54.Text = "(°hr)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(25, 170)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(121, 13)
        Me.Label52.TabIndex = 437
        Me.Label52.Text = "Humidité requise : entre "
        '
        'TxtHrBas
        '
        Me.TxtHrBas.Location = New System.Drawing.Point(152, 167)
        Me.TxtHrBas.Name = "TxtHrBas"
        Me.TxtHrBas.Size = New System.Drawing.Size(51, 20)
        Me.TxtHrBas.TabIndex = 4
        Me.TxtHrBas.Text = "75"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(218, 170)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(26, 13)
        Me.Label53.TabIndex = 435
        Me.Label53.Text = "(°hr)"
        '
        'BtnHlpnbHeuresGC
        '
        Me.BtnHlpnbHeuresGC.AutoSize = True
        Me.BtnHlpnbHeuresGC.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpnbHeuresGC.FlatAppearance.BorderSize = 0
        Me.BtnHlpnbHeuresGC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpnbHeuresGC.Image = CType(resources.GetObject("BtnHlpnbHeuresGC.Image"), System.Drawing.Image)
        Me.BtnHlpnbHeuresGC.Location = New System.Drawing.Point(456, 241)
        Me.BtnHlpnbHeuresGC.Name = "BtnHlpnbHeuresGC"
        Me.BtnHlpnbHeuresGC.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpnbHeuresGC.TabIndex = 401
        Me.ToolTip1.SetToolTip(Me.BtnHlpnbHeuresGC, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpnbHeuresGC.UseVisualStyleBackColor = True
        '
        'TxtGroupCondensationNbHeure
        '
        Me.TxtGroupCondensationNbHeure.Location = New System.Drawing.Point(386, 243)
        Me.TxtGroupCondensationNbHeure.Name = "TxtGroupCondensationNbHeure"
        Me.TxtGroupCondensationNbHeure.Size = New System.Drawing.Size(49, 20)
        Me.TxtGroupCondensationNbHeure.TabIndex = 6
        Me.TxtGroupCondensationNbHeure.Text = "16"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(25, 246)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(355, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Nombre d'heure souhaité de fonctionnement du groupe de condensation :"
        '
        'TxtTemperature
        '
        Me.TxtTemperature.Location = New System.Drawing.Point(277, 102)
        Me.TxtTemperature.Name = "TxtTemperature"
        Me.TxtTemperature.Size = New System.Drawing.Size(49, 20)
        Me.TxtTemperature.TabIndex = 3
        Me.TxtTemperature.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(218, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Température intérieure de la chambre froide :"
        '
        'LblSigne
        '
        Me.LblSigne.AutoSize = True
        Me.LblSigne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSigne.Location = New System.Drawing.Point(249, 100)
        Me.LblSigne.Name = "LblSigne"
        Me.LblSigne.Size = New System.Drawing.Size(22, 24)
        Me.LblSigne.TabIndex = 2
        Me.LblSigne.Text = "+"
        '
        'RbtnChNegative
        '
        Me.RbtnChNegative.AutoSize = True
        Me.RbtnChNegative.Location = New System.Drawing.Point(159, 20)
        Me.RbtnChNegative.Name = "RbtnChNegative"
        Me.RbtnChNegative.Size = New System.Drawing.Size(140, 17)
        Me.RbtnChNegative.TabIndex = 1
        Me.RbtnChNegative.Text = "Chambre froide négative"
        Me.RbtnChNegative.UseVisualStyleBackColor = True
        '
        'RbtnChPositive
        '
        Me.RbtnChPositive.AutoSize = True
        Me.RbtnChPositive.Checked = True
        Me.RbtnChPositive.Location = New System.Drawing.Point(18, 20)
        Me.RbtnChPositive.Name = "RbtnChPositive"
        Me.RbtnChPositive.Size = New System.Drawing.Size(135, 17)
        Me.RbtnChPositive.TabIndex = 0
        Me.RbtnChPositive.TabStop = True
        Me.RbtnChPositive.Text = "Chambre froide positive"
        Me.RbtnChPositive.UseVisualStyleBackColor = True
        '
        'TbParois
        '
        Me.TbParois.Controls.Add(Me.BtnHlpSol)
        Me.TbParois.Controls.Add(Me.BtnSupprimer)
        Me.TbParois.Controls.Add(Me.TxtTotalParois)
        Me.TbParois.Controls.Add(Me.BtnHlpParois)
        Me.TbParois.Controls.Add(Me.ChkbDallage)
        Me.TbParois.Controls.Add(Me.BtnUSol)
        Me.TbParois.Controls.Add(Me.BtnUPlaf)
        Me.TbParois.Controls.Add(Me.BtnUlat)
        Me.TbParois.Controls.Add(Me.Label18)
        Me.TbParois.Controls.Add(Me.Label19)
        Me.TbParois.Controls.Add(Me.TxtSolTe)
        Me.TbParois.Controls.Add(Me.Label20)
        Me.TbParois.Controls.Add(Me.Label21)
        Me.TbParois.Controls.Add(Me.TxtSolU)
        Me.TbParois.Controls.Add(Me.Label22)
        Me.TbParois.Controls.Add(Me.Label23)
        Me.TbParois.Controls.Add(Me.TxtSolAire)
        Me.TbParois.Controls.Add(Me.Label24)
        Me.TbParois.Controls.Add(Me.Label12)
        Me.TbParois.Controls.Add(Me.Label13)
        Me.TbParois.Controls.Add(Me.TxtPlafTe)
        Me.TbParois.Controls.Add(Me.Label14)
        Me.TbParois.Controls.Add(Me.Label15)
        Me.TbParois.Controls.Add(Me.TxtPlafU)
        Me.TbParois.Controls.Add(Me.Label16)
        Me.TbParois.Controls.Add(Me.Label17)
        Me.TbParois.Controls.Add(Me.TxtPlafAire)
        Me.TbParois.Controls.Add(Me.Label11)
        Me.TbParois.Controls.Add(Me.Label8)
        Me.TbParois.Controls.Add(Me.Label10)
        Me.TbParois.Controls.Add(Me.TxtLatTe)
        Me.TbParois.Controls.Add(Me.Label6)
        Me.TbParois.Controls.Add(Me.Label7)
        Me.TbParois.Controls.Add(Me.TxtLatU)
        Me.TbParois.Controls.Add(Me.Label5)
        Me.TbParois.Controls.Add(Me.Label4)
        Me.TbParois.Controls.Add(Me.TxtLatAire)
        Me.TbParois.Controls.Add(Me.Label3)
        Me.TbParois.Controls.Add(Me.Label9)
        Me.TbParois.Controls.Add(Me.BtnPlus)
        Me.TbParois.Controls.Add(Me.BtnMoins)
        Me.TbParois.Controls.Add(Me.LblnbParois)
        Me.TbParois.Controls.Add(Me.Label2)
        Me.TbParois.Location = New System.Drawing.Point(4, 22)
        Me.TbParois.Name = "TbParois"
        Me.TbParois.Padding = New System.Windows.Forms.Padding(3)
        Me.TbParois.Size = New System.Drawing.Size(768, 584)
        Me.TbParois.TabIndex = 1
        Me.TbParois.Text = "2 - Parois"
        Me.TbParois.UseVisualStyleBackColor = True
        '
        'BtnHlpSol
        '
        Me.BtnHlpSol.AutoSize = True
        Me.BtnHlpSol.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpSol.FlatAppearance.BorderSize = 0
        Me.BtnHlpSol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpSol.Image = CType(resources.GetObject("BtnHlpSol.Image"), System.Drawing.Image)
        Me.BtnHlpSol.Location = New System.Drawing.Point(182, 267)
        Me.BtnHlpSol.Name = "BtnHlpSol"
        Me.BtnHlpSol.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpSol.TabIndex = 444
        Me.ToolTip1.SetToolTip(Me.BtnHlpSol, "Cliquez pour afficher l'aide")
        Me.BtnHlpSol.UseVisualStyleBackColor = True
        '
        'BtnSupprimer
        '
        Me.BtnSupprimer.Location = New System.Drawing.Point(508, 32)
        Me.BtnSupprimer.Name = "BtnSupprimer"
        Me.BtnSupprimer.Size = New System.Drawing.Size(75, 23)
        Me.BtnSupprimer.TabIndex = 443
        Me.BtnSupprimer.Text = "Supprimer"
        Me.ToolTip1.SetToolTip(Me.BtnSupprimer, "Supprimer le mur affiché")
        Me.BtnSupprimer.UseVisualStyleBackColor = True
        '
        'TxtTotalParois
        '
        Me.TxtTotalParois.AllowDrop = True
        Me.TxtTotalParois.Location = New System.Drawing.Point(182, 35)
        Me.TxtTotalParois.Name = "TxtTotalParois"
        Me.TxtTotalParois.Size = New System.Drawing.Size(51, 20)
        Me.TxtTotalParois.TabIndex = 10
        Me.TxtTotalParois.Text = "1"
        Me.ToolTip1.SetToolTip(Me.TxtTotalParois, "Nombre de parois composant les murs de la chambre froide")
        '
        'BtnHlpParois
        '
        Me.BtnHlpParois.AutoSize = True
        Me.BtnHlpParois.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpParois.FlatAppearance.BorderSize = 0
        Me.BtnHlpParois.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpParois.Image = CType(resources.GetObject("BtnHlpParois.Image"), System.Drawing.Image)
        Me.BtnHlpParois.Location = New System.Drawing.Point(729, 9)
        Me.BtnHlpParois.Name = "BtnHlpParois"
        Me.BtnHlpParois.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpParois.TabIndex = 441
        Me.ToolTip1.SetToolTip(Me.BtnHlpParois, "Cliquez pour afficher l'aide")
        Me.BtnHlpParois.UseVisualStyleBackColor = True
        '
        'ChkbDallage
        '
        Me.ChkbDallage.AutoSize = True
        Me.ChkbDallage.Location = New System.Drawing.Point(22, 271)
        Me.ChkbDallage.Name = "ChkbDallage"
        Me.ChkbDallage.Size = New System.Drawing.Size(151, 17)
        Me.ChkbDallage.TabIndex = 25
        Me.ChkbDallage.Text = "Chambre froide sur dallage"
        Me.ToolTip1.SetToolTip(Me.ChkbDallage, "Cochez si la chambre froide repose sur un dallage")
        Me.ChkbDallage.UseVisualStyleBackColor = True
        '
        'BtnUSol
        '
        Me.BtnUSol.Location = New System.Drawing.Point(328, 227)
        Me.BtnUSol.Name = "BtnUSol"
        Me.BtnUSol.Size = New System.Drawing.Size(75, 23)
        Me.BtnUSol.TabIndex = 23
        Me.BtnUSol.Text = "Calcul de U"
        Me.ToolTip1.SetToolTip(Me.BtnUSol, "Appel au module de calcul du coefficient de transmission surfacique")
        Me.BtnUSol.UseVisualStyleBackColor = True
        '
        'BtnUPlaf
        '
        Me.BtnUPlaf.Location = New System.Drawing.Point(328, 141)
        Me.BtnUPlaf.Name = "BtnUPlaf"
        Me.BtnUPlaf.Size = New System.Drawing.Size(75, 23)
        Me.BtnUPlaf.TabIndex = 19
        Me.BtnUPlaf.Text = "Calcul de U"
        Me.ToolTip1.SetToolTip(Me.BtnUPlaf, "Appel au module de calcul du coefficient de transmission surfacique")
        Me.BtnUPlaf.UseVisualStyleBackColor = True
        '
        'BtnUlat
        '
        Me.BtnUlat.Location = New System.Drawing.Point(328, 69)
        Me.BtnUlat.Name = "BtnUlat"
        Me.BtnUlat.Size = New System.Drawing.Size(75, 23)
        Me.BtnUlat.TabIndex = 15
        Me.BtnUlat.Text = "Calcul de U"
        Me.ToolTip1.SetToolTip(Me.BtnUlat, "Appel au module de calcul du coefficient de transmission surfacique")
        Me.BtnUlat.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(612, 233)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 13)
        Me.Label18.TabIndex = 436
        Me.Label18.Text = "(°C)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(427, 233)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(122, 13)
        Me.Label19.TabIndex = 435
        Me.Label19.Text = "Température extérieure :"
        '
        'TxtSolTe
        '
        Me.TxtSolTe.Location = New System.Drawing.Point(555, 230)
        Me.TxtSolTe.Name = "TxtSolTe"
        Me.TxtSolTe.Size = New System.Drawing.Size(51, 20)
        Me.TxtSolTe.TabIndex = 24
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(259, 233)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 13)
        Me.Label20.TabIndex = 433
        Me.Label20.Text = "(W/m².°K)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(175, 233)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 13)
        Me.Label21.TabIndex = 432
        Me.Label21.Text = "U :"
        '
        'TxtSolU
        '
        Me.TxtSolU.Location = New System.Drawing.Point(202, 230)
        Me.TxtSolU.Name = "TxtSolU"
        Me.TxtSolU.Size = New System.Drawing.Size(51, 20)
        Me.TxtSolU.TabIndex = 22
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(132, 233)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 13)
        Me.Label22.TabIndex = 430
        Me.Label22.Text = "(m²)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(19, 233)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 13)
        Me.Label23.TabIndex = 429
        Me.Label23.Text = "Surface :"
        '
        'TxtSolAire
        '
        Me.TxtSolAire.Location = New System.Drawing.Point(75, 230)
        Me.TxtSolAire.Name = "TxtSolAire"
        Me.TxtSolAire.Size = New System.Drawing.Size(51, 20)
        Me.TxtSolAire.TabIndex = 21
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 197)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 16)
        Me.Label24.TabIndex = 427
        Me.Label24.Text = "3 - Sol"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(612, 146)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 13)
        Me.Label12.TabIndex = 426
        Me.Label12.Text = "(°C)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(427, 146)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(122, 13)
        Me.Label13.TabIndex = 425
        Me.Label13.Text = "Température extérieure :"
        '
        'TxtPlafTe
        '
        Me.TxtPlafTe.Location = New System.Drawing.Point(555, 143)
        Me.TxtPlafTe.Name = "TxtPlafTe"
        Me.TxtPlafTe.Size = New System.Drawing.Size(51, 20)
        Me.TxtPlafTe.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(259, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 423
        Me.Label14.Text = "(W/m².°K)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(175, 146)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 422
        Me.Label15.Text = "U :"
        '
        'TxtPlafU
        '
        Me.TxtPlafU.Location = New System.Drawing.Point(202, 143)
        Me.TxtPlafU.Name = "TxtPlafU"
        Me.TxtPlafU.Size = New System.Drawing.Size(51, 20)
        Me.TxtPlafU.TabIndex = 18
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(132, 146)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 13)
        Me.Label16.TabIndex = 420
        Me.Label16.Text = "(m²)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(19, 146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 419
        Me.Label17.Text = "Surface :"
        '
        'TxtPlafAire
        '
        Me.TxtPlafAire.Location = New System.Drawing.Point(75, 143)
        Me.TxtPlafAire.Name = "TxtPlafAire"
        Me.TxtPlafAire.Size = New System.Drawing.Size(51, 20)
        Me.TxtPlafAire.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 110)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 16)
        Me.Label11.TabIndex = 417
        Me.Label11.Text = "2 - Plafond"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(612, 71)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 416
        Me.Label8.Text = "(°C)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(427, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 13)
        Me.Label10.TabIndex = 415
        Me.Label10.Text = "Température extérieure :"
        '
        'TxtLatTe
        '
        Me.TxtLatTe.Location = New System.Drawing.Point(555, 68)
        Me.TxtLatTe.Name = "TxtLatTe"
        Me.TxtLatTe.Size = New System.Drawing.Size(51, 20)
        Me.TxtLatTe.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(259, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 413
        Me.Label6.Text = "(W/m².°K)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(175, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 412
        Me.Label7.Text = "U :"
        '
        'TxtLatU
        '
        Me.TxtLatU.Location = New System.Drawing.Point(202, 71)
        Me.TxtLatU.Name = "TxtLatU"
        Me.TxtLatU.Size = New System.Drawing.Size(51, 20)
        Me.TxtLatU.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(132, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 410
        Me.Label5.Text = "(m²)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 409
        Me.Label4.Text = "Surface :"
        '
        'TxtLatAire
        '
        Me.TxtLatAire.Location = New System.Drawing.Point(75, 71)
        Me.TxtLatAire.Name = "TxtLatAire"
        Me.TxtLatAire.Size = New System.Drawing.Size(51, 20)
        Me.TxtLatAire.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 16)
        Me.Label3.TabIndex = 407
        Me.Label3.Text = "1 - Parois latérales"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(19, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(157, 13)
        Me.Label9.TabIndex = 405
        Me.Label9.Text = "Nombre de parois à renseigner :"
        '
        'BtnPlus
        '
        Me.BtnPlus.Image = CType(resources.GetObject("BtnPlus.Image"), System.Drawing.Image)
        Me.BtnPlus.Location = New System.Drawing.Point(379, 33)
        Me.BtnPlus.Name = "BtnPlus"
        Me.BtnPlus.Size = New System.Drawing.Size(45, 23)
        Me.BtnPlus.TabIndex = 12
        Me.BtnPlus.UseVisualStyleBackColor = True
        '
        'BtnMoins
        '
        Me.BtnMoins.Image = CType(resources.GetObject("BtnMoins.Image"), System.Drawing.Image)
        Me.BtnMoins.Location = New System.Drawing.Point(328, 33)
        Me.BtnMoins.Name = "BtnMoins"
        Me.BtnMoins.Size = New System.Drawing.Size(45, 23)
        Me.BtnMoins.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.BtnMoins, "A cliquer pour diminuer d'un pas")
        Me.BtnMoins.UseVisualStyleBackColor = True
        '
        'LblnbParois
        '
        Me.LblnbParois.AutoSize = True
        Me.LblnbParois.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblnbParois.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblnbParois.Location = New System.Drawing.Point(297, 38)
        Me.LblnbParois.Name = "LblnbParois"
        Me.LblnbParois.Size = New System.Drawing.Size(15, 15)
        Me.LblnbParois.TabIndex = 402
        Me.LblnbParois.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(247, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 401
        Me.Label2.Text = "Paroi n°"
        '
        'TbApport
        '
        Me.TbApport.Controls.Add(Me.BtnHlpVentiloRatio)
        Me.TbApport.Controls.Add(Me.GroupBox3)
        Me.TbApport.Controls.Add(Me.BtnHlpOuverturePorte)
        Me.TbApport.Controls.Add(Me.Label85)
        Me.TbApport.Controls.Add(Me.Label48)
        Me.TbApport.Controls.Add(Me.BtnHlpMachine)
        Me.TbApport.Controls.Add(Me.Label44)
        Me.TbApport.Controls.Add(Me.TxtMachineTemps)
        Me.TbApport.Controls.Add(Me.Label45)
        Me.TbApport.Controls.Add(Me.Label46)
        Me.TbApport.Controls.Add(Me.TxtMachinePt)
        Me.TbApport.Controls.Add(Me.Label47)
        Me.TbApport.Controls.Add(Me.GroupBox2)
        Me.TbApport.Controls.Add(Me.BtnHlpEclairage)
        Me.TbApport.Controls.Add(Me.Label38)
        Me.TbApport.Controls.Add(Me.Label36)
        Me.TbApport.Controls.Add(Me.TxtPersoPu)
        Me.TbApport.Controls.Add(Me.Label37)
        Me.TbApport.Controls.Add(Me.BtnHlpPersonnel)
        Me.TbApport.Controls.Add(Me.Label35)
        Me.TbApport.Controls.Add(Me.TxtPersoTemps)
        Me.TbApport.Controls.Add(Me.Label34)
        Me.TbApport.Controls.Add(Me.Label33)
        Me.TbApport.Controls.Add(Me.TxtPersoNb)
        Me.TbApport.Controls.Add(Me.Label32)
        Me.TbApport.Controls.Add(Me.GroupBox1)
        Me.TbApport.Controls.Add(Me.Label25)
        Me.TbApport.Location = New System.Drawing.Point(4, 22)
        Me.TbApport.Name = "TbApport"
        Me.TbApport.Size = New System.Drawing.Size(768, 584)
        Me.TbApport.TabIndex = 2
        Me.TbApport.Text = "3 - Apports thermiques toute chambre"
        Me.TbApport.UseVisualStyleBackColor = True
        '
        'BtnHlpVentiloRatio
        '
        Me.BtnHlpVentiloRatio.AutoSize = True
        Me.BtnHlpVentiloRatio.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpVentiloRatio.FlatAppearance.BorderSize = 0
        Me.BtnHlpVentiloRatio.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpVentiloRatio.Image = CType(resources.GetObject("BtnHlpVentiloRatio.Image"), System.Drawing.Image)
        Me.BtnHlpVentiloRatio.Location = New System.Drawing.Point(276, 12)
        Me.BtnHlpVentiloRatio.Name = "BtnHlpVentiloRatio"
        Me.BtnHlpVentiloRatio.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpVentiloRatio.TabIndex = 432
        Me.ToolTip1.SetToolTip(Me.BtnHlpVentiloRatio, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpVentiloRatio.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LBoxFrequencePorte)
        Me.GroupBox3.Controls.Add(Me.RbtnPorteFrequence)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 511)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(715, 64)
        Me.GroupBox3.TabIndex = 454
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Mode de calcul"
        '
        'LBoxFrequencePorte
        '
        Me.LBoxFrequencePorte.FormattingEnabled = True
        Me.LBoxFrequencePorte.Items.AddRange(New Object() {"Fréquence Faible", "Fréquence Normale ", "Fréquence Forte"})
        Me.LBoxFrequencePorte.Location = New System.Drawing.Point(257, 19)
        Me.LBoxFrequencePorte.Name = "LBoxFrequencePorte"
        Me.LBoxFrequencePorte.Size = New System.Drawing.Size(275, 30)
        Me.LBoxFrequencePorte.TabIndex = 404
        '
        'RbtnPorteFrequence
        '
        Me.RbtnPorteFrequence.AutoSize = True
        Me.RbtnPorteFrequence.Checked = True
        Me.RbtnPorteFrequence.Location = New System.Drawing.Point(6, 19)
        Me.RbtnPorteFrequence.Name = "RbtnPorteFrequence"
        Me.RbtnPorteFrequence.Size = New System.Drawing.Size(232, 17)
        Me.RbtnPorteFrequence.TabIndex = 38
        Me.RbtnPorteFrequence.TabStop = True
        Me.RbtnPorteFrequence.Text = "Calcul suivant fréquence ouverture de porte"
        Me.RbtnPorteFrequence.UseVisualStyleBackColor = True
        '
        'BtnHlpOuverturePorte
        '
        Me.BtnHlpOuverturePorte.AutoSize = True
        Me.BtnHlpOuverturePorte.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpOuverturePorte.FlatAppearance.BorderSize = 0
        Me.BtnHlpOuverturePorte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpOuverturePorte.Image = CType(resources.GetObject("BtnHlpOuverturePorte.Image"), System.Drawing.Image)
        Me.BtnHlpOuverturePorte.Location = New System.Drawing.Point(195, 482)
        Me.BtnHlpOuverturePorte.Name = "BtnHlpOuverturePorte"
        Me.BtnHlpOuverturePorte.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpOuverturePorte.TabIndex = 453
        Me.ToolTip1.SetToolTip(Me.BtnHlpOuverturePorte, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpOuverturePorte.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(16, 485)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(166, 16)
        Me.Label85.TabIndex = 452
        Me.Label85.Text = "5 - Ouvertures de porte"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(246, 447)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(24, 13)
        Me.Label48.TabIndex = 451
        Me.Label48.Text = "(W)"
        '
        'BtnHlpMachine
        '
        Me.BtnHlpMachine.AutoSize = True
        Me.BtnHlpMachine.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpMachine.FlatAppearance.BorderSize = 0
        Me.BtnHlpMachine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpMachine.Image = CType(resources.GetObject("BtnHlpMachine.Image"), System.Drawing.Image)
        Me.BtnHlpMachine.Location = New System.Drawing.Point(132, 405)
        Me.BtnHlpMachine.Name = "BtnHlpMachine"
        Me.BtnHlpMachine.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpMachine.TabIndex = 450
        Me.ToolTip1.SetToolTip(Me.BtnHlpMachine, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpMachine.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(491, 447)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 449
        Me.Label44.Text = "(h)"
        '
        'TxtMachineTemps
        '
        Me.TxtMachineTemps.Location = New System.Drawing.Point(434, 444)
        Me.TxtMachineTemps.Name = "TxtMachineTemps"
        Me.TxtMachineTemps.Size = New System.Drawing.Size(51, 20)
        Me.TxtMachineTemps.TabIndex = 44
        Me.TxtMachineTemps.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TxtMachineTemps, "Temps de fonctionnement des machines sur 24h")
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(292, 447)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(136, 13)
        Me.Label45.TabIndex = 447
        Me.Label45.Text = "Temps de fonctionnement :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(22, 447)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(159, 13)
        Me.Label46.TabIndex = 446
        Me.Label46.Text = "Puissance totale des machines :"
        '
        'TxtMachinePt
        '
        Me.TxtMachinePt.Location = New System.Drawing.Point(187, 444)
        Me.TxtMachinePt.Name = "TxtMachinePt"
        Me.TxtMachinePt.Size = New System.Drawing.Size(51, 20)
        Me.TxtMachinePt.TabIndex = 43
        Me.TxtMachinePt.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(16, 408)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(95, 16)
        Me.Label47.TabIndex = 444
        Me.Label47.Text = "4 - Machines"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblEclRatioTemps)
        Me.GroupBox2.Controls.Add(Me.TxtEclRatioTemp)
        Me.GroupBox2.Controls.Add(Me.LblEclRatioTempsU)
        Me.GroupBox2.Controls.Add(Me.LblEcTemps)
        Me.GroupBox2.Controls.Add(Me.TxtEclTemp)
        Me.GroupBox2.Controls.Add(Me.LblEclTempsU)
        Me.GroupBox2.Controls.Add(Me.LblEclRatio)
        Me.GroupBox2.Controls.Add(Me.TxtEclRatio)
        Me.GroupBox2.Controls.Add(Me.lblEclRatioUnite)
        Me.GroupBox2.Controls.Add(Me.lblEclPu)
        Me.GroupBox2.Controls.Add(Me.TxtEclPu)
        Me.GroupBox2.Controls.Add(Me.lblEclPuUnite)
        Me.GroupBox2.Controls.Add(Me.lblEclNbLuminaire)
        Me.GroupBox2.Controls.Add(Me.TxtEclNb)
        Me.GroupBox2.Controls.Add(Me.RbtnEclNb)
        Me.GroupBox2.Controls.Add(Me.RbtnEclRatio)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(736, 150)
        Me.GroupBox2.TabIndex = 443
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Mode de calcul"
        '
        'LblEclRatioTemps
        '
        Me.LblEclRatioTemps.AutoSize = True
        Me.LblEclRatioTemps.Location = New System.Drawing.Point(181, 45)
        Me.LblEclRatioTemps.Name = "LblEclRatioTemps"
        Me.LblEclRatioTemps.Size = New System.Drawing.Size(133, 13)
        Me.LblEclRatioTemps.TabIndex = 438
        Me.LblEclRatioTemps.Text = "Temps de fonctionnement:"
        '
        'TxtEclRatioTemp
        '
        Me.TxtEclRatioTemp.Location = New System.Drawing.Point(320, 42)
        Me.TxtEclRatioTemp.Name = "TxtEclRatioTemp"
        Me.TxtEclRatioTemp.Size = New System.Drawing.Size(51, 20)
        Me.TxtEclRatioTemp.TabIndex = 436
        Me.TxtEclRatioTemp.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TxtEclRatioTemp, "Temps de fonctionnement de l'éclairage sur 24h")
        '
        'LblEclRatioTempsU
        '
        Me.LblEclRatioTempsU.AutoSize = True
        Me.LblEclRatioTempsU.Location = New System.Drawing.Point(390, 45)
        Me.LblEclRatioTempsU.Name = "LblEclRatioTempsU"
        Me.LblEclRatioTempsU.Size = New System.Drawing.Size(19, 13)
        Me.LblEclRatioTempsU.TabIndex = 437
        Me.LblEclRatioTempsU.Text = "(h)"
        '
        'LblEcTemps
        '
        Me.LblEcTemps.AutoSize = True
        Me.LblEcTemps.Location = New System.Drawing.Point(350, 114)
        Me.LblEcTemps.Name = "LblEcTemps"
        Me.LblEcTemps.Size = New System.Drawing.Size(133, 13)
        Me.LblEcTemps.TabIndex = 435
        Me.LblEcTemps.Text = "Temps de fonctionnement:"
        '
        'TxtEclTemp
        '
        Me.TxtEclTemp.Location = New System.Drawing.Point(489, 111)
        Me.TxtEclTemp.Name = "TxtEclTemp"
        Me.TxtEclTemp.Size = New System.Drawing.Size(51, 20)
        Me.TxtEclTemp.TabIndex = 433
        Me.TxtEclTemp.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TxtEclTemp, "Temps de fonctionnement de l'éclairage sur 24h")
        '
        'LblEclTempsU
        '
        Me.LblEclTempsU.AutoSize = True
        Me.LblEclTempsU.Location = New System.Drawing.Point(556, 114)
        Me.LblEclTempsU.Name = "LblEclTempsU"
        Me.LblEclTempsU.Size = New System.Drawing.Size(19, 13)
        Me.LblEclTempsU.TabIndex = 434
        Me.LblEclTempsU.Text = "(h)"
        '
        'LblEclRatio
        '
        Me.LblEclRatio.AutoSize = True
        Me.LblEclRatio.Location = New System.Drawing.Point(18, 45)
        Me.LblEclRatio.Name = "LblEclRatio"
        Me.LblEclRatio.Size = New System.Drawing.Size(38, 13)
        Me.LblEclRatio.TabIndex = 431
        Me.LblEclRatio.Text = "Ratio :"
        '
        'TxtEclRatio
        '
        Me.TxtEclRatio.Location = New System.Drawing.Point(62, 42)
        Me.TxtEclRatio.Name = "TxtEclRatio"
        Me.TxtEclRatio.Size = New System.Drawing.Size(51, 20)
        Me.TxtEclRatio.TabIndex = 40
        Me.TxtEclRatio.Text = "0"
        '
        'lblEclRatioUnite
        '
        Me.lblEclRatioUnite.AutoSize = True
        Me.lblEclRatioUnite.Location = New System.Drawing.Point(119, 45)
        Me.lblEclRatioUnite.Name = "lblEclRatioUnite"
        Me.lblEclRatioUnite.Size = New System.Drawing.Size(40, 13)
        Me.lblEclRatioUnite.TabIndex = 429
        Me.lblEclRatioUnite.Text = "(W/m²)"
        '
        'lblEclPu
        '
        Me.lblEclPu.AutoSize = True
        Me.lblEclPu.Location = New System.Drawing.Point(155, 113)
        Me.lblEclPu.Name = "lblEclPu"
        Me.lblEclPu.Size = New System.Drawing.Size(96, 13)
        Me.lblEclPu.TabIndex = 428
        Me.lblEclPu.Text = "Puissance unitaire:"
        '
        'TxtEclPu
        '
        Me.TxtEclPu.Location = New System.Drawing.Point(257, 110)
        Me.TxtEclPu.Name = "TxtEclPu"
        Me.TxtEclPu.Size = New System.Drawing.Size(51, 20)
        Me.TxtEclPu.TabIndex = 42
        Me.TxtEclPu.Text = "0"
        '
        'lblEclPuUnite
        '
        Me.lblEclPuUnite.AutoSize = True
        Me.lblEclPuUnite.Location = New System.Drawing.Point(314, 112)
        Me.lblEclPuUnite.Name = "lblEclPuUnite"
        Me.lblEclPuUnite.Size = New System.Drawing.Size(24, 13)
        Me.lblEclPuUnite.TabIndex = 426
        Me.lblEclPuUnite.Text = "(W)"
        '
        'lblEclNbLuminaire
        '
        Me.lblEclNbLuminaire.AutoSize = True
        Me.lblEclNbLuminaire.Location = New System.Drawing.Point(6, 113)
        Me.lblEclNbLuminaire.Name = "lblEclNbLuminaire"
        Me.lblEclNbLuminaire.Size = New System.Drawing.Size(50, 13)
        Me.lblEclNbLuminaire.TabIndex = 425
        Me.lblEclNbLuminaire.Text = "Nombre :"
        '
        'TxtEclNb
        '
        Me.TxtEclNb.Location = New System.Drawing.Point(62, 110)
        Me.TxtEclNb.Name = "TxtEclNb"
        Me.TxtEclNb.Size = New System.Drawing.Size(51, 20)
        Me.TxtEclNb.TabIndex = 41
        Me.TxtEclNb.Text = "0"
        '
        'RbtnEclNb
        '
        Me.RbtnEclNb.AutoSize = True
        Me.RbtnEclNb.Checked = True
        Me.RbtnEclNb.Location = New System.Drawing.Point(6, 85)
        Me.RbtnEclNb.Name = "RbtnEclNb"
        Me.RbtnEclNb.Size = New System.Drawing.Size(193, 17)
        Me.RbtnEclNb.TabIndex = 39
        Me.RbtnEclNb.TabStop = True
        Me.RbtnEclNb.Text = "Calcul suivant nombre de luminaires"
        Me.RbtnEclNb.UseVisualStyleBackColor = True
        '
        'RbtnEclRatio
        '
        Me.RbtnEclRatio.AutoSize = True
        Me.RbtnEclRatio.Location = New System.Drawing.Point(6, 19)
        Me.RbtnEclRatio.Name = "RbtnEclRatio"
        Me.RbtnEclRatio.Size = New System.Drawing.Size(114, 17)
        Me.RbtnEclRatio.TabIndex = 38
        Me.RbtnEclRatio.Text = "Calcul suivant ratio"
        Me.RbtnEclRatio.UseVisualStyleBackColor = True
        '
        'BtnHlpEclairage
        '
        Me.BtnHlpEclairage.AutoSize = True
        Me.BtnHlpEclairage.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpEclairage.FlatAppearance.BorderSize = 0
        Me.BtnHlpEclairage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpEclairage.Image = CType(resources.GetObject("BtnHlpEclairage.Image"), System.Drawing.Image)
        Me.BtnHlpEclairage.Location = New System.Drawing.Point(132, 220)
        Me.BtnHlpEclairage.Name = "BtnHlpEclairage"
        Me.BtnHlpEclairage.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpEclairage.TabIndex = 442
        Me.ToolTip1.SetToolTip(Me.BtnHlpEclairage, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpEclairage.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(16, 223)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 16)
        Me.Label38.TabIndex = 441
        Me.Label38.Text = "3 - Eclairage"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(448, 180)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(171, 13)
        Me.Label36.TabIndex = 440
        Me.Label36.Text = "Puissance unitaire des personnes :"
        '
        'TxtPersoPu
        '
        Me.TxtPersoPu.Location = New System.Drawing.Point(625, 177)
        Me.TxtPersoPu.Name = "TxtPersoPu"
        Me.TxtPersoPu.Size = New System.Drawing.Size(51, 20)
        Me.TxtPersoPu.TabIndex = 37
        Me.TxtPersoPu.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(691, 180)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(24, 13)
        Me.Label37.TabIndex = 438
        Me.Label37.Text = "(W)"
        '
        'BtnHlpPersonnel
        '
        Me.BtnHlpPersonnel.AutoSize = True
        Me.BtnHlpPersonnel.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpPersonnel.FlatAppearance.BorderSize = 0
        Me.BtnHlpPersonnel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpPersonnel.Image = CType(resources.GetObject("BtnHlpPersonnel.Image"), System.Drawing.Image)
        Me.BtnHlpPersonnel.Location = New System.Drawing.Point(132, 138)
        Me.BtnHlpPersonnel.Name = "BtnHlpPersonnel"
        Me.BtnHlpPersonnel.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpPersonnel.TabIndex = 437
        Me.ToolTip1.SetToolTip(Me.BtnHlpPersonnel, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpPersonnel.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(409, 180)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 436
        Me.Label35.Text = "(h)"
        '
        'TxtPersoTemps
        '
        Me.TxtPersoTemps.Location = New System.Drawing.Point(352, 177)
        Me.TxtPersoTemps.Name = "TxtPersoTemps"
        Me.TxtPersoTemps.Size = New System.Drawing.Size(51, 20)
        Me.TxtPersoTemps.TabIndex = 36
        Me.TxtPersoTemps.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(231, 180)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(115, 13)
        Me.Label34.TabIndex = 434
        Me.Label34.Text = "Temps par personnes :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(22, 180)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(117, 13)
        Me.Label33.TabIndex = 433
        Me.Label33.Text = "Nombre de personnes :"
        '
        'TxtPersoNb
        '
        Me.TxtPersoNb.Location = New System.Drawing.Point(145, 177)
        Me.TxtPersoNb.Name = "TxtPersoNb"
        Me.TxtPersoNb.Size = New System.Drawing.Size(51, 20)
        Me.TxtPersoNb.TabIndex = 35
        Me.TxtPersoNb.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(16, 141)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(99, 16)
        Me.Label32.TabIndex = 410
        Me.Label32.Text = "2 - Personnel"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblVentiloRatio)
        Me.GroupBox1.Controls.Add(Me.TxtVentRatio)
        Me.GroupBox1.Controls.Add(Me.lblVentiloUnite)
        Me.GroupBox1.Controls.Add(Me.lblVentiloPu)
        Me.GroupBox1.Controls.Add(Me.TxtVentPu)
        Me.GroupBox1.Controls.Add(Me.lblventiloPuUnite)
        Me.GroupBox1.Controls.Add(Me.lblVentiloNb)
        Me.GroupBox1.Controls.Add(Me.TxtVentNb)
        Me.GroupBox1.Controls.Add(Me.RbtnVentilateurNb)
        Me.GroupBox1.Controls.Add(Me.RbtnVentilateurRatio)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(715, 82)
        Me.GroupBox1.TabIndex = 409
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mode de calcul"
        '
        'LblVentiloRatio
        '
        Me.LblVentiloRatio.AutoSize = True
        Me.LblVentiloRatio.Location = New System.Drawing.Point(25, 48)
        Me.LblVentiloRatio.Name = "LblVentiloRatio"
        Me.LblVentiloRatio.Size = New System.Drawing.Size(38, 13)
        Me.LblVentiloRatio.TabIndex = 431
        Me.LblVentiloRatio.Text = "Ratio :"
        '
        'TxtVentRatio
        '
        Me.TxtVentRatio.Location = New System.Drawing.Point(69, 45)
        Me.TxtVentRatio.Name = "TxtVentRatio"
        Me.TxtVentRatio.Size = New System.Drawing.Size(51, 20)
        Me.TxtVentRatio.TabIndex = 32
        Me.TxtVentRatio.Text = "0"
        '
        'lblVentiloUnite
        '
        Me.lblVentiloUnite.AutoSize = True
        Me.lblVentiloUnite.Location = New System.Drawing.Point(137, 48)
        Me.lblVentiloUnite.Name = "lblVentiloUnite"
        Me.lblVentiloUnite.Size = New System.Drawing.Size(40, 13)
        Me.lblVentiloUnite.TabIndex = 429
        Me.lblVentiloUnite.Text = "(W/m²)"
        '
        'lblVentiloPu
        '
        Me.lblVentiloPu.AutoSize = True
        Me.lblVentiloPu.Location = New System.Drawing.Point(434, 49)
        Me.lblVentiloPu.Name = "lblVentiloPu"
        Me.lblVentiloPu.Size = New System.Drawing.Size(176, 13)
        Me.lblVentiloPu.TabIndex = 428
        Me.lblVentiloPu.Text = "Puissance unitaire des ventilateurs :"
        '
        'TxtVentPu
        '
        Me.TxtVentPu.Location = New System.Drawing.Point(616, 46)
        Me.TxtVentPu.Name = "TxtVentPu"
        Me.TxtVentPu.Size = New System.Drawing.Size(51, 20)
        Me.TxtVentPu.TabIndex = 34
        Me.TxtVentPu.Text = "0"
        '
        'lblventiloPuUnite
        '
        Me.lblventiloPuUnite.AutoSize = True
        Me.lblventiloPuUnite.Location = New System.Drawing.Point(682, 49)
        Me.lblventiloPuUnite.Name = "lblventiloPuUnite"
        Me.lblventiloPuUnite.Size = New System.Drawing.Size(24, 13)
        Me.lblventiloPuUnite.TabIndex = 426
        Me.lblventiloPuUnite.Text = "(W)"
        '
        'lblVentiloNb
        '
        Me.lblVentiloNb.AutoSize = True
        Me.lblVentiloNb.Location = New System.Drawing.Point(227, 49)
        Me.lblVentiloNb.Name = "lblVentiloNb"
        Me.lblVentiloNb.Size = New System.Drawing.Size(122, 13)
        Me.lblVentiloNb.TabIndex = 425
        Me.lblVentiloNb.Text = "Nombre de ventilateurs :"
        '
        'TxtVentNb
        '
        Me.TxtVentNb.Location = New System.Drawing.Point(355, 45)
        Me.TxtVentNb.Name = "TxtVentNb"
        Me.TxtVentNb.Size = New System.Drawing.Size(51, 20)
        Me.TxtVentNb.TabIndex = 33
        Me.TxtVentNb.Text = "0"
        '
        'RbtnVentilateurNb
        '
        Me.RbtnVentilateurNb.AutoSize = True
        Me.RbtnVentilateurNb.Checked = True
        Me.RbtnVentilateurNb.Location = New System.Drawing.Point(230, 19)
        Me.RbtnVentilateurNb.Name = "RbtnVentilateurNb"
        Me.RbtnVentilateurNb.Size = New System.Drawing.Size(196, 17)
        Me.RbtnVentilateurNb.TabIndex = 31
        Me.RbtnVentilateurNb.TabStop = True
        Me.RbtnVentilateurNb.Text = "Calcul suivant nombre de ventilateur"
        Me.RbtnVentilateurNb.UseVisualStyleBackColor = True
        '
        'RbtnVentilateurRatio
        '
        Me.RbtnVentilateurRatio.AutoSize = True
        Me.RbtnVentilateurRatio.Location = New System.Drawing.Point(6, 19)
        Me.RbtnVentilateurRatio.Name = "RbtnVentilateurRatio"
        Me.RbtnVentilateurRatio.Size = New System.Drawing.Size(114, 17)
        Me.RbtnVentilateurRatio.TabIndex = 30
        Me.RbtnVentilateurRatio.Text = "Calcul suivant ratio"
        Me.RbtnVentilateurRatio.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(237, 16)
        Me.Label25.TabIndex = 408
        Me.Label25.Text = "1 - Ventilateurs des évaporateurs"
        '
        'TbApportChNegatif
        '
        Me.TbApportChNegatif.Controls.Add(Me.Label74)
        Me.TbApportChNegatif.Controls.Add(Me.Label75)
        Me.TbApportChNegatif.Controls.Add(Me.BtnHlpCordonTuyauterie)
        Me.TbApportChNegatif.Controls.Add(Me.Label76)
        Me.TbApportChNegatif.Controls.Add(Me.TxtCordonTuyauterieH)
        Me.TbApportChNegatif.Controls.Add(Me.Label77)
        Me.TbApportChNegatif.Controls.Add(Me.TxtCordonTuyauteriePu)
        Me.TbApportChNegatif.Controls.Add(Me.Label78)
        Me.TbApportChNegatif.Controls.Add(Me.Label73)
        Me.TbApportChNegatif.Controls.Add(Me.Label69)
        Me.TbApportChNegatif.Controls.Add(Me.BtnHlpRubanClapet)
        Me.TbApportChNegatif.Controls.Add(Me.Label70)
        Me.TbApportChNegatif.Controls.Add(Me.TxtRubanClapetH)
        Me.TbApportChNegatif.Controls.Add(Me.Label71)
        Me.TbApportChNegatif.Controls.Add(Me.TxtRubanClapetPu)
        Me.TbApportChNegatif.Controls.Add(Me.Label72)
        Me.TbApportChNegatif.Controls.Add(Me.Label43)
        Me.TbApportChNegatif.Controls.Add(Me.BtnHlpCordonPorte)
        Me.TbApportChNegatif.Controls.Add(Me.Label65)
        Me.TbApportChNegatif.Controls.Add(Me.TxtCordonPorteH)
        Me.TbApportChNegatif.Controls.Add(Me.Label66)
        Me.TbApportChNegatif.Controls.Add(Me.Label67)
        Me.TbApportChNegatif.Controls.Add(Me.TxtCordonPortePu)
        Me.TbApportChNegatif.Controls.Add(Me.Label68)
        Me.TbApportChNegatif.Controls.Add(Me.Label31)
        Me.TbApportChNegatif.Controls.Add(Me.BtnHlpResistDegivrage)
        Me.TbApportChNegatif.Controls.Add(Me.Label39)
        Me.TbApportChNegatif.Controls.Add(Me.TxtDegivrageH)
        Me.TbApportChNegatif.Controls.Add(Me.Label40)
        Me.TbApportChNegatif.Controls.Add(Me.Label41)
        Me.TbApportChNegatif.Controls.Add(Me.TxtDegivragePu)
        Me.TbApportChNegatif.Controls.Add(Me.Label42)
        Me.TbApportChNegatif.Location = New System.Drawing.Point(4, 22)
        Me.TbApportChNegatif.Name = "TbApportChNegatif"
        Me.TbApportChNegatif.Size = New System.Drawing.Size(768, 584)
        Me.TbApportChNegatif.TabIndex = 4
        Me.TbApportChNegatif.Text = "4 - Apports thermiques Chambre Négative"
        Me.TbApportChNegatif.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(84, 320)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(171, 13)
        Me.Label74.TabIndex = 483
        Me.Label74.Text = "Puissance des cordons chauffant :"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(320, 320)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(24, 13)
        Me.Label75.TabIndex = 482
        Me.Label75.Text = "(W)"
        '
        'BtnHlpCordonTuyauterie
        '
        Me.BtnHlpCordonTuyauterie.AutoSize = True
        Me.BtnHlpCordonTuyauterie.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpCordonTuyauterie.FlatAppearance.BorderSize = 0
        Me.BtnHlpCordonTuyauterie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpCordonTuyauterie.Image = CType(resources.GetObject("BtnHlpCordonTuyauterie.Image"), System.Drawing.Image)
        Me.BtnHlpCordonTuyauterie.Location = New System.Drawing.Point(496, 271)
        Me.BtnHlpCordonTuyauterie.Name = "BtnHlpCordonTuyauterie"
        Me.BtnHlpCordonTuyauterie.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpCordonTuyauterie.TabIndex = 481
        Me.ToolTip1.SetToolTip(Me.BtnHlpCordonTuyauterie, "Cliquez pour faire afficher l'Aide")
        Me.BtnHlpCordonTuyauterie.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(582, 320)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(19, 13)
        Me.Label76.TabIndex = 480
        Me.Label76.Text = "(h)"
        '
        'TxtCordonTuyauterieH
        '
        Me.TxtCordonTuyauterieH.Location = New System.Drawing.Point(525, 317)
        Me.TxtCordonTuyauterieH.Name = "TxtCordonTuyauterieH"
        Me.TxtCordonTuyauterieH.Size = New System.Drawing.Size(51, 20)
        Me.TxtCordonTuyauterieH.TabIndex = 47
        Me.TxtCordonTuyauterieH.Text = "0"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(383, 320)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(136, 13)
        Me.Label77.TabIndex = 478
        Me.Label77.Text = "Temps de fonctionnement :"
        '
        'TxtCordonTuyauteriePu
        '
        Me.TxtCordonTuyauteriePu.Location = New System.Drawing.Point(261, 317)
        Me.TxtCordonTuyauteriePu.Name = "TxtCordonTuyauteriePu"
        Me.TxtCordonTuyauteriePu.Size = New System.Drawing.Size(51, 20)
        Me.TxtCordonTuyauteriePu.TabIndex = 46
        Me.TxtCordonTuyauteriePu.Text = "0"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(22, 274)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(456, 16)
        Me.Label78.TabIndex = 476
        Me.Label78.Text = "4 - Apport par les cordons chauffant des tuyauteries d'évacuation"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(100, 235)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(155, 13)
        Me.Label73.TabIndex = 475
        Me.Label73.Text = "Puissance du ruban chauffant :"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(320, 235)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(24, 13)
        Me.Label69.TabIndex = 474
        Me.Label69.Text = "(W)"
        '
        'BtnHlpRubanClapet
        '
        Me.BtnHlpRubanClapet.AutoSize = True
        Me.BtnHlpRubanClapet.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpRubanClapet.FlatAppearance.BorderSize = 0
        Me.BtnHlpRubanClapet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpRubanClapet.Image = CType(resources.GetObject("BtnHlpRubanClapet.Image"), System.Drawing.Image)
        Me.BtnHlpRubanClapet.Location = New System.Drawing.Point(409, 186)
        Me.BtnHlpRubanClapet.Name = "BtnHlpRubanClapet"
        Me.BtnHlpRubanClapet.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpRubanClapet.TabIndex = 473
        Me.ToolTip1.SetToolTip(Me.BtnHlpRubanClapet, "Cliquez pour faire afficher l'Aide")
        Me.BtnHlpRubanClapet.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(582, 235)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(19, 13)
        Me.Label70.TabIndex = 472
        Me.Label70.Text = "(h)"
        '
        'TxtRubanClapetH
        '
        Me.TxtRubanClapetH.Location = New System.Drawing.Point(525, 232)
        Me.TxtRubanClapetH.Name = "TxtRubanClapetH"
        Me.TxtRubanClapetH.Size = New System.Drawing.Size(51, 20)
        Me.TxtRubanClapetH.TabIndex = 45
        Me.TxtRubanClapetH.Text = "0"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(383, 235)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(136, 13)
        Me.Label71.TabIndex = 470
        Me.Label71.Text = "Temps de fonctionnement :"
        '
        'TxtRubanClapetPu
        '
        Me.TxtRubanClapetPu.Location = New System.Drawing.Point(261, 232)
        Me.TxtRubanClapetPu.Name = "TxtRubanClapetPu"
        Me.TxtRubanClapetPu.Size = New System.Drawing.Size(51, 20)
        Me.TxtRubanClapetPu.TabIndex = 44
        Me.TxtRubanClapetPu.Text = "0"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(22, 189)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(381, 16)
        Me.Label72.TabIndex = 468
        Me.Label72.Text = "3 - Apport par le ruban chauffant du clapet isopression"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(320, 139)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(24, 13)
        Me.Label43.TabIndex = 467
        Me.Label43.Text = "(W)"
        '
        'BtnHlpCordonPorte
        '
        Me.BtnHlpCordonPorte.AutoSize = True
        Me.BtnHlpCordonPorte.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpCordonPorte.FlatAppearance.BorderSize = 0
        Me.BtnHlpCordonPorte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpCordonPorte.Image = CType(resources.GetObject("BtnHlpCordonPorte.Image"), System.Drawing.Image)
        Me.BtnHlpCordonPorte.Location = New System.Drawing.Point(348, 97)
        Me.BtnHlpCordonPorte.Name = "BtnHlpCordonPorte"
        Me.BtnHlpCordonPorte.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpCordonPorte.TabIndex = 466
        Me.ToolTip1.SetToolTip(Me.BtnHlpCordonPorte, "Cliquez pour faire afficher l'Aide")
        Me.BtnHlpCordonPorte.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(582, 139)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(19, 13)
        Me.Label65.TabIndex = 465
        Me.Label65.Text = "(h)"
        '
        'TxtCordonPorteH
        '
        Me.TxtCordonPorteH.Location = New System.Drawing.Point(525, 136)
        Me.TxtCordonPorteH.Name = "TxtCordonPorteH"
        Me.TxtCordonPorteH.Size = New System.Drawing.Size(51, 20)
        Me.TxtCordonPorteH.TabIndex = 43
        Me.TxtCordonPorteH.Text = "0"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(383, 139)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(136, 13)
        Me.Label66.TabIndex = 463
        Me.Label66.Text = "Temps de fonctionnement :"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(65, 139)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(190, 13)
        Me.Label67.TabIndex = 462
        Me.Label67.Text = "Puissance totale du cordon chauffant :"
        '
        'TxtCordonPortePu
        '
        Me.TxtCordonPortePu.Location = New System.Drawing.Point(261, 136)
        Me.TxtCordonPortePu.Name = "TxtCordonPortePu"
        Me.TxtCordonPortePu.Size = New System.Drawing.Size(51, 20)
        Me.TxtCordonPortePu.TabIndex = 42
        Me.TxtCordonPortePu.Text = "0"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(22, 100)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(299, 16)
        Me.Label68.TabIndex = 460
        Me.Label68.Text = "2 - Apport par le cordon chauffant de porte"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(320, 57)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 13)
        Me.Label31.TabIndex = 459
        Me.Label31.Text = "(W)"
        '
        'BtnHlpResistDegivrage
        '
        Me.BtnHlpResistDegivrage.AutoSize = True
        Me.BtnHlpResistDegivrage.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpResistDegivrage.FlatAppearance.BorderSize = 0
        Me.BtnHlpResistDegivrage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpResistDegivrage.Image = CType(resources.GetObject("BtnHlpResistDegivrage.Image"), System.Drawing.Image)
        Me.BtnHlpResistDegivrage.Location = New System.Drawing.Point(348, 15)
        Me.BtnHlpResistDegivrage.Name = "BtnHlpResistDegivrage"
        Me.BtnHlpResistDegivrage.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpResistDegivrage.TabIndex = 458
        Me.ToolTip1.SetToolTip(Me.BtnHlpResistDegivrage, "Cliquez pour faire afficher l'Aide")
        Me.BtnHlpResistDegivrage.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(582, 57)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(19, 13)
        Me.Label39.TabIndex = 457
        Me.Label39.Text = "(h)"
        '
        'TxtDegivrageH
        '
        Me.TxtDegivrageH.Location = New System.Drawing.Point(525, 54)
        Me.TxtDegivrageH.Name = "TxtDegivrageH"
        Me.TxtDegivrageH.Size = New System.Drawing.Size(51, 20)
        Me.TxtDegivrageH.TabIndex = 41
        Me.TxtDegivrageH.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(383, 57)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(136, 13)
        Me.Label40.TabIndex = 455
        Me.Label40.Text = "Temps de fonctionnement :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(28, 57)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(232, 13)
        Me.Label41.TabIndex = 454
        Me.Label41.Text = "Puissance totale des résistances de dégivrage :"
        '
        'TxtDegivragePu
        '
        Me.TxtDegivragePu.Location = New System.Drawing.Point(261, 54)
        Me.TxtDegivragePu.Name = "TxtDegivragePu"
        Me.TxtDegivragePu.Size = New System.Drawing.Size(51, 20)
        Me.TxtDegivragePu.TabIndex = 40
        Me.TxtDegivragePu.Text = "0"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(22, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(308, 16)
        Me.Label42.TabIndex = 452
        Me.Label42.Text = "1 - Apport par les résistances de dégivrage"
        '
        'TbProduits
        '
        Me.TbProduits.Controls.Add(Me.LBoxProduit)
        Me.TbProduits.Controls.Add(Me.CbProdUnite)
        Me.TbProduits.Controls.Add(Me.BtnProdSuppression)
        Me.TbProduits.Controls.Add(Me.TxtProdTotal)
        Me.TbProduits.Controls.Add(Me.Label81)
        Me.TbProduits.Controls.Add(Me.BtnProdPlus)
        Me.TbProduits.Controls.Add(Me.BtnProdMoins)
        Me.TbProduits.Controls.Add(Me.LblProdNum)
        Me.TbProduits.Controls.Add(Me.Label83)
        Me.TbProduits.Controls.Add(Me.BtnHlpProduitsstockes)
        Me.TbProduits.Controls.Add(Me.lblProdDensite)
        Me.TbProduits.Controls.Add(Me.TxtProdDensite)
        Me.TbProduits.Controls.Add(Me.LblDensite)
        Me.TbProduits.Controls.Add(Me.lblProdTempCongel)
        Me.TbProduits.Controls.Add(Me.TxtProdTempCongel)
        Me.TbProduits.Controls.Add(Me.lblUProdTempCongel)
        Me.TbProduits.Controls.Add(Me.Label64)
        Me.TbProduits.Controls.Add(Me.txtProdNom)
        Me.TbProduits.Controls.Add(Me.Label62)
        Me.TbProduits.Controls.Add(Me.Txtmprod)
        Me.TbProduits.Controls.Add(Me.lblLc)
        Me.TbProduits.Controls.Add(Me.Txtlc)
        Me.TbProduits.Controls.Add(Me.lblUlc)
        Me.TbProduits.Controls.Add(Me.lblCpap)
        Me.TbProduits.Controls.Add(Me.TxtCpap)
        Me.TbProduits.Controls.Add(Me.lblUCpap)
        Me.TbProduits.Controls.Add(Me.Label56)
        Me.TbProduits.Controls.Add(Me.TxtCpav)
        Me.TbProduits.Controls.Add(Me.Label57)
        Me.TbProduits.Controls.Add(Me.Label49)
        Me.TbProduits.Controls.Add(Me.TxtTempProduitEntree)
        Me.TbProduits.Controls.Add(Me.Label50)
        Me.TbProduits.Controls.Add(Me.Label51)
        Me.TbProduits.Location = New System.Drawing.Point(4, 22)
        Me.TbProduits.Name = "TbProduits"
        Me.TbProduits.Size = New System.Drawing.Size(768, 584)
        Me.TbProduits.TabIndex = 3
        Me.TbProduits.Text = "5 - Produits stockés"
        Me.TbProduits.UseVisualStyleBackColor = True
        '
        'LBoxProduit
        '
        Me.LBoxProduit.FormattingEnabled = True
        Me.LBoxProduit.Location = New System.Drawing.Point(116, 19)
        Me.LBoxProduit.Name = "LBoxProduit"
        Me.LBoxProduit.Size = New System.Drawing.Size(285, 30)
        Me.LBoxProduit.TabIndex = 470
        '
        'CbProdUnite
        '
        Me.CbProdUnite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbProdUnite.FormattingEnabled = True
        Me.CbProdUnite.Items.AddRange(New Object() {"Kg", "m3", "Litres"})
        Me.CbProdUnite.Location = New System.Drawing.Point(444, 345)
        Me.CbProdUnite.Name = "CbProdUnite"
        Me.CbProdUnite.Size = New System.Drawing.Size(64, 21)
        Me.CbProdUnite.TabIndex = 469
        '
        'BtnProdSuppression
        '
        Me.BtnProdSuppression.Location = New System.Drawing.Point(616, 63)
        Me.BtnProdSuppression.Name = "BtnProdSuppression"
        Me.BtnProdSuppression.Size = New System.Drawing.Size(75, 23)
        Me.BtnProdSuppression.TabIndex = 468
        Me.BtnProdSuppression.Text = "Supprimer"
        Me.ToolTip1.SetToolTip(Me.BtnProdSuppression, "Supprimer le produit affiché")
        Me.BtnProdSuppression.UseVisualStyleBackColor = True
        '
        'TxtProdTotal
        '
        Me.TxtProdTotal.AllowDrop = True
        Me.TxtProdTotal.Location = New System.Drawing.Point(304, 65)
        Me.TxtProdTotal.Name = "TxtProdTotal"
        Me.TxtProdTotal.Size = New System.Drawing.Size(51, 20)
        Me.TxtProdTotal.TabIndex = 462
        Me.TxtProdTotal.Text = "1"
        Me.ToolTip1.SetToolTip(Me.TxtProdTotal, "Nombre de parois composant les murs de la chambre froide")
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(132, 68)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(166, 13)
        Me.Label81.TabIndex = 467
        Me.Label81.Text = "Nombre de produits à renseigner :"
        '
        'BtnProdPlus
        '
        Me.BtnProdPlus.Image = CType(resources.GetObject("BtnProdPlus.Image"), System.Drawing.Image)
        Me.BtnProdPlus.Location = New System.Drawing.Point(512, 63)
        Me.BtnProdPlus.Name = "BtnProdPlus"
        Me.BtnProdPlus.Size = New System.Drawing.Size(45, 23)
        Me.BtnProdPlus.TabIndex = 464
        Me.BtnProdPlus.UseVisualStyleBackColor = True
        '
        'BtnProdMoins
        '
        Me.BtnProdMoins.Image = CType(resources.GetObject("BtnProdMoins.Image"), System.Drawing.Image)
        Me.BtnProdMoins.Location = New System.Drawing.Point(461, 63)
        Me.BtnProdMoins.Name = "BtnProdMoins"
        Me.BtnProdMoins.Size = New System.Drawing.Size(45, 23)
        Me.BtnProdMoins.TabIndex = 463
        Me.ToolTip1.SetToolTip(Me.BtnProdMoins, "A cliquer pour diminuer d'un pas")
        Me.BtnProdMoins.UseVisualStyleBackColor = True
        '
        'LblProdNum
        '
        Me.LblProdNum.AutoSize = True
        Me.LblProdNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProdNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProdNum.Location = New System.Drawing.Point(430, 68)
        Me.LblProdNum.Name = "LblProdNum"
        Me.LblProdNum.Size = New System.Drawing.Size(15, 15)
        Me.LblProdNum.TabIndex = 466
        Me.LblProdNum.Text = "1"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(371, 68)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(53, 13)
        Me.Label83.TabIndex = 465
        Me.Label83.Text = "Produit n°"
        '
        'BtnHlpProduitsstockes
        '
        Me.BtnHlpProduitsstockes.AutoSize = True
        Me.BtnHlpProduitsstockes.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpProduitsstockes.FlatAppearance.BorderSize = 0
        Me.BtnHlpProduitsstockes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpProduitsstockes.Image = CType(resources.GetObject("BtnHlpProduitsstockes.Image"), System.Drawing.Image)
        Me.BtnHlpProduitsstockes.Location = New System.Drawing.Point(724, 16)
        Me.BtnHlpProduitsstockes.Name = "BtnHlpProduitsstockes"
        Me.BtnHlpProduitsstockes.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpProduitsstockes.TabIndex = 461
        Me.ToolTip1.SetToolTip(Me.BtnHlpProduitsstockes, "Cliquez pour afficher l'aide")
        Me.BtnHlpProduitsstockes.UseVisualStyleBackColor = True
        '
        'lblProdDensite
        '
        Me.lblProdDensite.AutoSize = True
        Me.lblProdDensite.Location = New System.Drawing.Point(267, 386)
        Me.lblProdDensite.Name = "lblProdDensite"
        Me.lblProdDensite.Size = New System.Drawing.Size(99, 13)
        Me.lblProdDensite.TabIndex = 460
        Me.lblProdDensite.Text = "Densité du produit :"
        '
        'TxtProdDensite
        '
        Me.TxtProdDensite.Location = New System.Drawing.Point(373, 383)
        Me.TxtProdDensite.Name = "TxtProdDensite"
        Me.TxtProdDensite.Size = New System.Drawing.Size(51, 20)
        Me.TxtProdDensite.TabIndex = 56
        Me.TxtProdDensite.Text = "0"
        '
        'LblDensite
        '
        Me.LblDensite.AutoSize = True
        Me.LblDensite.Location = New System.Drawing.Point(439, 386)
        Me.LblDensite.Name = "LblDensite"
        Me.LblDensite.Size = New System.Drawing.Size(45, 13)
        Me.LblDensite.TabIndex = 458
        Me.LblDensite.Text = "(Kg/m3)"
        '
        'lblProdTempCongel
        '
        Me.lblProdTempCongel.AutoSize = True
        Me.lblProdTempCongel.Location = New System.Drawing.Point(170, 315)
        Me.lblProdTempCongel.Name = "lblProdTempCongel"
        Me.lblProdTempCongel.Size = New System.Drawing.Size(196, 13)
        Me.lblProdTempCongel.TabIndex = 457
        Me.lblProdTempCongel.Text = "Température de congélation du produit :"
        '
        'TxtProdTempCongel
        '
        Me.TxtProdTempCongel.Location = New System.Drawing.Point(373, 312)
        Me.TxtProdTempCongel.Name = "TxtProdTempCongel"
        Me.TxtProdTempCongel.Size = New System.Drawing.Size(51, 20)
        Me.TxtProdTempCongel.TabIndex = 55
        Me.TxtProdTempCongel.Text = "-1"
        '
        'lblUProdTempCongel
        '
        Me.lblUProdTempCongel.AutoSize = True
        Me.lblUProdTempCongel.Location = New System.Drawing.Point(439, 315)
        Me.lblUProdTempCongel.Name = "lblUProdTempCongel"
        Me.lblUProdTempCongel.Size = New System.Drawing.Size(24, 13)
        Me.lblUProdTempCongel.TabIndex = 455
        Me.lblUProdTempCongel.Text = "(°C)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(281, 110)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(85, 13)
        Me.Label64.TabIndex = 454
        Me.Label64.Text = "Nom du produit :"
        '
        'txtProdNom
        '
        Me.txtProdNom.Location = New System.Drawing.Point(373, 107)
        Me.txtProdNom.Name = "txtProdNom"
        Me.txtProdNom.Size = New System.Drawing.Size(318, 20)
        Me.txtProdNom.TabIndex = 50
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(31, 348)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(337, 13)
        Me.Label62.TabIndex = 451
        Me.Label62.Text = "Quantité moyenne de produit introduit par jour dans la chambre froide :"
        '
        'Txtmprod
        '
        Me.Txtmprod.Location = New System.Drawing.Point(374, 345)
        Me.Txtmprod.Name = "Txtmprod"
        Me.Txtmprod.Size = New System.Drawing.Size(51, 20)
        Me.Txtmprod.TabIndex = 57
        Me.Txtmprod.Text = "0"
        '
        'lblLc
        '
        Me.lblLc.AutoSize = True
        Me.lblLc.Location = New System.Drawing.Point(283, 274)
        Me.lblLc.Name = "lblLc"
        Me.lblLc.Size = New System.Drawing.Size(84, 13)
        Me.lblLc.TabIndex = 448
        Me.lblLc.Text = "Chaleur latente :"
        '
        'Txtlc
        '
        Me.Txtlc.Location = New System.Drawing.Point(373, 271)
        Me.Txtlc.Name = "Txtlc"
        Me.Txtlc.Size = New System.Drawing.Size(51, 20)
        Me.Txtlc.TabIndex = 54
        Me.Txtlc.Text = "0"
        '
        'lblUlc
        '
        Me.lblUlc.AutoSize = True
        Me.lblUlc.Location = New System.Drawing.Point(439, 274)
        Me.lblUlc.Name = "lblUlc"
        Me.lblUlc.Size = New System.Drawing.Size(43, 13)
        Me.lblUlc.TabIndex = 446
        Me.lblUlc.Text = "(KJ/Kg)"
        '
        'lblCpap
        '
        Me.lblCpap.AutoSize = True
        Me.lblCpap.Location = New System.Drawing.Point(184, 234)
        Me.lblCpap.Name = "lblCpap"
        Me.lblCpap.Size = New System.Drawing.Size(183, 13)
        Me.lblCpap.TabIndex = 445
        Me.lblCpap.Text = "Chaleur massique après congélation :"
        '
        'TxtCpap
        '
        Me.TxtCpap.Location = New System.Drawing.Point(373, 231)
        Me.TxtCpap.Name = "TxtCpap"
        Me.TxtCpap.Size = New System.Drawing.Size(51, 20)
        Me.TxtCpap.TabIndex = 53
        Me.TxtCpap.Text = "0"
        '
        'lblUCpap
        '
        Me.lblUCpap.AutoSize = True
        Me.lblUCpap.Location = New System.Drawing.Point(439, 234)
        Me.lblUCpap.Name = "lblUCpap"
        Me.lblUCpap.Size = New System.Drawing.Size(57, 13)
        Me.lblUCpap.TabIndex = 443
        Me.lblUCpap.Text = "(KJ/Kg.°K)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(183, 192)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(184, 13)
        Me.Label56.TabIndex = 442
        Me.Label56.Text = "Chaleur massique avant congélation :"
        '
        'TxtCpav
        '
        Me.TxtCpav.Location = New System.Drawing.Point(373, 189)
        Me.TxtCpav.Name = "TxtCpav"
        Me.TxtCpav.Size = New System.Drawing.Size(51, 20)
        Me.TxtCpav.TabIndex = 52
        Me.TxtCpav.Text = "0"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(439, 192)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(57, 13)
        Me.Label57.TabIndex = 440
        Me.Label57.Text = "(KJ/Kg.°K)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(88, 155)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(279, 13)
        Me.Label49.TabIndex = 439
        Me.Label49.Text = "Température du produit à l'entrée dans la chambre froide :"
        '
        'TxtTempProduitEntree
        '
        Me.TxtTempProduitEntree.Location = New System.Drawing.Point(373, 152)
        Me.TxtTempProduitEntree.Name = "TxtTempProduitEntree"
        Me.TxtTempProduitEntree.Size = New System.Drawing.Size(51, 20)
        Me.TxtTempProduitEntree.TabIndex = 51
        Me.TxtTempProduitEntree.Text = "+2"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(439, 155)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 13)
        Me.Label50.TabIndex = 437
        Me.Label50.Text = "(°C)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(19, 19)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(91, 13)
        Me.Label51.TabIndex = 435
        Me.Label51.Text = "Produits stockés :"
        '
        'BtnEdit
        '
        Me.BtnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEdit.Image = CType(resources.GetObject("BtnEdit.Image"), System.Drawing.Image)
        Me.BtnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEdit.Location = New System.Drawing.Point(815, 214)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(130, 35)
        Me.BtnEdit.TabIndex = 103
        Me.BtnEdit.Text = "Editer"
        Me.ToolTip1.SetToolTip(Me.BtnEdit, "Cliquer pour afficher les résultats")
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnCalcul
        '
        Me.BtnCalcul.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCalcul.Image = CType(resources.GetObject("BtnCalcul.Image"), System.Drawing.Image)
        Me.BtnCalcul.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnCalcul.Location = New System.Drawing.Point(815, 170)
        Me.BtnCalcul.Name = "BtnCalcul"
        Me.BtnCalcul.Size = New System.Drawing.Size(130, 35)
        Me.BtnCalcul.TabIndex = 102
        Me.BtnCalcul.Text = "Calcul"
        Me.ToolTip1.SetToolTip(Me.BtnCalcul, "Cliquer pour lancer le calcul")
        Me.BtnCalcul.UseVisualStyleBackColor = True
        '
        'BtnAide
        '
        Me.BtnAide.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAide.Image = My.Resources.Resources.Aide
        Me.BtnAide.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAide.Location = New System.Drawing.Point(815, 466)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(130, 35)
        Me.BtnAide.TabIndex = 106
        Me.BtnAide.Text = "Aide"
        Me.ToolTip1.SetToolTip(Me.BtnAide, "Cliquer pour afficher l'aide du logiciel sous format pdf")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'BtnConfig
        '
        Me.BtnConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConfig.Image = CType(resources.GetObject("BtnConfig.Image"), System.Drawing.Image)
        Me.BtnConfig.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnConfig.Location = New System.Drawing.Point(815, 417)
        Me.BtnConfig.Name = "BtnConfig"
        Me.BtnConfig.Size = New System.Drawing.Size(130, 35)
        Me.BtnConfig.TabIndex = 105
        Me.BtnConfig.Text = "Configuration"
        Me.BtnConfig.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.BtnConfig, "Accéder au menu Configuration")
        Me.BtnConfig.UseVisualStyleBackColor = True
        '
        'BtnApropos
        '
        Me.BtnApropos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnApropos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnApropos.Location = New System.Drawing.Point(815, 368)
        Me.BtnApropos.Name = "BtnApropos"
        Me.BtnApropos.Size = New System.Drawing.Size(130, 35)
        Me.BtnApropos.TabIndex = 104
        Me.BtnApropos.Text = "A propos ..."
        Me.ToolTip1.SetToolTip(Me.BtnApropos, "Afficher la version logicielle")
        Me.BtnApropos.UseVisualStyleBackColor = True
        '
        'BtnSauvegarde
        '
        Me.BtnSauvegarde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSauvegarde.Image = CType(resources.GetObject("BtnSauvegarde.Image"), System.Drawing.Image)
        Me.BtnSauvegarde.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSauvegarde.Location = New System.Drawing.Point(815, 79)
        Me.BtnSauvegarde.Name = "BtnSauvegarde"
        Me.BtnSauvegarde.Size = New System.Drawing.Size(130, 35)
        Me.BtnSauvegarde.TabIndex = 101
        Me.BtnSauvegarde.Text = "Sauvegarde"
        Me.ToolTip1.SetToolTip(Me.BtnSauvegarde, "Cliquez pour sauvegarder les données renseignées")
        Me.BtnSauvegarde.UseVisualStyleBackColor = True
        '
        'BtnFichier
        '
        Me.BtnFichier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFichier.Image = CType(resources.GetObject("BtnFichier.Image"), System.Drawing.Image)
        Me.BtnFichier.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnFichier.Location = New System.Drawing.Point(815, 34)
        Me.BtnFichier.Name = "BtnFichier"
        Me.BtnFichier.Size = New System.Drawing.Size(130, 35)
        Me.BtnFichier.TabIndex = 100
        Me.BtnFichier.Text = "Fichier"
        Me.ToolTip1.SetToolTip(Me.BtnFichier, "Cliquer pour faire afficher les sauvegardes")
        Me.BtnFichier.UseVisualStyleBackColor = True
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmChFroide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 631)
        Me.Controls.Add(Me.BtnSauvegarde)
        Me.Controls.Add(Me.BtnFichier)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnConfig)
        Me.Controls.Add(Me.BtnApropos)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.BtnCalcul)
        Me.Controls.Add(Me.TC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmChFroide"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bilan frigorifique de chambre froide"
        Me.TC1.ResumeLayout(False)
        Me.TbCaracteristiques.ResumeLayout(False)
        Me.TbCaracteristiques.PerformLayout()
        Me.GBService.ResumeLayout(False)
        Me.GBService.PerformLayout()
        Me.TbParois.ResumeLayout(False)
        Me.TbParois.PerformLayout()
        Me.TbApport.ResumeLayout(False)
        Me.TbApport.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TbApportChNegatif.ResumeLayout(False)
        Me.TbApportChNegatif.PerformLayout()
        Me.TbProduits.ResumeLayout(False)
        Me.TbProduits.PerformLayout()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
