''' <summary>
''' Checks the input handling shared by the forms. Gestion_Keypress filters or rewrites keys typed
''' on AZERTY keyboards, and gestionderreur flags empty or non-numeric fields through an
''' ErrorProvider. frmChFroide shows walls and products one page at a time, saving the shown page
''' into Murs or Matiere when moving with plus, minus or delete. The room type radio buttons enable
''' the heating and freezing fields.
''' </summary>
Public Class SaisieTests

    ' Le texte du champ après la frappe, ou Nothing quand la touche est refusée.
    Private Shared Function Frappe(ByVal texte As String, ByVal touche As Char, ByVal positif As Boolean, ByVal entier As Boolean) As String
        ' The caret goes to the end so that a rewritten key lands after the existing text.
        Dim champ As New TextBox With {.Text = texte}
        champ.SelectionStart = texte.Length
        Dim e As New KeyPressEventArgs(touche)
        Gestion_Keypress(e, champ, positif, entier)
        ' The TextBox itself would type an unhandled key, so it is appended here. A handled key
        ' either rewrote the text or was refused.
        If Not e.Handled Then Return champ.Text & touche
        Return If(champ.Text = texte, Nothing, champ.Text)
    End Function

    <Fact>
    Public Sub Clavier_azerty_virgule_et_nombres_entiers()
        ' Unshifted AZERTY number-row keys become their digits: é→2, à→0, ç→9, and "-" becomes 6
        ' in positive fields.
        Assert.Equal("12", Frappe("1", "é"c, True, False))
        Assert.Equal("10", Frappe("1", "à"c, True, False))
        Assert.Equal("19", Frappe("1", "ç"c, True, False))
        Assert.Equal("16", Frappe("1", "-"c, True, False))
        ' Both "." and "," give the decimal comma, but integer fields refuse them.
        Assert.Equal("1,", Frappe("1", "."c, True, False))
        Assert.Equal("1,", Frappe("1", ","c, True, False))
        ' A minus sign is kept only where negative values are allowed.
        Assert.Equal("-", Frappe("", "-"c, False, False))
        Assert.Null(Frappe("1", "."c, True, True))
        Assert.Null(Frappe("1", ","c, True, True))
        Assert.Null(Frappe("1", "a"c, True, False))
        ' Digits are left for the TextBox to type.
        Assert.Equal("13", Frappe("1", "3"c, True, True))
    End Sub

    <Fact>
    Public Sub Champ_vide_ou_non_numerique_signale()
        Dim ep As New ErrorProvider
        Dim champ As New TextBox
        ' An empty field fails with the "not filled" message, and other invalid text fails with
        ' some non-empty message.
        Assert.False(gestionderreur(champ, ep))
        Assert.Equal("le champ n'a pas été renseigné!!", ep.GetError(champ))
        champ.Text = "12a"
        Assert.False(gestionderreur(champ, ep))
        Assert.NotEqual("", ep.GetError(champ))
        champ.Text = "12,5"
        ' A valid number clears the earlier error.
        Assert.True(gestionderreur(champ, ep))
        Assert.Equal("", ep.GetError(champ))
    End Sub

    <Fact>
    Public Sub Chambre_negative_ouvre_les_resistances_et_la_congelation()
        Using f As frmChFroide = Fenetre()
            f.TC1.SelectedIndex = 4
            Assert.False(f.TxtDegivragePu.Enabled)
            Assert.False(f.TxtCpap.Visible)
            ' Switching to negative shows "-" before the temperature, enables the four heaters,
            ' and shows the after-freezing Cp and the freezing temperature.
            f.RbtnChNegative.Checked = True
            Assert.Equal("-", f.LblSigne.Text)
            Assert.True(f.TxtDegivragePu.Enabled)
            Assert.True(f.TxtCordonTuyauterieH.Enabled)
            Assert.True(f.TxtCpap.Visible)
            Assert.True(f.TxtProdTempCongel.Visible)
            ' Back to positive, the heater fields are disabled and reset to "0", and latent heat
            ' is hidden.
            f.RbtnChPositive.Checked = True
            Assert.False(f.TxtRubanClapetPu.Enabled)
            Assert.Equal("0", f.TxtRubanClapetPu.Text)
            Assert.False(f.Txtlc.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub Parois_paginees_avec_plus_moins_et_supprimer()
        Using f As frmChFroide = Fenetre()
            f.TC1.SelectedIndex = 1
            ' The total sets how many pages exist, and Plus hides itself on the last one.
            f.TxtTotalParois.Text = "2"
            f.TxtLatAire.Text = "20" : f.TxtLatU.Text = "0,3" : f.TxtLatTe.Text = "25"
            Clic(f.BtnPlus)
            Assert.Equal("2", f.LblnbParois.Text)
            Assert.Equal("", f.TxtLatAire.Text)
            Assert.False(f.BtnPlus.Visible)
            f.TxtLatAire.Text = "15" : f.TxtLatU.Text = "0,35" : f.TxtLatTe.Text = "20"
            ' Minus saves page 2 into Murs before showing page 1 with its formatted values.
            Clic(f.BtnMoins)
            Assert.Equal("1", f.LblnbParois.Text)
            Assert.Equal({"20,00", "0,300", "25,0"}, {f.TxtLatAire.Text, f.TxtLatU.Text, f.TxtLatTe.Text})
            Assert.True(f.BtnPlus.Visible)
            Assert.Equal(2, Murs.Count)
            ' Delete removes the shown wall, page 1, so the former page 2 takes its place.
            Clic(f.BtnSupprimer)
            Assert.Single(Murs)
            Assert.Equal("15,00", f.TxtLatAire.Text)
            ' Une page invalide n'est pas quittée.
            f.TxtLatU.Text = ""
            ' A failed check keeps the page and leaves Murs unchanged.
            Clic(f.BtnPlus)
            Assert.Equal("1", f.LblnbParois.Text)
            Assert.Equal(0.35, Murs(0).Uth)
            ' Un total vide est signalé et la page reste, dans les deux sens.
            f.TxtLatU.Text = "0,35" : f.TxtTotalParois.Text = ""
            ' An empty total is flagged and blocks Plus.
            Clic(f.BtnPlus)
            Assert.Equal("1", f.LblnbParois.Text)
            Assert.Equal("le champ n'a pas été renseigné!!", f.EP1.GetError(f.TxtTotalParois))
            f.TxtTotalParois.Text = "2"
            Clic(f.BtnPlus)
            f.TxtLatAire.Text = "5" : f.TxtLatU.Text = "0,5" : f.TxtLatTe.Text = "20"
            f.TxtTotalParois.Text = ""
            ' With an empty total, Minus from page 2 still leaves the 15 m² wall shown on page 1.
            Clic(f.BtnMoins)
            Assert.Equal({"1", "15,00"}, {f.LblnbParois.Text, f.TxtLatAire.Text})
        End Using
    End Sub

    <Fact>
    Public Sub Produits_pagines_depuis_la_liste_ou_a_la_main_en_kg_et_en_litres()
        Using f As frmChFroide = Fenetre()
            f.TC1.SelectedIndex = 4
            f.TxtProdTotal.Text = "3"
            ' Picking a list entry fills the product's name and data, so Cp is typed only for the
            ' manual product.
            f.LBoxProduit.SelectedIndex = 0
            f.TxtTempProduitEntree.Text = "20"
            f.Txtmprod.Text = "500"
            Clic(f.BtnProdPlus)
            Assert.Equal("2", f.LblProdNum.Text)
            Assert.Equal("", f.txtProdNom.Text)
            ' Un produit saisi à la main, en kg dans une chambre positive.
            f.txtProdNom.Text = "Pommes" : f.TxtTempProduitEntree.Text = "12" : f.TxtCpav.Text = "3,6" : f.Txtmprod.Text = "200"
            Clic(f.BtnProdPlus)
            Assert.Equal("3", f.LblProdNum.Text)
            f.LBoxProduit.SelectedIndex = 1
            ' Unit index 2 with density 0.95 turns 300 L into 300 × 0.95 = 285 kg in mpcal.
            f.CbProdUnite.SelectedIndex = 2
            f.TxtProdDensite.Text = "0,95"
            f.Txtmprod.Text = "300"
            Clic(f.BtnProdMoins)
            Assert.Equal({"2", "Pommes", "200,0", "12,0"}, {f.LblProdNum.Text, f.txtProdNom.Text, f.Txtmprod.Text, f.TxtTempProduitEntree.Text})
            Clic(f.BtnProdMoins)
            Assert.Equal({"1", "Générique_Viandes", "500,0", "20,0"}, {f.LblProdNum.Text, f.txtProdNom.Text, f.Txtmprod.Text, f.TxtTempProduitEntree.Text})
            Assert.True(f.BtnProdPlus.Visible)
            ' Minus is hidden on page 1.
            Assert.False(f.BtnProdMoins.Visible)
            Clic(f.BtnProdPlus)
            Clic(f.BtnProdPlus)
            Assert.Equal({"3", "Générique_Liquides", "300,0", "0,950", "(Kg/L)"}, {f.LblProdNum.Text, f.txtProdNom.Text, f.Txtmprod.Text, f.TxtProdDensite.Text, f.LblDensite.Text})
            Clic(f.BtnProdMoins)
            ' Saving products does not touch Murs.
            Assert.Empty(Murs)
            Assert.Equal({"Générique_Viandes", "Pommes", "Générique_Liquides"}, Matiere.Select(Function(p) p.Nom))
            Assert.Equal({500.0, 200.0, 285.0}, Matiere.Select(Function(p) p.mpcal))
            Assert.Equal({3.225, 3.6}, Matiere.Take(2).Select(Function(p) p.Cpav))
            ' Un total vide est signalé et la page reste; en kg, la densité cachée et vide
            ' n'empêche pas d'enregistrer.
            f.TxtProdTotal.Text = ""
            Clic(f.BtnProdPlus)
            Assert.Equal("2", f.LblProdNum.Text)
            f.TxtProdTotal.Text = "4"
            Clic(f.BtnProdPlus) : Clic(f.BtnProdPlus)
            ' Unit index 0 is kg, so the empty hidden density is not checked and mpcal is the
            ' typed 50.
            f.CbProdUnite.SelectedIndex = 0
            f.txtProdNom.Text = "Poires" : f.TxtTempProduitEntree.Text = "10" : f.TxtCpav.Text = "3,6" : f.Txtmprod.Text = "50" : f.TxtProdDensite.Text = ""
            f.TxtProdTotal.Text = ""
            Clic(f.BtnProdMoins)
            ' The page 4 product is saved as Matiere(3), even though the total field is empty.
            Assert.Equal({"3", "Générique_Liquides"}, {f.LblProdNum.Text, f.txtProdNom.Text})
            Assert.Equal(50.0, Matiere(3).mpcal)
        End Using
    End Sub

End Class
