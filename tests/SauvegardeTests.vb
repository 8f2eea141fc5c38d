Public Class SauvegardeTests

    <Fact>
    Public Sub Sauvegarde_puis_Fichier_rend_chaque_onglet()
        Using f As frmChFroide = Fenetre()
            ChambrePositive()
            Chbre_Froid.Refence = "Chambre 3"
            Chbre_Froid.MursNb = 2
            Sol.Dallage = True
            Aff.Service_Fort = 0.3
            Dim donnees As String = Path.Combine(Directory.GetCurrentDirectory(), "Data")
            Aff.msgData = donnees
            Aff.FileName = Path.Combine(donnees, "projet.txt")
            SerializeData()
            Assert.Equal(6, Directory.GetFiles(donnees, "*.xml").Length)
            Dim index() As String = File.ReadAllLines(Aff.FileName)
            Assert.Equal(7, index.Length)
            Assert.StartsWith("Fichier_Sol_", index(4))

            Variables_generales()
            Chbre_Froid = New ClsCh_Froid
            Murs = New List(Of ClsParoi)
            Plafond = New ClsParoi
            Sol = New ClsParoiSol
            Matiere = New List(Of ClsProduit)
            ' Fichier: le dossier du projet choisi, coupé comme le fait BtnFichier_Click.
            Aff.FileName = Path.Combine(donnees, "projet.txt")
            Dim racine As String = CStr(Appel(f, "Lecture_chaine", Aff.FileName, "")(1))
            Assert.Equal(donnees & Path.DirectorySeparatorChar, racine)
            DeSerializeData(racine, True)
            Assert.Equal("Chambre 3", Chbre_Froid.Refence)
            Assert.Equal({20.0, 15}, Murs.Select(Function(m) m.Aire))
            Assert.Equal(30.0, Plafond.θext)
            Assert.True(Sol.Dallage)
            Assert.Equal(0.4, Sol.Uth)
            Assert.Equal("Générique_Viandes", Matiere.Single().Nom)
            Assert.Equal(0.3, Aff.Service_Fort)

            Appel(f, "Affichage_Onglets")
            Assert.Equal({"Chambre 3", "2,0", "2"}, {f.TxtRefence.Text, f.TxtTemperature.Text, f.TxtTotalParois.Text})
            Assert.Equal({"20,00", "16,00", "0,400"}, {f.TxtLatAire.Text, f.TxtPlafAire.Text, f.TxtSolU.Text})
            Assert.True(f.ChkbDallage.Checked)
            Assert.Equal({"Générique_Viandes", "500,0"}, {f.txtProdNom.Text, f.Txtmprod.Text})
        End Using
    End Sub

End Class
