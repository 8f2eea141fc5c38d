' Les tests partagent l'état du module General et le dossier courant: ils passent un par un.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Outils

    ' Déclenche l'événement Click du bouton, comme un clic de l'utilisateur.
    Sub Clic(ByVal bouton As Button)
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bouton, {EventArgs.Empty})
    End Sub

    ' Appelle une méthode privée; les arguments ByRef reviennent dans le tableau rendu.
    Function Appel(ByVal objet As Object, ByVal nom As String, ByVal ParamArray args() As Object) As Object()
        objet.GetType().GetMethod(nom, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(objet, args)
        Return args
    End Function

    ' Un dossier vide devient le dossier courant, celui d'où le programme est lancé.
    Function DossierCourant() As String
        Dim dossier As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dossier)
        Directory.SetCurrentDirectory(dossier)
        Return dossier
    End Function

    ' La fenêtre principale ouverte dans un dossier où l'aide est déjà décompressée.
    Function Fenetre() As frmChFroide
        Directory.CreateDirectory(Path.Combine(DossierCourant(), "Aide"))
        Murs = New List(Of ClsParoi)
        Matiere = New List(Of ClsProduit)
        Dim f As New frmChFroide
        f.Show()
        Return f
    End Function

    Function Paroi(ByVal aire As Double, ByVal u As Double, ByVal θext As Double) As ClsParoi
        Return New ClsParoi With {.Aire = aire, .Uth = u, .θext = θext}
    End Function

    ' Chambre positive à 2 °C: deux murs, plafond, sol, un produit; apports détaillés, tous nuls.
    Sub ChambrePositive()
        Variables_generales()
        Chbre_Froid = New ClsCh_Froid With {.θint = 2, .GCheure = 16, .ModeCalculApport = 1}
        Murs = New List(Of ClsParoi) From {Paroi(20, 0.3, 25), Paroi(15, 0.35, 20)}
        Plafond = Paroi(16, 0.3, 30)
        Sol = New ClsParoiSol With {.Aire = 16, .Uth = 0.4, .θext = 15}
        Matiere = New List(Of ClsProduit) From {New ClsProduit With {.Nom = "Générique_Viandes", .θp = 20, .Cpav = 3.225, .mp = 500, .mpcal = 500}}
    End Sub

    ' La note de calcul telle que Calcul l'écrit.
    Function Note() As String
        Dim sw As New StringWriter
        Dim writer As New To_Rtf.RtfAnsiTextWriter(sw, New Font(FontFamily.GenericSerif, 12, FontStyle.Regular))
        Entête_Note_de_calcul(writer)
        Bilan_Frigorifique(writer, True)
        writer.Generate()
        Return sw.ToString()
    End Function

    ' Le texte de la note, ses caractères \uN? rendus lisibles.
    Function Texte(ByVal rtf As String) As String
        Return Regex.Replace(rtf, "\\u(-?\d+)\?", Function(m) ChrW(CInt(m.Groups(1).Value) And &HFFFF))
    End Function

    ' Un montant comme la note l'écrit: "12 960,0" en français.
    Function KJ(ByVal valeur As Double) As String
        Return valeur.ToString("#,##0.0") & " KJ"
    End Function

End Module
