''' <summary>
''' Produces the refrigeration load report for a cold room as RTF text and sizes the condensing unit
''' from it. Bilan_Frigorifique writes four numbered sections in order: heat through walls, ceiling
''' and floor over 24 h; internal gains and, below 0 °C, heater gains; cooling and freezing of each
''' stored product; then a balance that adds the sections up and writes the required power back into
''' Chbre_Froid.GCpu. Every section reads the shared objects Murs, Plafond, Sol, Chbre_Froid,
''' Matiere and Aff, which must be filled before the call. Coef_U turns a layer build-up and the
''' film coefficients held in Aff into two U-values for a wall, floor or roof.
''' </summary>
Module Calcul_Frigorifique

    ''' <summary>
    ''' Everything is written inside one RTF group opened here and closed at the end. Totals flow
    ''' downward: Dptotparoi feeds the door-opening and service percentages later on, so the wall
    ''' section must run before both.
    ''' </summary>
    Public Sub Bilan_Frigorifique(ByRef rtf As To_Rtf.RtfAnsiTextWriter, ByRef Verif As Boolean)
        rtf.WriteStartGroup() ' start document 

        rtf.FontSize = 12

        '------------------------------------------------------------------------------
        '----- Mise en forme du titre 1
        rtf.FontSize = 10
        rtf.Underline = True
        ' Section counter; each title adds 1, so the headings read 2 - 1 through 2 - 4.
        Dim num_titre As Integer = 1
        rtf.WriteString("2 - " & num_titre.ToString & " Déperditions par les parois pour 24h ")
        rtf.Underline = False

        rtf.FontSize = 9
        rtf.NewLine() ' starts a new paragraph 
        '------------------------------------------------------------------------------

        rtf.WriteString("Calcul déperditions parois verticales sur 24h ")
        rtf.NewLine() ' starts a new paragraph 

        Dim ib As Integer
        ' All loads are in kJ over 24 h. A positive value is heat entering the room; a surface
        ' whose outside is colder than the room gives a negative value that lowers the total.
        Dim Dpmur, Dpmurtot, Dpplafond, Dpsol, Dptotparoi As Double
        Dim Mur As ClsParoi
        Dpmurtot = 0.0
        ' Murs is read by zero-based index while ib counts from 1 for the printed wall number; an
        ' empty Murs skips the loop and leaves the wall total at 0.
        For ib = 1 To Murs.Count

            Mur = Murs(ib - 1)
            With Mur
                ' U times area times temperature difference gives watts; times 3600 times 24 gives
                ' joules for a day, and /1000 gives kJ. Example: Aire 10, Uth 0.3, θext 25, θint
                ' -20 gives 135 W, so 11,664 kJ.
                Dpmur = .Aire * .Uth * (.θext - Chbre_Froid.θint) * 3600.0 * 24 / 1000
                rtf.WriteString(" - Paroi " & ib.ToString & ": θext = " & .θext.ToString("#0.0") & "°C - Dp = " & (Dpmur).ToString("#,##0.0") & " KJ")
            End With
            rtf.NewLine() ' starts a new paragraph 
            Dpmurtot = Dpmurtot + Dpmur
        Next
        rtf.WriteString("Déperditions totales parois verticales sur 24h: " & (Dpmurtot).ToString("#,##0.0") & " KJ")
        rtf.NewLine() ' starts a new paragraph 

        rtf.WriteString("Calcul déperditions plafond sur 24h : ")
        With Plafond
            Dpplafond = .Aire * .Uth * (.θext - Chbre_Froid.θint) * 3600.0 * 24.0 / 1000
            rtf.WriteString("θext = " & .θext.ToString("#0.0") & "°C - Dp = " & (Dpplafond).ToString("#,##0.0") & " KJ")
        End With
        rtf.NewLine() ' starts a new paragraph 
        ' Walls plus ceiling here, floor added below; this running total is the base for the door
        ' and service percentages.
        Dptotparoi = Dpmurtot + Dpplafond

        rtf.WriteString("Calcul déperditions sol sur 24h : ")
        With Sol
            Dpsol = .Aire * .Uth * (.θext - Chbre_Froid.θint) * 3600.0 * 24.0 / 1000
            rtf.WriteString("θext = " & .θext.ToString("#0.0") & "°C - Dp = " & (Dpsol).ToString("#,##0.0") & " KJ")
        End With
        rtf.NewLine() ' starts a new paragraph 
        Dptotparoi = Dptotparoi + Dpsol

        rtf.WriteString("Total des déperditions par les parois sur 24h: " & (Dptotparoi).ToString("#,##0.0") & " KJ")
        rtf.NewLine() ' starts a new paragraph 

        rtf.NewLine() ' starts a new paragraph 

        '------------------------------------------------------------------------------
        '----- Mise en forme du titre 2
        rtf.FontSize = 10
        rtf.Underline = True
        num_titre = num_titre + 1
        rtf.WriteString("2 - " & num_titre.ToString & " Apports thermiques sur 24h")
        rtf.Underline = False

        rtf.FontSize = 9
        rtf.NewLine() ' starts a new paragraph 
        '------------------------------------------------------------------------------

        Dim Dpventilateur, Dppersonnel, Dpeclairage, Dpmachine, Dpouverturepte, Dpdegivrageautre, Dpdegivragepte, Dpdegivragegouttiere As Double
        With Chbre_Froid
            Dpventilateur = 0.0
            Dppersonnel = 0.0
            Dpeclairage = 0.0
            Dpmachine = 0.0
            Dpouverturepte = 0.0
            Dpdegivrageautre = 0.0
            Dpdegivragepte = 0.0
            Dpdegivragegouttiere = 0.0
            ' Only mode 1 computes itemised gains. Modes 0 and 2 leave them at 0 and rely on the
            ' service percentage in the Bilan section. Any other value prints nothing here and is
            ' handled like mode 0 later.
            Select Case .ModeCalculApport
                Case 1
                    ' A ratio above 0.1 is taken as power per floor area and multiplied by
                    ' Sol.Aire; 0.1 or less falls back to fan count times unit power. Either way
                    ' the fans are counted over the compressor's GCheure hours.
                    Select Case .VentRatio
                        Case Is > 0.1
                            Dpventilateur = Sol.Aire * .VentRatio * .GCheure * 3600.0 / 1000
                        Case Else
                            Dpventilateur = .Ventnb * .VentPu * .GCheure * 3600.0 / 1000
                    End Select
                    rtf.WriteString("- Ventilateurs: " & (Dpventilateur).ToString("#,##0.0") & " KJ")
                    rtf.NewLine() ' starts a new paragraph 
                    ' Count times unit power times hours of presence, times 3600/1000 for kJ.
                    Dppersonnel = .PersoNb * .PersoPu * .PersoTU * 3600.0 / 1000
                    rtf.WriteString("- Personnel: " & (Dppersonnel).ToString("#,##0.0") & " KJ")
                    rtf.NewLine() ' starts a new paragraph 
                    ' Same rule as the fans: a ratio above 0.1 means power per floor area,
                    ' otherwise lamp count times unit power, both over EclTemps hours.
                    Select Case .EclRatio
                        Case Is > 0.1
                            Dpeclairage = .EclRatio * Sol.Aire * .EclTemps * 3600.0 / 1000
                        Case Else
                            Dpeclairage = .Eclnb * .EclPu * .EclTemps * 3600.0 / 1000
                    End Select
                    rtf.WriteString("- Eclairage: " & (Dpeclairage).ToString("#,##0.0") & " KJ")
                    rtf.NewLine() ' starts a new paragraph 
                    Dpmachine = .MachinePt * .MachineFonctionnement * 3600.0 / 1000
                    rtf.WriteString("- Machines: " & (Dpmachine).ToString("#,##0.0") & " KJ")
                    rtf.NewLine() ' starts a new paragraph 
                    rtf.WriteString("- Ouvertures de porte: mode de calcul basé sur la fréquence d'ouverture: ")
                    ' Door losses are a fraction of the wall, ceiling and floor losses, chosen by
                    ' Ouv_Porte 1, 2 or 3; any other value leaves them at 0 and writes only the
                    ' heading. Example: Freq_normal 0.25 on 40,000 kJ gives 10,000 kJ, printed as
                    ' 25%.
                    Select Case .Ouv_Porte
                        Case 1
                            Dpouverturepte = Aff.Freq_Faible * Dptotparoi
                            ' The "#" format rounds the percentage to a whole number and prints
                            ' nothing at all for 0.
                            rtf.WriteString("faible (= " & (Aff.Freq_Faible * 100).ToString("#") & "%) soit " & (Dpouverturepte).ToString("#,##0.0") & " KJ sur 24h.")
                            rtf.NewLine() ' starts a new paragraph 
                        Case 2
                            Dpouverturepte = Aff.Freq_normal * Dptotparoi
                            rtf.WriteString("normale (= " & (Aff.Freq_normal * 100).ToString("#") & "%) soit " & (Dpouverturepte).ToString("#,##0.0") & " KJ sur 24h.")
                            rtf.NewLine() ' starts a new paragraph 
                        Case 3
                            Dpouverturepte = Aff.Freq_Fort * Dptotparoi
                            rtf.WriteString("forte (= " & (Aff.Freq_Fort * 100).ToString("#") & "%) soit " & (Dpouverturepte).ToString("#,##0.0") & " KJ sur 24h.")
                            rtf.NewLine() ' starts a new paragraph 
                    End Select
                Case 0, 2
                    rtf.WriteString("Sans objet - Voir notion de service au § Bilan ")
                    rtf.NewLine() ' starts a new paragraph 
            End Select
        End With
        rtf.NewLine() ' starts a new paragraph 

        Dim Dptotdegivrage As Double = 0.0
        ' Defrost and trace heating count only in a room below 0 °C. The four heaters enter the
        ' total in the Bilan section through Dptotdegivrage.
        If Chbre_Froid.θint < 0.0 Then
            Dpdegivrageautre = 0.0
            Dpdegivragepte = 0.0
            Dpdegivragegouttiere = 0.0
            ' Local to this block, unlike the other three heater values, so it reaches the balance
            ' only through Dptotdegivrage.
            Dim Dpdegivrageevaporateur As Double = 0.0
            With Chbre_Froid
                ' Each heater is power times hours times 3600/1000, giving kJ per day.
                Dpdegivrageautre = .RdegivragePt * .RdegivrageH * 3600.0 / 1000
                rtf.WriteString("- Résistances de dégivrage: " & (Dpdegivrageautre).ToString("#,##0.0") & " KJ")
                rtf.NewLine() ' starts a new paragraph 
                Dpdegivragepte = .CordonChauffantPortePt * .CordonChauffantPorteH * 3600.0 / 1000
                rtf.WriteString("- Cordon chauffant de porte: " & (Dpdegivragepte).ToString("#,##0.0") & " KJ")
                rtf.NewLine() ' starts a new paragraph 
                Dpdegivragegouttiere = .RubChaufClapetPt * .RubChaufClapetH * 3600.0 / 1000
                rtf.WriteString("- Rubans chauffant soupapes isopression: " & (Dpdegivragegouttiere).ToString("#,##0.0") & " KJ")
                rtf.NewLine() ' starts a new paragraph 
                Dpdegivrageevaporateur = .CordonChauffanttuyauPt * .CordonChauffanttuyauH * 3600.0 / 1000
                rtf.WriteString("- Cordons chauffant des tuyauteries d'évacuation: " & (Dpdegivrageevaporateur).ToString("#,##0.0") & " KJ")
                rtf.NewLine() ' starts a new paragraph 
            End With
            Dptotdegivrage = Dpdegivrageautre + Dpdegivragepte + Dpdegivragegouttiere + Dpdegivrageevaporateur
        End If

        '------------------------------------------------------------------------------
        '----- Mise en forme du titre 3
        rtf.FontSize = 10
        rtf.Underline = True
        num_titre = num_titre + 1
        rtf.WriteString("2 - " & num_titre.ToString & " Apports thermiques par les produits stockés sur 24h")
        rtf.Underline = False

        rtf.FontSize = 9
        rtf.NewLine() ' starts a new paragraph 
        '------------------------------------------------------------------------------

        Dim Dpavantcong, Dpapreescong, Dptotrefroidis As Double
        Dim ip As Integer

        Dpavantcong = 0.0
        Dim Dpendantcong, Dpapreescongtot, Dpendantcongtot As Double
        ' Totals across all products, kept apart so the balance adds before-freezing, freezing and
        ' after-freezing loads separately.
        Dpapreescongtot = 0.0
        Dpendantcongtot = 0.0
        Dptotrefroidis = 0.0

        '---------------------------------
        'Cas des produits congelables
        '---------------------------------

        Dim Produit As ClsProduit

        For ip = 1 To Matiere.Count
            ' Per-product values are reset on each pass so a branch that skips a term cannot carry
            ' over the previous product's number.
            Dpavantcong = 0.0
            Dpapreescong = 0.0
            Dpendantcong = 0.0
            Produit = Matiere(ip - 1)
            rtf.WriteString("Produit n°" & ip.ToString & " - " & Produit.Nom & " :")
            rtf.NewLine() ' starts a new paragraph 
            ' Below 0 °C the load splits into cooling down to the freezing point, latent heat of
            ' freezing, and cooling from the freezing point to room temperature.
            If Chbre_Froid.θint < 0.0 Then 'congélation dans le local
                'temp produit > 0 et T congel > temp local
                If Produit.θp > 0.0 And Produit.θpc > Chbre_Froid.θint Then
                    ' Example: mpcal 100, Cpav 3.5, θp 5, θpc -2, θint -20 gives 2,450 kJ here,
                    ' 25,000 kJ latent with lc 250, and 3,240 kJ after freezing with Cpap 1.8, for
                    ' 30,690 kJ in all.
                    Dpavantcong = Produit.mpcal * Produit.Cpav * (Produit.θp - Produit.θpc)
                    rtf.WriteString("- avant congélation: " & (Dpavantcong).ToString("#,##0.0") & " KJ")
                    rtf.NewLine() ' starts a new paragraph 
                    Dpendantcong = Produit.mpcal * Produit.lc
                    rtf.WriteString("- congélation: " & (Dpendantcong).ToString("#,##0.0") & " KJ")
                    rtf.NewLine() ' starts a new paragraph 
                    Dptotrefroidis = Dptotrefroidis + Dpavantcong
                    Dpendantcongtot = Dpendantcongtot + Dpendantcong
                ElseIf Produit.θp > 0.0 And Produit.θpc < Chbre_Froid.θint Then
                    Dpavantcong = Produit.mpcal * Produit.Cpav * (Produit.θp - Chbre_Froid.θint)
                    rtf.WriteString("- avant congélation: " & (Dpavantcong).ToString("#,##0.0") & " KJ")
                    rtf.NewLine() ' starts a new paragraph 
                    rtf.WriteString("- congélation: Sans Objet")
                    rtf.NewLine() ' starts a new paragraph 
                    Dptotrefroidis = Dptotrefroidis + Dpavantcong
                Else
                    rtf.WriteString("- avant congélation: Sans Objet")
                    rtf.NewLine() ' starts a new paragraph 
                    rtf.WriteString("- congélation: Sans Objet")
                    rtf.NewLine() ' starts a new paragraph 
                End If
                ' Tested apart from the branch above and based on θpc rather than θp, so a product
                ' already at or below 0 °C still gets this term whenever θpc is above θint.
                If Produit.θpc > Chbre_Froid.θint Then
                    Dpapreescong = Produit.mpcal * Produit.Cpap * (Produit.θpc - Chbre_Froid.θint)
                    rtf.WriteString("- après congélation: " & (Dpapreescong).ToString("#,##0.0") & " KJ")
                    rtf.NewLine() ' starts a new paragraph 
                Else
                    Dpapreescong = 0.0
                    rtf.WriteString("- après congélation: Sans Objet")
                    rtf.NewLine() ' starts a new paragraph 
                End If
                rtf.WriteString("Total refroidissement: " & (Dpavantcong + Dpendantcong + Dpapreescong).ToString("#,##0.0") & "KJ")
                rtf.NewLine() ' starts a new paragraph 
                Dpapreescongtot = Dpapreescongtot + Dpapreescong
            Else  'pas de congélation ds le local froid
                ' Computed first, then zeroed if the product is colder than the room, so cold
                ' goods never reduce the load.
                Dpavantcong = Produit.mpcal * Produit.Cpav * (Produit.θp - Chbre_Froid.θint)
                If Produit.θp < Chbre_Froid.θint Then Dpavantcong = 0.0 'On n'a pas de refroidissement
                rtf.WriteString("Refroidissement des denrées sur 24h: " & (Dpavantcong).ToString("#,##0.0") & " KJ")
                rtf.NewLine() ' starts a new paragraph 
                Dptotrefroidis = Dptotrefroidis + Dpavantcong
            End If
        Next

        ' The all-products line is written only for two or more products; with one product the
        ' per-product line already gives the total.
        If Matiere.Count > 1 Then
            If Chbre_Froid.θint < 0.0 Then
                rtf.WriteString("Pour l'ensemble des produits, refroidissement Total: " & (Dptotrefroidis + Dpendantcongtot + Dpapreescongtot).ToString("#,##0.0") & " KJ")
                rtf.NewLine() ' starts a new paragraph 
            Else
                rtf.WriteString("Refroidissement de l'ensemble des denrées sur 24h: " & (Dptotrefroidis).ToString("#,##0.0") & " KJ")
                rtf.NewLine() ' starts a new paragraph 
            End If
        End If

        rtf.NewLine() ' starts a new paragraph 

        '------------------------------------------------------------------------------
        '----- Mise en forme du titre 4
        rtf.FontSize = 10
        rtf.Underline = True
        num_titre = num_titre + 1
        rtf.WriteString("2 - " & num_titre.ToString & " Bilan")
        rtf.Underline = False

        rtf.FontSize = 9
        rtf.NewLine() ' starts a new paragraph 
        '------------------------------------------------------------------------------

        Dim DptotCalcul, DpService As Double
        With Chbre_Froid

            ' Mode 1 uses the itemised gains from section 2; mode 2 and any other value replace
            ' them with a service percentage of Dptotparoi. Heater gains and product loads are
            ' added in every mode.
            Select Case .ModeCalculApport
                Case 1 ' ==> Saisie
                    DptotCalcul = Dptotparoi + Dptotdegivrage + (Dpventilateur + Dppersonnel + Dpeclairage + Dpmachine + Dpouverturepte) + (Dptotrefroidis + Dpapreescongtot + Dpendantcongtot)
                Case 2 ' ==> Service
                    'Calcul des apports thermiques par les produits
                    DptotCalcul = Dptotparoi + Dptotdegivrage + (Dptotrefroidis + Dpapreescongtot + Dpendantcongtot)
                    rtf.WriteString("Mode de calcul basé sur la notion de service: ")
                    Select Case .Service
                        Case 1
                            ' Service percentages apply to Dptotparoi, not to the full total.
                            ' Example: Service_Faible 0.1 on 40,000 kJ adds 4,000 kJ.
                            DpService = Aff.Service_Faible * Dptotparoi
                            rtf.WriteString("Service faible (= " & (Aff.Service_Faible * 100).ToString("#") & "%) soit " & (DpService).ToString("#,##0.0") & " KJ sur 24h.")
                            rtf.NewLine() ' starts a new paragraph 
                        ' A Service value outside 0 to 3 leaves DpService at 0, so nothing is
                        ' added.
                        Case 0, 2 ' ==> Si 0 n'a pas été défini, on prend la valeur par défaut
                            DpService = Aff.Service_Courant * Dptotparoi
                            rtf.WriteString("Service courant (= " & (Aff.Service_Courant * 100).ToString("#") & "%) soit " & (DpService).ToString("#,##0.0") & " KJ sur 24h.")
                            rtf.NewLine() ' starts a new paragraph 
                        Case 3
                            DpService = Aff.Service_Fort * Dptotparoi
                            rtf.WriteString("Service fort (= " & (Aff.Service_Fort * 100).ToString("#") & "%) soit " & (DpService).ToString("#,##0.0") & " KJ sur 24h.")
                            rtf.NewLine() ' starts a new paragraph 
                    End Select
                    DptotCalcul = DptotCalcul + DpService

                Case Else 'Valeur par defaut si ModeCalculApport 0 c.à.d. n'a pas été défini, on prend la valeur par défaut
                    ' Same as mode 2 with Service_Courant forced, whatever Chbre_Froid.Service
                    ' holds.
                    DptotCalcul = Dptotparoi + Dptotdegivrage + (Dptotrefroidis + Dpapreescongtot + Dpendantcongtot)

                    rtf.WriteString("Mode de calcul basé sur la notion de service: ")
                    DpService = Aff.Service_Courant * Dptotparoi
                    rtf.WriteString("Service courant (= " & (Aff.Service_Courant * 100).ToString("#") & "%) soit " & (DpService).ToString("#,##0.0") & " KJ sur 24h.")
                    rtf.NewLine() ' starts a new paragraph 
                    DptotCalcul = DptotCalcul + DpService
            End Select

            rtf.WriteString("Total des déperditions et apports thermiques sur 24h: " & (DptotCalcul).ToString("#,##0.0") & " KJ")
            rtf.NewLine() ' starts a new paragraph 
            rtf.WriteString("Temps de fonctionnement désiré du compresseur: " & (.GCheure).ToString("#,##0.0") & " h")
            rtf.NewLine() ' starts a new paragraph 
            ' kJ per day divided by running seconds gives kW, and the result is stored back into
            ' Chbre_Froid. Example: 86,400 kJ over 20 h is 86,400 / 72,000 = 1.2 kW. A GCheure of
            ' 0 yields an infinite or NaN Double rather than an exception.
            .GCpu = DptotCalcul / (.GCheure * 3600.0)
            rtf.WriteString("Puissance du groupe de condensation : " & (.GCpu).ToString("#,##0.000") & " KW")
            rtf.NewLine() ' starts a new paragraph 
            ' The evaporator range is printed as 1.05 and 1.1 times GCpu; only GCpu itself is
            ' stored.
            rtf.WriteString("Puissance de l'évaporateur (prévoir une surpuissance de 5 à 10% de plus) : " & (1.05 * .GCpu).ToString("#,##0.000") & " KW à " & (1.1 * .GCpu).ToString("#,##0.000") & " KW")
            rtf.NewLine() ' starts a new paragraph 
        End With

        rtf.WriteEndGroup() ' end document 
    End Sub

    ''' <summary>
    ''' Uv and Unonv come back through ByRef. For a Type_Calcul other than 1, 2 or 3, both keep
    ''' whatever the caller passed in. Each result is 1 over the sum of the inner film, outer film
    ''' and layer resistances; the two differ only in which outer coefficient is used.
    ''' </summary>
    Public Sub Coef_U(ByVal Type_Calcul As Integer, ByVal nbcouche As Integer, ByVal ep() As Double, ByVal λ() As Double, ByRef Uv As Double, ByRef Unonv As Double, ByRef Verif As Boolean)
        Dim i As Integer

        Dim Rtotp As Double
        With Aff
            Rtotp = 0.0
            ' Layers are read from index 1 to nbcouche, so element 0 of ep and λ is ignored and
            ' both arrays need at least nbcouche + 1 elements; nbcouche 0 leaves only the film
            ' resistances. Example: one layer 0.1 thick with λ 0.04 adds 2.5.
            For i = 1 To nbcouche
                Rtotp = Rtotp + ep(i) / λ(i)
            Next i

            Select Case Type_Calcul
                Case 1 'cas des murs 
                    ' Example with hi 8, he_P 25 and Rtotp 2.5: 0.125 + 0.04 + 2.5 = 2.665, so
                    ' Unonv is about 0.375.
                    Uv = 1.0 / (1.0 / .hi + 1.0 / .he_PV + Rtotp)
                    Unonv = 1.0 / (1.0 / .hi + 1.0 / .he_P + Rtotp)
                Case 2 'cas du sol
                    Uv = 1.0 / (1.0 / .hi_bas + 1.0 / .he_basV + Rtotp)
                    Unonv = 1.0 / (1.0 / .hi_bas + 1.0 / .he_bas + Rtotp)
                Case 3 'cas de la toiture
                    ' The roof result depends on the floor's Dallage flag: when True, Uv is forced
                    ' to 0 and Unonv drops the outer film term.
                    Select Case Sol.Dallage
                        Case False ' Dallage indépendant
                            Uv = 1.0 / (1.0 / .hi_haut + 1.0 / .he_hautV + Rtotp)
                            Unonv = 1.0 / (1.0 / .hi_haut + 1.0 / .he_haut + Rtotp)
                        Case True ' Dallage adjacent
                            Uv = 0.0
                            Unonv = 1.0 / (1.0 / .hi_haut + Rtotp)
                    End Select
            End Select
        End With
    End Sub

End Module
