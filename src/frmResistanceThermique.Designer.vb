<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResistanceThermique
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResistanceThermique))
        Me.BtnUlat = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtLambda = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txtep = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnPlus = New System.Windows.Forms.Button()
        Me.BtnMoins = New System.Windows.Forms.Button()
        Me.LblnbCouche = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblParoi = New System.Windows.Forms.Label()
        Me.LblU1 = New System.Windows.Forms.Label()
        Me.Lblunite1 = New System.Windows.Forms.Label()
        Me.lblVentile = New System.Windows.Forms.Label()
        Me.lblNonVentile = New System.Windows.Forms.Label()
        Me.Lblunite2 = New System.Windows.Forms.Label()
        Me.LblU2 = New System.Windows.Forms.Label()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.EP1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblUventil = New System.Windows.Forms.Label()
        Me.lblUventilNon = New System.Windows.Forms.Label()
        Me.BtnHlpLambda = New System.Windows.Forms.Button()
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnUlat
        '
        Me.BtnUlat.Image = Global.Chambre_Froide.My.Resources.Resources.valider
        Me.BtnUlat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUlat.Location = New System.Drawing.Point(447, 121)
        Me.BtnUlat.Name = "BtnUlat"
        Me.BtnUlat.Size = New System.Drawing.Size(95, 23)
        Me.BtnUlat.TabIndex = 450
        Me.BtnUlat.Text = "Calcul de U"
        Me.BtnUlat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnUlat.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(307, 126)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 449
        Me.Label6.Text = "(W/m.°K)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(187, 13)
        Me.Label7.TabIndex = 448
        Me.Label7.Text = "Conductivité thermique du matériau λ :"
        '
        'TxtLambda
        '
        Me.TxtLambda.Location = New System.Drawing.Point(216, 123)
        Me.TxtLambda.Name = "TxtLambda"
        Me.TxtLambda.Size = New System.Drawing.Size(70, 20)
        Me.TxtLambda.TabIndex = 447
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(307, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 446
        Me.Label5.Text = "(mm)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(151, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 445
        Me.Label4.Text = "Epaisseur :"
        '
        'Txtep
        '
        Me.Txtep.Location = New System.Drawing.Point(216, 79)
        Me.Txtep.Name = "Txtep"
        Me.Txtep.Size = New System.Drawing.Size(70, 20)
        Me.Txtep.TabIndex = 444
        Me.ToolTip1.SetToolTip(Me.Txtep, "Epaisseur du matériaux")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(40, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(170, 13)
        Me.Label9.TabIndex = 442
        Me.Label9.Text = "Nombre de couches à renseigner :"
        '
        'BtnPlus
        '
        Me.BtnPlus.Image = CType(resources.GetObject("BtnPlus.Image"), System.Drawing.Image)
        Me.BtnPlus.Location = New System.Drawing.Point(415, 30)
        Me.BtnPlus.Name = "BtnPlus"
        Me.BtnPlus.Size = New System.Drawing.Size(45, 23)
        Me.BtnPlus.TabIndex = 441
        Me.BtnPlus.UseVisualStyleBackColor = True
        '
        'BtnMoins
        '
        Me.BtnMoins.Image = CType(resources.GetObject("BtnMoins.Image"), System.Drawing.Image)
        Me.BtnMoins.Location = New System.Drawing.Point(364, 30)
        Me.BtnMoins.Name = "BtnMoins"
        Me.BtnMoins.Size = New System.Drawing.Size(45, 23)
        Me.BtnMoins.TabIndex = 440
        Me.BtnMoins.UseVisualStyleBackColor = True
        '
        'LblnbCouche
        '
        Me.LblnbCouche.AutoSize = True
        Me.LblnbCouche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblnbCouche.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblnbCouche.Location = New System.Drawing.Point(331, 34)
        Me.LblnbCouche.Name = "LblnbCouche"
        Me.LblnbCouche.Size = New System.Drawing.Size(15, 15)
        Me.LblnbCouche.TabIndex = 439
        Me.LblnbCouche.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(268, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 438
        Me.Label2.Text = "Couche n°"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(23, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 16)
        Me.Label3.TabIndex = 451
        Me.Label3.Text = "Résultat"
        '
        'lblParoi
        '
        Me.lblParoi.AutoSize = True
        Me.lblParoi.Location = New System.Drawing.Point(23, 226)
        Me.lblParoi.Name = "lblParoi"
        Me.lblParoi.Size = New System.Drawing.Size(167, 13)
        Me.lblParoi.TabIndex = 452
        Me.lblParoi.Text = "Paroi horizontale - Flux vers le bas"
        '
        'LblU1
        '
        Me.LblU1.AutoSize = True
        Me.LblU1.Location = New System.Drawing.Point(37, 266)
        Me.LblU1.Name = "LblU1"
        Me.LblU1.Size = New System.Drawing.Size(24, 13)
        Me.LblU1.TabIndex = 453
        Me.LblU1.Text = "U ="
        '
        'Lblunite1
        '
        Me.Lblunite1.AutoSize = True
        Me.Lblunite1.Location = New System.Drawing.Point(159, 266)
        Me.Lblunite1.Name = "Lblunite1"
        Me.Lblunite1.Size = New System.Drawing.Size(54, 13)
        Me.Lblunite1.TabIndex = 455
        Me.Lblunite1.Text = "(W/m².°K)"
        '
        'lblVentile
        '
        Me.lblVentile.AutoSize = True
        Me.lblVentile.Location = New System.Drawing.Point(219, 266)
        Me.lblVentile.Name = "lblVentile"
        Me.lblVentile.Size = New System.Drawing.Size(268, 13)
        Me.lblVentile.TabIndex = 456
        Me.lblVentile.Text = "Face externe ventilée type passage ouvet/ local ouvert"
        '
        'lblNonVentile
        '
        Me.lblNonVentile.AutoSize = True
        Me.lblNonVentile.Location = New System.Drawing.Point(219, 309)
        Me.lblNonVentile.Name = "lblNonVentile"
        Me.lblNonVentile.Size = New System.Drawing.Size(268, 13)
        Me.lblNonVentile.TabIndex = 460
        Me.lblNonVentile.Text = "Face externe ventilée type passage ouvet/ local ouvert"
        '
        'Lblunite2
        '
        Me.Lblunite2.AutoSize = True
        Me.Lblunite2.Location = New System.Drawing.Point(159, 309)
        Me.Lblunite2.Name = "Lblunite2"
        Me.Lblunite2.Size = New System.Drawing.Size(54, 13)
        Me.Lblunite2.TabIndex = 459
        Me.Lblunite2.Text = "(W/m².°K)"
        '
        'LblU2
        '
        Me.LblU2.AutoSize = True
        Me.LblU2.Location = New System.Drawing.Point(37, 309)
        Me.LblU2.Name = "LblU2"
        Me.LblU2.Size = New System.Drawing.Size(24, 13)
        Me.LblU2.TabIndex = 457
        Me.LblU2.Text = "U ="
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(216, 31)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(37, 20)
        Me.txtTotal.TabIndex = 461
        '
        'EP1
        '
        Me.EP1.ContainerControl = Me
        '
        'lblUventil
        '
        Me.lblUventil.BackColor = System.Drawing.Color.White
        Me.lblUventil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUventil.Location = New System.Drawing.Point(67, 261)
        Me.lblUventil.Name = "lblUventil"
        Me.lblUventil.Size = New System.Drawing.Size(86, 23)
        Me.lblUventil.TabIndex = 462
        Me.lblUventil.Text = "Label10"
        Me.lblUventil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUventilNon
        '
        Me.lblUventilNon.BackColor = System.Drawing.Color.White
        Me.lblUventilNon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUventilNon.Location = New System.Drawing.Point(67, 304)
        Me.lblUventilNon.Name = "lblUventilNon"
        Me.lblUventilNon.Size = New System.Drawing.Size(86, 23)
        Me.lblUventilNon.TabIndex = 463
        Me.lblUventilNon.Text = "Label10"
        Me.lblUventilNon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnHlpLambda
        '
        Me.BtnHlpLambda.AutoSize = True
        Me.BtnHlpLambda.Cursor = System.Windows.Forms.Cursors.Help
        Me.BtnHlpLambda.FlatAppearance.BorderSize = 0
        Me.BtnHlpLambda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnHlpLambda.Image = CType(resources.GetObject("BtnHlpLambda.Image"), System.Drawing.Image)
        Me.BtnHlpLambda.Location = New System.Drawing.Point(364, 121)
        Me.BtnHlpLambda.Name = "BtnHlpLambda"
        Me.BtnHlpLambda.Size = New System.Drawing.Size(23, 23)
        Me.BtnHlpLambda.TabIndex = 464
        Me.ToolTip1.SetToolTip(Me.BtnHlpLambda, "Cliquez pour faire afficher l'aide")
        Me.BtnHlpLambda.UseVisualStyleBackColor = True
        '
        'frmResistanceThermique
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 350)
        Me.Controls.Add(Me.BtnHlpLambda)
        Me.Controls.Add(Me.lblUventilNon)
        Me.Controls.Add(Me.lblUventil)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.lblNonVentile)
        Me.Controls.Add(Me.Lblunite2)
        Me.Controls.Add(Me.LblU2)
        Me.Controls.Add(Me.lblVentile)
        Me.Controls.Add(Me.Lblunite1)
        Me.Controls.Add(Me.LblU1)
        Me.Controls.Add(Me.lblParoi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnUlat)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TxtLambda)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txtep)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BtnPlus)
        Me.Controls.Add(Me.BtnMoins)
        Me.Controls.Add(Me.LblnbCouche)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmResistanceThermique"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul du coefficient surfacique de transmission thermique"
        CType(Me.EP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnUlat As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtLambda As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txtep As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnPlus As System.Windows.Forms.Button
    Friend WithEvents BtnMoins As System.Windows.Forms.Button
    Friend WithEvents LblnbCouche As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblParoi As System.Windows.Forms.Label
    Friend WithEvents LblU1 As System.Windows.Forms.Label
    Friend WithEvents Lblunite1 As System.Windows.Forms.Label
    Friend WithEvents lblVentile As System.Windows.Forms.Label
    Friend WithEvents lblNonVentile As System.Windows.Forms.Label
    Friend WithEvents Lblunite2 As System.Windows.Forms.Label
    Friend WithEvents LblU2 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EP1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblUventilNon As System.Windows.Forms.Label
    Friend WithEvents lblUventil As System.Windows.Forms.Label
    Friend WithEvents BtnHlpLambda As System.Windows.Forms.Button
End Class
