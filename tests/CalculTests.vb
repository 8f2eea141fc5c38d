Public Class CalculTests

    <Fact>
    Public Sub Chambre_positive_apports_detailles()
        ' ChambrePositive resets everything first, so the With block only adds apports on top of a
        ' room at 2 °C with GCheure 16.
        ChambrePositive()
        With Chbre_Froid
            .Refence = "CF {1}"
            .Ventnb = 2 : .VentPu = 50
            .PersoNb = 1 : .PersoPu = 150 : .PersoTU = 2
            .Eclnb = 4 : .EclPu = 25 : .EclTemps = 3
            .MachinePt = 100 : .MachineFonctionnement = 5
            .Ouv_Porte = 2
        End With
        Dim rtf As String = Note()
        Assert.StartsWith("{\rtf1\ansi\ansicpg1252", rtf)
        ' RTF escapes braces, so "CF {1}" appears as "CF \{1\}" in the raw text before Texte is
        ' applied.
        Assert.Contains("CF \{1\}", rtf)
        Dim t As String = Texte(rtf)
        Assert.Contains("Bilan frigorifique d'une chambre froide", t)
        Assert.Contains("Rédacteur : Bureau_Etudes", t)
        Assert.Contains(" - mur (2): surface =15,00 m² - coef U = 0,350 W/m²°K - θ externe = 20,0 °C.", t)
        Assert.Contains("Quantité moyenne de Générique_Viandes introduit par jour dans la chambre froide :500,000 Kg/Jour", t)
        ' Wall 1 gives 20 m² × 0.3 × (25 − 2) = 138 W, and × 24 h × 3.6 that is 11 923.2 KJ. Wall
        ' 2 gives 15 × 0.35 × 18 × 86.4 = 8 164.8.
        Assert.Contains(" - Paroi 1: θext = 25,0°C - Dp = " & KJ(11923.2), t)
        Assert.Contains(" - Paroi 2: θext = 20,0°C - Dp = " & KJ(8164.8), t)
        Assert.Contains("Déperditions totales parois verticales sur 24h: " & KJ(20088), t)
        ' Ceiling gives 16 × 0.3 × 28 × 86.4 = 11 612.16 and floor gives 16 × 0.4 × 13 × 86.4 = 7
        ' 188.48, so the four surfaces total 38 888.64.
        Assert.Contains("Calcul déperditions plafond sur 24h : θext = 30,0°C - Dp = " & KJ(11612.16), t)
        Assert.Contains("Calcul déperditions sol sur 24h : θext = 15,0°C - Dp = " & KJ(7188.48), t)
        Assert.Contains("Total des déperditions par les parois sur 24h: " & KJ(38888.64), t)
        ' Fans run for GCheure: 2 × 50 W × 16 h × 3.6 = 5 760. Staff, lighting and machines use
        ' their own hours, e.g. 4 × 25 × 3 × 3.6 = 1 080.
        Assert.Contains("- Ventilateurs: " & KJ(5760), t)
        Assert.Contains("- Personnel: " & KJ(1080), t)
        Assert.Contains("- Eclairage: " & KJ(1080), t)
        Assert.Contains("- Machines: " & KJ(1800), t)
        ' Ouv_Porte 2 selects the 15 % rate, applied to the wall losses only: 0.15 × 38 888.64 = 5
        ' 833.296.
        Assert.Contains("normale (= 15%) soit " & KJ(5833.296), t)
        ' The product gives 500 kg × 3.225 × (20 − 2) = 29 025.
        Assert.Contains("Refroidissement des denrées sur 24h: " & KJ(29025), t)
        Assert.DoesNotContain("dégivrage", t)
        Assert.Contains("Total des déperditions et apports thermiques sur 24h: " & KJ(83466.936), t)
        ' 57 600 is 16 h × 3 600 s, so GCpu is the 24 h total spread over the running hours, in
        ' kW: 1.449.
        Assert.Equal(83466.936 / 57600, Chbre_Froid.GCpu, 9)
        Assert.Contains("Puissance du groupe de condensation : 1,449 KW", t)
        ' The evaporator range is GCpu raised by 5 % and by 10 %: 1.449 × 1.05 ≈ 1.522 and 1.449 ×
        ' 1.10 ≈ 1.594.
        Assert.Contains("Puissance de l'évaporateur (prévoir une surpuissance de 5 à 10% de plus) : 1,522 KW à 1,594 KW", t)
    End Sub

    <Fact>
    Public Sub Chambre_negative_produits_et_degivrage()
        ChambrePositive()
        With Chbre_Froid
            ' θint −18 makes a negative room. Each heater counts power × hours × 3.6, e.g. 1 000 W
            ' × 2 h × 3.6 = 7 200 for defrosting.
            .θint = -18 : .GCheure = 18
            .RdegivragePt = 1000 : .RdegivrageH = 2
            .CordonChauffantPortePt = 100 : .CordonChauffantPorteH = 24
            .RubChaufClapetPt = 50 : .RubChaufClapetH = 24
            .CordonChauffanttuyauPt = 20 : .CordonChauffanttuyauH = 10
        End With
        ' With a single wall the losses are 10 × 0.25 × (20 + 18) × 86.4 = 8 208. The final total
        ' shows that the empty ceiling and floor add nothing.
        Murs = New List(Of ClsParoi) From {Paroi(10, 0.25, 20)}
        Plafond = New ClsParoi
        Sol = New ClsParoiSol
        Matiere = New List(Of ClsProduit) From {
            New ClsProduit With {.Nom = "Viande", .θp = 5, .θpc = -1, .Cpav = 3.2, .Cpap = 1.7, .lc = 250, .mpcal = 100},
            New ClsProduit With {.Nom = "Glace", .θp = -20, .θpc = -1, .Cpav = 3.2, .Cpap = 2, .lc = 300, .mpcal = 10},
            New ClsProduit With {.Nom = "Saumure", .θp = 10, .θpc = -20, .Cpav = 2, .Cpap = 1, .lc = 100, .mpcal = 50}}
        Dim t As String = Texte(Note())
        Assert.Contains("- Résistances de dégivrage: " & KJ(7200), t)
        Assert.Contains("- Cordon chauffant de porte: " & KJ(8640), t)
        ' Viande crosses −1 °C, giving before = 100 × 3.2 × 6 = 1 920, freezing = 100 × 250 = 25
        ' 000 and after = 100 × 1.7 × 17 = 2 890.
        Assert.Contains("Produit n°1 - Viande :\par" & vbCrLf & "- avant congélation: " & KJ(1920), t)
        Assert.Contains("- congélation: " & KJ(25000), t)
        Assert.Contains("- après congélation: " & KJ(2890), t)
        ' Per-product totals are written with "#,##0.0" followed directly by "KJ", with no space,
        ' unlike KJ().
        Assert.Contains("Total refroidissement: " & (29810.0).ToString("#,##0.0") & "KJ", t)
        ' Glace enters already below its freezing point, so only the after-freezing term is given.
        Assert.Contains("Produit n°2 - Glace :\par" & vbCrLf & "- avant congélation: Sans Objet\par" & vbCrLf & "- congélation: Sans Objet\par" & vbCrLf & "- après congélation: " & KJ(340), t)
        ' Refroidi sans congeler: compté dans son total, celui des produits et le bilan.
        Assert.Contains("Produit n°3 - Saumure :\par" & vbCrLf & "- avant congélation: " & KJ(2800) & "\par" & vbCrLf & "- congélation: Sans Objet\par" & vbCrLf & "- après congélation: Sans Objet\par" & vbCrLf & "Total refroidissement: " & (2800.0).ToString("#,##0.0") & "KJ", t)
        ' The products add up as 29 810 + 340 + 2 800 = 32 950.
        Assert.Contains("Pour l'ensemble des produits, refroidissement Total: " & KJ(32950), t)
        ' Les déperditions, les quatre chauffages et les produits.
        Assert.Contains("Total des déperditions et apports thermiques sur 24h: " & KJ(8208 + 7200 + 8640 + 4320 + 720 + 32950), t)
        ' 62 038 KJ over 18 h × 3 600 s gives 0.957 kW.
        Assert.Contains("Puissance du groupe de condensation : 0,957 KW", t)
    End Sub

    <Fact>
    Public Sub Service_faible_courant_fort_en_part_des_deperditions()
        ChambrePositive()
        ' Mode 2 replaces the detailed apports with a share of the wall losses chosen by Service.
        Chbre_Froid.ModeCalculApport = 2
        Dim apport As New List(Of Double)
        For service As Integer = 1 To 3
            Chbre_Froid.Service = service
            Dim t As String = Texte(Note())
            Assert.Contains("Sans objet - Voir notion de service au § Bilan", t)
            ' Depending on the culture, the group separator may be a space, a no-break space or a
            ' narrow no-break space, so the capture accepts all three and the next line strips
            ' them before CDbl.
            Dim m As Match = Regex.Match(t, "Service \w+ \(= \d+%\) soit ([\d\s\u00A0\u202F,]+) KJ")
            apport.Add(CDbl(Regex.Replace(m.Groups(1).Value, "[\s\u00A0\u202F]", "")))
        Next
        ' Read from the note, these are 10 %, 15 % and 25 % of 38 888.64, rounded to one decimal.
        Assert.Equal({3888.9, 5833.3, 9722.2}, apport)
        Assert.Contains("Total des déperditions et apports thermiques sur 24h: " & KJ(38888.64 + 29025 + 9722.16), Texte(Note()))
        ' In mode 0 the note states the courant 15 % rate, even though Service is still 3 from the
        ' loop.
        Chbre_Froid.ModeCalculApport = 0
        Assert.Contains("Service courant (= 15%) soit " & KJ(5833.296), Texte(Note()))
    End Sub

    <Fact>
    Public Sub Eclairage_suit_son_temps_de_fonctionnement()
        ChambrePositive()
        With Chbre_Froid
            .PersoTU = 2
            .EclTemps = 3
            ' With EclRatio 5, lighting is 5 × 16 × 3 h × 3.6, where 16 matches the 16 m² ceiling
            ' and floor of ChambrePositive. With EclRatio 0 it falls back to Eclnb × EclPu.
            .EclRatio = 5
            Assert.Contains("- Eclairage: " & KJ(5 * 16 * 3 * 3.6), Texte(Note()))
            .EclRatio = 0 : .Eclnb = 4 : .EclPu = 25
            Assert.Contains("- Eclairage: " & KJ(4 * 25 * 3 * 3.6), Texte(Note()))
        End With
    End Sub

    <Fact>
    Public Sub Editer_ouvre_la_note_dans_l_editeur_interne()
        Using f As frmChFroide = Fenetre()
            ChambrePositive()
            ' BtnEdit loads the file named by Aff.FileNoteCalcul, so the note must be written
            ' there first.
            Aff.FileNoteCalcul = Path.Combine(Directory.GetCurrentDirectory(), "note.rtf")
            File.WriteAllText(Aff.FileNoteCalcul, Note())
            Aff.Editeur = ClsAffaire.EnumEditeur.Editeur_To_Rtf
            Clic(f.BtnEdit)
            ' Single also checks that exactly one internal editor was opened.
            Dim editeur As Editeur.frmEdit = Application.OpenForms.OfType(Of Editeur.frmEdit)().Single()
            Assert.Contains("Référence de la chambre froide calculée", editeur.RichTextBox1.Text)
            Assert.Contains("- Paroi 1: θext = 25,0°C - Dp = " & KJ(11923.2), editeur.RichTextBox1.Text)
            Assert.Contains("Puissance du groupe de condensation : ", editeur.RichTextBox1.Text)
            editeur.Close()
        End Using
    End Sub

End Class
