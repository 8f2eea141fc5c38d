''' <summary>
''' Saves a project with SerializeData and reloads it the way BtnFichier does. Lecture_chaine gives
''' the folder from the project file, DeSerializeData refills the globals, Affichage_Onglets puts
''' them on screen and Lecture_Onglets reads the screen back. Private methods are called through
''' Appel. The screen is first left in another room's state, so the reload must overwrite it.
''' </summary>
Public Class SauvegardeTests

    <Fact>
    Public Sub Sauvegarde_puis_Fichier_rend_chaque_onglet()
        Using f As frmChFroide = Fenetre()
            ' L'écran d'une autre chambre: positive, dernière page de 2 murs, produit 2 sur 3, fréquence faible.
            f.TC1.SelectedIndex = 1
            f.TxtTotalParois.Text = "2"
            f.TxtLatAire.Text = "5" : f.TxtLatU.Text = "0,5" : f.TxtLatTe.Text = "20"
            Clic(f.BtnPlus)
            f.TC1.SelectedIndex = 4
            f.TxtProdTotal.Text = "3"
            f.LBoxProduit.SelectedIndex = 0
            Clic(f.BtnProdPlus)
            f.LBoxProduit.SelectedIndex = 1
            f.LBoxFrequencePorte.SelectedIndex = 0

            ' The saved room is ChambrePositive turned negative, with three walls, two products
            ' and a slab floor.
            ChambrePositive()
            With Chbre_Froid
                .Refence = "Chambre 3" : .θint = -18 : .Ouv_Porte = 3 : .MursNb = 3
            End With
            Murs.Add(Paroi(12, 0.25, 18))
            Matiere.Add(New ClsProduit With {.Nom = "Glace", .θp = -20, .θpc = -1, .Cpav = 3.2, .Cpap = 2, .lc = 300, .mp = 10, .mpcal = 10})
            Sol.Dallage = True
            Aff.Service_Fort = 0.3
            Dim donnees As String = Path.Combine(Directory.GetCurrentDirectory(), "Data")
            Aff.msgData = donnees
            Aff.FileName = Path.Combine(donnees, "projet.txt")
            SerializeData()
            ' Saving gives six XML files and a seven-line index whose fifth line starts with
            ' Fichier_Sol_.
            Assert.Equal(6, Directory.GetFiles(donnees, "*.xml").Length)
            Dim index() As String = File.ReadAllLines(Aff.FileName)
            Assert.Equal(7, index.Length)
            Assert.StartsWith("Fichier_Sol_", index(4))

            ' Fichier, comme BtnFichier_Click: le dossier du projet choisi, lu puis affiché.
            Variables_generales()
            Chbre_Froid = New ClsCh_Froid
            Murs = New List(Of ClsParoi)
            Plafond = New ClsParoi
            Sol = New ClsParoiSol
            Matiere = New List(Of ClsProduit)
            Aff.FileName = Path.Combine(donnees, "projet.txt")
            ' Lecture_chaine returns the folder, with a trailing separator, through its second,
            ' ByRef argument.
            Dim racine As String = CStr(Appel(f, "Lecture_chaine", Aff.FileName, "")(1))
            Assert.Equal(donnees & Path.DirectorySeparatorChar, racine)
            DeSerializeData(racine, True)
            Assert.Equal("Chambre 3", Chbre_Froid.Refence)
            Assert.Equal({20.0, 15, 12}, Murs.Select(Function(m) m.Aire))
            Assert.Equal(30.0, Plafond.θext)
            Assert.True(Sol.Dallage)
            ' Fields left unchanged before saving, such as the floor U, come back too.
            Assert.Equal(0.4, Sol.Uth)
            Assert.Equal({"Générique_Viandes", "Glace"}, Matiere.Select(Function(p) p.Nom))
            Assert.Equal(0.3, Aff.Service_Fort)

            Appel(f, "Affichage_Onglets")
            Assert.True(f.RbtnChNegative.Checked)
            ' θint −18 is shown as "18,0" with the sign in LblSigne, and MursNb sets the wall
            ' total.
            Assert.Equal({"Chambre 3", "18,0", "-", "3"}, {f.TxtRefence.Text, f.TxtTemperature.Text, f.LblSigne.Text, f.TxtTotalParois.Text})
            Assert.Equal({"20,00", "16,00", "0,400"}, {f.TxtLatAire.Text, f.TxtPlafAire.Text, f.TxtSolU.Text})
            Assert.True(f.ChkbDallage.Checked)
            Assert.Equal({"1", "Générique_Viandes", "500,0"}, {f.LblProdNum.Text, f.txtProdNom.Text, f.Txtmprod.Text})
            f.TC1.SelectedIndex = 1
            Assert.True(f.BtnPlus.Visible)
            Clic(f.BtnPlus) : Clic(f.BtnPlus)
            ' Plus pages through the saved walls up to the third.
            Assert.Equal({"3", "12,00"}, {f.LblnbParois.Text, f.TxtLatAire.Text})
            f.TC1.SelectedIndex = 4
            Assert.True(f.BtnProdPlus.Visible)
            Clic(f.BtnProdPlus)
            Assert.Equal({"2", "Glace", "-1,0"}, {f.LblProdNum.Text, f.txtProdNom.Text, f.TxtProdTempCongel.Text})
            ' Plus is hidden on product 2, since the product total now follows the two saved
            ' products.
            Assert.False(f.BtnProdPlus.Visible)
            Dim lecture() As Object = Appel(f, "Lecture_Onglets", True)
            Assert.True(CBool(lecture(0)))
            ' Reading the screen back keeps the negative sign and the door frequency.
            Assert.Equal(-18.0, Chbre_Froid.θint)
            Assert.Equal(3, Chbre_Froid.Ouv_Porte)
            Assert.Equal(2, Matiere.Count)

            ' Le même projet enregistré sans fréquence revient sans fréquence.
            Chbre_Froid.Ouv_Porte = 0 : SerializeData()
            DeSerializeData(racine, True)
            Appel(f, "Affichage_Onglets")
            ' Ouv_Porte 0 leaves the frequency list with no selection, and reading the screen back
            ' gives 0 again.
            Assert.Equal(-1, f.LBoxFrequencePorte.SelectedIndex)
            Appel(f, "Lecture_Onglets", True)
            Assert.Equal(0, Chbre_Froid.Ouv_Porte)
        End Using
    End Sub

End Class
