''' <summary>
''' Checks the U values from Coef_U and from the frmResistanceThermique layer calculator for walls
''' (type 1), ceilings (2) and floors (3), with and without a slab. Both use the default exchange
''' coefficients set by Variables_generales.
''' </summary>
Public Class CoefficientUTests

    <Fact>
    Public Sub Coef_U_paroi_plafond_et_sol_avec_ou_sans_dallage()
        Variables_generales()
        ' Index 0 holds zeros that cannot be read, since 0/0 would give NaN. The single layer at
        ' index 1 has R = 0.1 / 0.025 = 4.
        Dim ep() As Double = {0, 0.1}
        Dim λ() As Double = {0, 0.025}
        Dim uv, unonv As Double
        Coef_U(1, 1, ep, λ, uv, unonv, True)
        ' Walls add 1/25 + 1/17 ≈ 0.0988 to R, giving 1/4.0988 ≈ 0.24397. The unventilated case
        ' adds 1/8 + 1/17 instead, giving 0.23902.
        Assert.Equal({0.24397, 0.23902}, {Math.Round(uv, 5), Math.Round(unonv, 5)})
        Coef_U(2, 1, ep, λ, uv, unonv, True)
        Assert.Equal({0.2445, 0.23715}, {Math.Round(uv, 5), Math.Round(unonv, 5)})
        ' Type 3 reads Sol.Dallage, so Sol must exist before the call.
        Sol = New ClsParoiSol
        Coef_U(3, 1, ep, λ, uv, unonv, True)
        Assert.Equal({0.2445, 0.24149}, {Math.Round(uv, 5), Math.Round(unonv, 5)})
        Sol.Dallage = True
        Coef_U(3, 1, ep, λ, uv, unonv, True)
        ' On a slab the ventilated U is 0 and only 1/20 is added: 1/4.05 ≈ 0.24691.
        Assert.Equal({0.0, 0.24691}, {Math.Round(uv, 5), Math.Round(unonv, 5)})
    End Sub

    <Fact>
    Public Sub Calculateur_de_U_pour_un_sol_sur_dallage()
        Variables_generales()
        Sol = New ClsParoiSol With {.Dallage = True}
        Chambre_Froide.My.Forms.frmChFroide.Type_Calcul = 3
        Using f As New frmResistanceThermique
            f.Show()
            ' Sans total, la couche reste à l'écran et le total est signalé.
            f.Txtep.Text = "100" : f.TxtLambda.Text = "0,025"
            Clic(f.BtnPlus)
            Assert.Equal({"1", "100"}, {f.LblnbCouche.Text, f.Txtep.Text})
            Assert.Equal("le champ n'a pas été renseigné!!", f.EP1.GetError(f.txtTotal))
            f.txtTotal.Text = "2"
            Clic(f.BtnPlus)
            Assert.Equal({"2", "", ""}, {f.LblnbCouche.Text, f.Txtep.Text, f.TxtLambda.Text})
            Assert.False(f.BtnPlus.Visible)
            f.Txtep.Text = "200" : f.TxtLambda.Text = "1,75"
            Clic(f.BtnUlat)
            Assert.Equal("Sol - Flux vers le haut", f.lblParoi.Text)
            ' The second layer adds 0.2 / 1.75 ≈ 0.114, so U = 1/(4.114 + 0.05) ≈ 0.240.
            Assert.Equal("0,240", f.lblUventilNon.Text)
            Assert.False(f.lblUventil.Visible)
            Clic(f.BtnMoins)
            Assert.Equal({"1", "100", "0,025"}, {f.LblnbCouche.Text, f.Txtep.Text, f.TxtLambda.Text})
            Chambre_Froide.My.Forms.frmChFroide.Type_Calcul = 1
            Clic(f.BtnUlat)
            Assert.Equal("Paroi verticale - Flux horizontal", f.lblParoi.Text)
            Assert.True(f.lblUventil.Visible)
            ' Going back kept layer 2 in the sum: 1/(4.114 + 0.0988) ≈ 0.237.
            Assert.Equal({"0,237", "0,233"}, {f.lblUventil.Text, f.lblUventilNon.Text})
            ' Une troisième couche s'ouvre vide; un total ramené sous la couche affichée ne compte
            ' que les couches du total.
            f.txtTotal.Text = "3"
            Clic(f.BtnPlus) : Clic(f.BtnPlus)
            Assert.Equal({"3", "", ""}, {f.LblnbCouche.Text, f.Txtep.Text, f.TxtLambda.Text})
            f.Txtep.Text = "50" : f.TxtLambda.Text = "0,04"
            Clic(f.BtnMoins)
            Assert.True(f.BtnPlus.Visible)
            f.txtTotal.Text = "1"
            Clic(f.BtnPlus)
            Clic(f.BtnUlat)
            ' Only layer 1 is summed, matching the 0.244 from Coef_U, even though layers 2 and 3
            ' were entered.
            Assert.Equal({"2", "0,244", "0,239"}, {f.LblnbCouche.Text, f.lblUventil.Text, f.lblUventilNon.Text})
        End Using
    End Sub

End Class
