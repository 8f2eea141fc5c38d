''' <summary>
''' Collects the thickness and conductivity of each layer of a wall, ceiling or floor and shows two
''' U values computed from them. Layers are entered one at a time. The plus and minus buttons first
''' store the layer on screen through Lecture into the shared ep and λ arrays, then move the index
''' in LblnbCouche and refill the fields. Each plus click reads the total from txtTotal into
''' nbCouche. The calculate button passes that count and both arrays to Coef_U with the case in
''' frmChFroide.Type_Calcul, and results stay hidden until a calculation succeeds.
''' </summary>
Public Class frmResistanceThermique
    ''' <summary>
    ''' Layer count given to Coef_U; it starts at 1 and changes only when the plus button reads a
    ''' valid total.
    ''' </summary>
    Private nbCouche As Integer = 1
    ''' <summary>
    ''' Per-layer thickness in metres and conductivity, indexed from 1 and shared by every handler.
    ''' </summary>
    Private ep(), λ() As Double

    Private Sub frmResistanceThermique_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        initialisation()
    End Sub
    Private Sub initialisation()

        ' Layer 1 is shown first, so stepping back is hidden, and every result label waits for a
        ' calculation.
        BtnMoins.Visible = False

        LblU1.Visible = False
        LblU2.Visible = False
        lblUventil.Visible = False
        lblUventilNon.Visible = False
        Lblunite1.Visible = False
        Lblunite2.Visible = False
        lblParoi.Visible = False
        lblVentile.Visible = False
        lblNonVentile.Visible = False
    End Sub
    Private Sub BtnUlat_Click(sender As Object, e As EventArgs) Handles BtnUlat.Click
        Dim Verif As Boolean = True
        Dim Uventil As Double
        Dim UnonVentil As Double
        ' The layer on screen is stored first, so the calculation includes edits not yet confirmed
        ' by plus or minus.
        Lecture(CInt(LblnbCouche.Text), Verif)
        If Verif = False Then Exit Sub
        Coef_U(frmChFroide.Type_Calcul, nbCouche, ep, λ, Uventil, UnonVentil, Verif)
        ' The two values are displayed only when Coef_U leaves Verif true.
        If Verif = False Then Exit Sub
        Affichage_resultat(Uventil, UnonVentil)

    End Sub
    Private Sub Affichage_resultat(Uv As Double, Unonv As Double)
        lblParoi.Visible = True
        lblVentile.Visible = True
        lblNonVentile.Visible = True
        LblU1.Visible = True
        LblU2.Visible = True
        Lblunite1.Visible = True
        Lblunite2.Visible = True
        lblUventil.Visible = True
        lblUventilNon.Visible = True
        ' Three decimals, so 0.31234 shows as 0.312.
        lblUventil.Text = Uv.ToString("#0.000")
        lblUventilNon.Text = Unonv.ToString("#0.000")
        ' Type_Calcul values 1, 2 and 3 pick the wall, ceiling and floor captions; any other value
        ' leaves the captions with their current text.
        Select Case frmChFroide.Type_Calcul
            Case 1
                lblParoi.Text = "Paroi verticale - Flux horizontal"
                lblVentile.Text = "Face externe ventilée type passage ouvert/ local ouvert"
                lblNonVentile.Text = "Face externe non ventilée type local fermé"

            Case 2
                lblParoi.Text = "Plafond - Flux vers le bas"
                lblVentile.Text = "Face externe ventilée type passage ouvert/ local ouvert/ comble ventilé"
                lblNonVentile.Text = "Face externe non ventilée type comble non ou peu ventilé/ local fermé"

            Case 3
                lblParoi.Text = "Sol - Flux vers le haut"
                Dim presence As Boolean = Sol.Dallage
                ' On a floor with Sol.Dallage set, the ventilated result and its labels are hidden
                ' again, leaving only the non-ventilated value.
                If presence = False Then

                    LblU1.Visible = True
                    lblUventil.Visible = True
                    Lblunite1.Visible = True
                    lblVentile.Visible = True
                Else
                    LblU1.Visible = False
                    lblUventil.Visible = False
                    Lblunite1.Visible = False
                    lblVentile.Visible = False
                End If
                lblVentile.Text = "Face externe ventilée type passage ouvert/ local ouvert"
                lblNonVentile.Text = "Face externe non ventilée type vide sanitaire non ou peu ventilé/ dallage"

        End Select
    End Sub
    Private Sub Lecture(ByRef i As Integer, ByRef Verif As Boolean)

        ' Arrays hold nbCouche + 1 entries so layer n sits at index n and index 0 stays unused,
        ' and always the layer on screen, even when the total was lowered below it. Preserve
        ' keeps layers already entered when the count grows.
        ReDim Preserve ep(Math.Max(nbCouche, i)), λ(Math.Max(nbCouche, i))
        If gestionderreur(Txtep, EP1) = True Then
            ' Entered in millimetres and stored in metres, so 120 mm becomes 0.12.
            ep(i) = CDbl(Txtep.Text) / 1000
        Else
            Verif = False
        End If
        ' The λ field is still checked when the thickness fails, so both inputs are validated in
        ' one pass and either failure clears Verif.
        If gestionderreur(TxtLambda, EP1) = True Then
            λ(i) = CDbl(TxtLambda.Text)
        Else
            Verif = False

        End If

    End Sub
    Private Sub Affichage_donnees(ByVal i As Integer)
        ' Converts back to millimetres rounded to whole units, so 0.1204 m shows as 120.
        Txtep.Text = (ep(i) * 1000).ToString("#0")
        TxtLambda.Text = λ(i).ToString("#0.000")

    End Sub

    Private Sub BtnPlus_Click(sender As Object, e As EventArgs) Handles BtnPlus.Click
        Dim i As Integer
        Dim Verif As Boolean = True

        i = CInt(LblnbCouche.Text)
        Lecture(i, Verif)
        If Verif = False Then Exit Sub

        i = CInt(LblnbCouche.Text) + 1

        ' With a total of 3, from layer 2 i is 3, so the index advances and plus hides. From layer
        ' 3, i is 4, so only plus is hidden and the index stays.
        If gestionderreur(txtTotal, EP1) Then nbCouche = CInt(txtTotal.Text) Else Exit Sub

        If i > nbCouche Then
            BtnPlus.Visible = False

        Else
            BtnMoins.Visible = True
            LblnbCouche.Text = i.ToString
            If CInt(LblnbCouche.Text) = nbCouche Then BtnPlus.Visible = False

            ' A λ stored at i means layer i was entered before, for example after stepping back, so
            ' its values are shown again. Otherwise the fields are cleared for a new layer.
            If ep.Length > i AndAlso λ.Length > i AndAlso λ(i) <> 0 Then
                Affichage_donnees(i)
            Else
                Txtep.Text = ""
                TxtLambda.Text = ""
            End If
        End If

    End Sub

    Private Sub BtnMoins_Click(sender As Object, e As EventArgs) Handles BtnMoins.Click
        Dim i As Integer
        Dim Verif As Boolean = True

        i = CInt(LblnbCouche.Text)
        Lecture(i, Verif)
        If Verif = False Then Exit Sub
        ' Minus is hidden on layer 1, so stepping back stops there. The earlier layer's stored
        ' values are shown again, and Lecture has sized the arrays to cover them.
        i = i - 1
        If i < 0 Then i = 1
        LblnbCouche.Text = i.ToString
        Affichage_donnees(i)

        If i = 1 Then BtnMoins.Visible = False
        ' Plus returns whenever the layer is below the total last read.
        If i < nbCouche Then BtnPlus.Visible = True

    End Sub
    Private Sub txtTotal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotal.KeyPress
        Gestion_Keypress(e, txtTotal, True, True)
    End Sub
    Private Sub Txtep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtep.KeyPress
        Gestion_Keypress(e, Txtep, True, True)
    End Sub

    Private Sub TxtLambda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtLambda.KeyPress
        ' Same helper as the other fields, but the last flag is false for λ only.
        Gestion_Keypress(e, TxtLambda, True, False)

    End Sub

    Private Sub BtnHlpLambda_Click(sender As Object, e As EventArgs) Handles BtnHlpLambda.Click
        Dim frm As New frmAide
        ' The help index is set before the help form is shown.
        Aff.FichierAide = 5
        frm.Show()
    End Sub
End Class
