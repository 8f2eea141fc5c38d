''' <summary>
''' Runs start-up and configuration in an empty current folder from DossierCourant. The main window
''' creates Data and Resultat, unpacks Aide.zip and writes cfg_CalculFrigo.ini, which a later start
''' or Lecture_Fichier_Cfg_ini reads back into Aff. Other tests check the help pages, the PDF notice
''' and the About box against files copied next to the test assembly.
''' </summary>
Public Class DemarrageTests

    ''' <summary>
    ''' Aide.zip and the notice come from the test output folder, not from the current folder that
    ''' each test replaces.
    ''' </summary>
    Private Shared ReadOnly Sortie As String = AppDomain.CurrentDomain.BaseDirectory

    <Fact>
    Public Sub Demarrage_cree_les_dossiers_decompresse_l_aide_ecrit_puis_relit_la_configuration()
        Dim dossier As String = DossierCourant()
        ' The help archive must be in the current folder before the window opens, because it is
        ' unpacked there.
        File.Copy(Path.Combine(Sortie, "Aide.zip"), Path.Combine(dossier, "Aide.zip"))
        Using f As New frmChFroide
            f.Show()
            Assert.Equal(5, f.TC1.TabPages.Count)
            Assert.Equal({"Générique_Viandes", "Générique_Liquides", "Générique_Laitage", "Générique_Denrées", "Autre"}, f.LBoxProduit.Items.Cast(Of String)())
        End Using
        Assert.True(Directory.Exists(Path.Combine(dossier, "Data")))
        Assert.True(Directory.Exists(Path.Combine(dossier, "Resultat")))
        Assert.True(File.Exists(Path.Combine(dossier, "Aide", "Ong2_sol.mht")))

        Dim ini As String = Path.Combine(dossier, "cfg_CalculFrigo.ini")
        Dim lignes() As String = File.ReadAllLines(ini)
        ' Entries 2 and 3 of the file hold the writer and the default room name. From entry 8 on
        ' come the service rates, door frequencies, outside coefficients and inside coefficients.
        Assert.Equal({"Bureau_Etudes", "Chambre_Froide_1"}, lignes.Skip(2).Take(2))
        Assert.Equal({"0,1 0,15 0,25", "0,1 0,15 0,2", "25 11 25 8 25 6", "20 17 20"}, lignes.Skip(8))
        lignes(2) = "Frigoriste"
        lignes(8) = "0,05 0,2 0,3"
        lignes(11) = "21 18 19"
        File.WriteAllLines(ini, lignes)
        Using f As New frmChFroide
            f.Show()
        End Using
        ' The writer comes back in lower case.
        Assert.Equal("frigoriste", Aff.Redacteur)
        Assert.Equal({0.05, 0.2, 0.3}, {Aff.Service_Faible, Aff.Service_Courant, Aff.Service_Fort})
        ' The untouched frequency and outside-coefficient entries come back unchanged, in the
        ' field order shown.
        Assert.Equal({0.1, 0.15, 0.2}, {Aff.Freq_Faible, Aff.Freq_normal, Aff.Freq_Fort})
        Assert.Equal({25.0, 11, 25, 8, 25, 6}, {Aff.he_hautV, Aff.he_haut, Aff.he_PV, Aff.he_P, Aff.he_basV, Aff.he_bas})
        Assert.Equal({21.0, 18, 19}, {Aff.hi_haut, Aff.hi, Aff.hi_bas})
    End Sub

    <Fact>
    Public Sub Configuration_sauvegardee_sert_au_calcul_suivant()
        Dim dossier As String = DossierCourant()
        Variables_generales()
        Using f As New frmConfig
            ' The form is filled from the file it has just written, with rates in percent, so 0.10
            ' shows as "10,0".
            f.Ecriture_fichier_Cfg_ini(Path.Combine(dossier, "cfg_CalculFrigo.ini"))
            f.Show()
            Assert.Equal("bureau_etudes", f.TxtRedacteur.Text)
            Assert.Equal("10,0", f.TxtServiceFaible.Text)
            Assert.True(f.RbtnEditeurInterne.Checked)
            f.TxtRedacteur.Text = "Durand"
            f.TxtServiceFaible.Text = "12"
            f.txthiP.Text = "9"
            f.RbtnWord.Checked = True
            ' Les dossiers par défaut, choisis puis quittés sans parcourir, restent ceux par défaut.
            f.RbtnDatadefaut.Checked = True : f.RbtndataPerso.Checked = True
            f.RbtnResultPerso.Checked = True : f.RbtnResultDefaut.Checked = True : f.RbtnResultPerso.Checked = True
            Clic(f.BtnSauvegarde)
        End Using

        ChambrePositive()
        ' ChambrePositive calls Variables_generales, so it must run before the file is read, or
        ' the defaults would overwrite the saved values.
        Lecture_Fichier_Cfg_ini(Path.Combine(dossier, "cfg_CalculFrigo.ini"), True)
        Assert.Equal("durand", Aff.Redacteur)
        ' The 12 typed in percent is stored as 0.12.
        Assert.Equal(0.12, Aff.Service_Faible)
        Assert.Equal(9.0, Aff.hi)
        Assert.Equal({Directory.GetCurrentDirectory() & "\Resultat", Directory.GetCurrentDirectory() & "\Data"}, {Aff.msgResult, Aff.msgData})
        Assert.Equal({1, 1}, {Aff.i_result, Aff.i_data})
        Assert.Equal(ClsAffaire.EnumEditeur.Word_Microsoft, CType(Aff.Editeur, ClsAffaire.EnumEditeur))
        Chbre_Froid.ModeCalculApport = 2
        Chbre_Froid.Service = 1
        ' The saved rate reaches the note through mode 2 with Service 1.
        Assert.Contains("Service faible (= 12%)", Texte(Note()))
    End Sub

    <Fact>
    Public Sub Aide_livre_chaque_page_et_s_ouvre_sur_celle_de_son_code()
        Dim pages() As String = {"NoAide", "Ong1_tempsFonctionnementGC", "Ong1_Service", "Ong1_temperatureChbreFroide", "Ong1_Humidite",
            "Conductivite_thermique", "Ong2_general", "Ong2_sol", "Ong5_general", "Ong3_ventilateur", "Ong3_Personnel", "Ong3_Eclairage",
            "Ong3_Machines", "Ong3_Ouverture_Porte", "Ong4_Resistance_degivrage", "Ong4_CordonChauffant_Porte",
            "Ong4_RubanChauffant_Clapet", "Ong4_CordonChauffant_Tuyauterie"}
        Dim dossier As String = DossierCourant()
        IO.Compression.ZipFile.ExtractToDirectory(Path.Combine(Sortie, "Aide.zip"), Path.Combine(dossier, "Aide"))
        ' Aff.FichierAide is the index into pages, from 0 (NoAide) to 17.
        For code As Integer = 0 To 17
            Dim page As String = Path.Combine(dossier, "Aide", pages(code) & ".mht")
            Assert.True(File.Exists(page), page)
            Assert.Contains("<h2>", File.ReadAllText(page))
            Aff.FichierAide = code
            Using f As New frmAide
                f.Show()
                Assert.True(f.Visible)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Notice_livree_a_cote_du_programme()
        Dim notice As String = Path.Combine(Sortie, "CalculFrigo_Notice.pdf")
        ' Only the "%PDF" header is checked.
        Assert.StartsWith("%PDF", File.ReadAllText(notice))
    End Sub

    <Fact>
    Public Sub A_propos_affiche_la_version()
        Using f As frmChFroide = Fenetre()
            Clic(f.BtnApropos)
            ' The label shows the four-part assembly version.
            Assert.Matches("^Version \d+\.\d+\.\d+\.\d+$", Chambre_Froide.My.Forms.frmSplash.LblVersion.Text)
            Chambre_Froide.My.Forms.frmSplash.Close()
        End Using
    End Sub

End Class
