Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports To_Rtf.RtfAnsiTextWriter

Module General
    Public Aff As New ClsAffaire
    Public Chbre_Froid As New ClsCh_Froid
    Public Murs As New List(Of ClsParoi)
    Public Plafond As New ClsParoi
    Public Sol As New ClsParoiSol
    Public Matiere As New List(Of ClsProduit)
    Public Matieres_Prestockees As New List(Of ClsProduit)

    ''' <summary>
    ''' Returns the absolute code when the key is accepted and 0 when it is rejected. Backspace, the
    ''' digits 48 to 57 and the comma are always accepted; the minus sign is accepted only when
    ''' Positif is False. Example: 65 returns 0, and 45 with Positif True returns 0.
    ''' </summary>
    Function checkAscii(ByVal keyAscii As Int32, ByVal Positif As Boolean) As Int32
        checkAscii = Math.Abs(keyAscii)

        ' check if this is a negative float
        If (keyAscii < 0 AndAlso Math.Abs(keyAscii) = 44) Then
        ElseIf (Math.Abs(keyAscii) = 8) Then
            ' backspace: do nothing

        ElseIf (Math.Abs(keyAscii) = 44) Then
            ' decimal
            If Positif Then
                Exit Function
            End If
        ElseIf (Math.Abs(keyAscii) = 45 AndAlso Not Positif) Then
            ' minus sign
            Exit Function
        ElseIf (Math.Abs(keyAscii) < 48 Or Math.Abs(keyAscii) > 57) Then
            ' not a number
            checkAscii = 0
        End If
    End Function
    ''' <summary>
    ''' Filters keys for a numeric TextBox on an AZERTY keyboard. The unshifted top-row characters
    ''' are replaced by the digit on the same key and appended at the end of the text. positif True
    ''' forbids a minus sign, and entier True forbids a decimal separator.
    ''' </summary>
    Sub Gestion_Keypress(ByRef e As KeyPressEventArgs, ByVal Champ As TextBox, ByVal positif As Boolean, ByVal entier As Boolean)
        Dim keyAscii As Integer

        keyAscii = Asc(e.KeyChar)

        ' If current selections is the whole data in textbox then clear textbox
        If (Champ.SelectionLength = Champ.Text.Length) Then
            Champ.Clear()
        End If

        ' A period becomes a comma, the only decimal separator checkAscii lets through. For
        ' integers, both the period and the comma are refused.
        If (keyAscii = 46) Then
            ' in english locale decimal point is a period
            If Not entier Then
                Champ.Text = Champ.Text + ","
                Champ.SelectionStart = Len(Champ.Text) + 1
            End If
            e.Handled = True
        ElseIf (keyAscii = 44 And entier) Then
            e.Handled = True
        ElseIf (keyAscii = Asc("&")) Then
            ' user typed '1' (or shifted key which results in '&'
            ' set the text and cursor position to the end
            ' of the text
            Champ.Text = Champ.Text + "1"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (keyAscii = Asc("é")) Then
            ' user typed '2' (or shifted key which results in é
            ' set the text and cursor position to the end
            ' of the text
            Champ.Text = Champ.Text + "2"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (keyAscii = Asc(Chr(34))) Then
            ' user typed '3' (or shifted key which results in 'Chr(34)'
            Champ.Text = Champ.Text + "3"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (keyAscii = Asc("'")) Then
            ' user typed '4' (or shifted key which results in "'")
            Champ.Text = Champ.Text + "4"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (keyAscii = Asc("(")) Then
            ' user typed '5' (or shifted key which results in '('
            Champ.Text = Champ.Text + "5"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (positif AndAlso keyAscii = Asc("-")) Then
            ' user typed '6' (or shifted key which results in '-'
            Champ.Text = Champ.Text + "6"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (keyAscii = Asc("è")) Then
            ' user typed '7' (or shifted key which results in 'è'
            Champ.Text = Champ.Text + "7"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (keyAscii = Asc("_")) Then
            ' user typed '8' (or shifted key which results in '_'
            Champ.Text = Champ.Text + "8"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (keyAscii = Asc("ç")) Then
            ' user typed '9' (or shifted key which results in 'ç'
            Champ.Text = Champ.Text + "9"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        ElseIf (keyAscii = Asc("à")) Then
            ' user typed '0' (or shifted key which results in 'à'
            Champ.Text = Champ.Text + "0"
            Champ.SelectionStart = Len(Champ.Text) + 1
            e.Handled = True
        Else
            ' checkAscii returns 0 for a refused key. Any other value lets the key through
            ' unchanged.
            keyAscii = checkAscii(keyAscii, positif)

            If (keyAscii = 0) Then
                ' user has typed a wrong key so mark the event as handled
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the project defaults and the preset products. Lecture_Fichier_Cfg_ini can overwrite the
    ''' Aff values afterwards.
    ''' </summary>
    Sub Variables_generales()

        With Aff
            .msgData = IO.Directory.GetCurrentDirectory + "\Data"              'répertoire des données
            .msgResult = IO.Directory.GetCurrentDirectory + "\Resultat"        ' répertoire des résultats
            .Redacteur = "Bureau_Etudes"                                         ' redacteur
            .Chantier = "Chambre_Froide_1"                                  ' repertoire de l'affaire, et racine du fichier de sauvegarde de données
            .i_result = 1                                                   ' 1= enregistrer les résultats sous format texte; 0=ne pas enregistrer les résultats
            .i_data = 1                                                     ' 1= enregistrer lea données de l'étude, 0= ne rien enregistrer
            .Editeur = ClsAffaire.EnumEditeur.Editeur_To_Rtf                ' éditeur interne de la note de calcul

            .Service_Faible = 0.1                                               'pourcentage destiné aux calulatrice de produit
            .Service_Courant = 0.15
            .Service_Fort = 0.25
            .Freq_Faible = 0.1                                               'pourcentage destiné aux calulatrice de produit
            .Freq_normal = 0.15
            .Freq_Fort = 0.2


            .he_hautV = 25.0
            .he_haut = 11.0
            .he_PV = 25.0
            .he_P = 8.0
            .he_basV = 25.0
            .he_bas = 6.0

            .hi_haut = 20.0
            .hi = 17.0
            .hi_bas = 20.0

        End With

        Dim Produit1 As New ClsProduit
        '
        ' Produits prestockés
        Matieres_Prestockees.Clear()
        '
        ' Produit 1
        Produit1.Nom = "Générique_Viandes"
        Produit1.Cpav = 3.225
        Produit1.Cpap = 1.715
        Produit1.lc = 238.55
        Produit1.ProdUnite = 0
        Produit1.mp = 10.0
        Produit1.dp = 1.0
        Produit1.θp = 0.0
        Matieres_Prestockees.Add(Produit1)
        '
        ' Produit 2
        Produit1 = New ClsProduit
        ' Produit1 now refers to a new instance. Reusing the previous one would put the same
        ' object in the list several times, all holding the last values.
        Produit1.Nom = "Générique_Liquides"
        Produit1.Cpav = 3.77
        Produit1.Cpap = 0.0
        Produit1.lc = 0.0
        Produit1.ProdUnite = 0
        Produit1.mp = 10.0
        Produit1.dp = 1.0
        Produit1.θp = 0.0
        Matieres_Prestockees.Add(Produit1)
        '
        ' Produit 3
        Produit1 = New ClsProduit
        Produit1.Nom = "Générique_Laitage"
        Produit1.Cpav = 3.64
        Produit1.Cpap = 0.0
        Produit1.lc = 0.0
        Produit1.ProdUnite = 0
        Produit1.mp = 10.0
        Produit1.dp = 1.0
        Produit1.θp = 0.0
        Matieres_Prestockees.Add(Produit1)
        '
        ' Produit 4
        Produit1 = New ClsProduit
        Produit1.Nom = "Générique_Denrées"
        Produit1.Cpav = 3.64
        Produit1.Cpap = 0.0
        Produit1.lc = 0.0
        Produit1.ProdUnite = 0
        Produit1.mp = 10.0
        Produit1.dp = 1.0
        Produit1.θp = 0.0
        Matieres_Prestockees.Add(Produit1)
        '
        ' Produit 5
        Produit1 = New ClsProduit
        Produit1.Nom = "Autre"
        Produit1.Cpav = 0.0
        Produit1.Cpap = 0.0
        Produit1.lc = 0.0
        Produit1.mp = 0.0
        Produit1.ProdUnite = 10
        Produit1.dp = 1.0
        Produit1.θp = 0.0
        Matieres_Prestockees.Add(Produit1)
        '
    End Sub

    ''' <summary>
    ''' Returns True and clears the error only when the text converts with CDbl, and empty text gets
    ''' its own message. CDbl throws on text it cannot convert, so that case ends in the Catch with
    ''' the exception message. CDbl follows the current culture, so a comma decimal is needed where
    ''' the culture uses one.
    ''' </summary>
    Function gestionderreur(ByVal Champ As TextBox, ByRef ep1 As ErrorProvider) As Boolean
        Try
            If Champ.Text = "" Then
                ep1.SetError(Champ, "le champ n'a pas été renseigné!!")
                gestionderreur = False
            ElseIf Not IsNumeric(CDbl(Champ.Text)) Then
                ep1.SetError(Champ, "le champ n'est pas une valeur numérique !!")
                gestionderreur = False
            Else
                ep1.SetError(Champ, "")
                gestionderreur = True
            End If
        Catch ex As Exception
            ep1.SetError(Champ, ex.Message)
            gestionderreur = False
        End Try
    End Function

    ''' <summary>
    ''' Same replacements as Mise_en_Forme_date: '/', ' ' and ':' each become '_'.
    ''' </summary>
    Function Mise_en_Forme(ByVal Texte As String) As String
        Dim Resultat As String

        Resultat = Replace(Texte, "/", "_")
        Texte = Replace(Resultat, " ", "_")
        Resultat = Replace(Texte, ":", "_")
        Mise_en_Forme = Resultat

    End Function

    Sub Lecture_Fichier_Cfg_ini(ByVal filename As String, ByRef Verif As Boolean)
        Dim Line_In As StreamReader
        Dim StrLine As String
        ' Indices 1 to 6 hold values. A line with more than six space-separated tokens makes
        ' LectureGen index past the array, and the read fails.
        Dim Chaine_Nom(6) As String


        Verif = True
        Try
            'Opens the file.
            Line_In = IO.File.OpenText(filename)

            'Reads the first 2 lines and skips them.
            StrLine = Line_In.ReadLine()
            StrLine = Line_In.ReadLine()

            With Aff
                'Reads line 3.
                StrLine = Line_In.ReadLine
                Call LectureGen(StrLine, Chaine_Nom)
                ' LectureGen lowercases the line, so Redacteur and Chantier are stored lowercased.
                .Redacteur = Chaine_Nom(1)

                'Reads line 4.
                StrLine = Line_In.ReadLine
                Call LectureGen(StrLine, Chaine_Nom)
                .Chantier = Chaine_Nom(1)

                'Reads line 5.
                StrLine = Line_In.ReadLine
                .msgResult = StrLine

                'Reads line 6.
                StrLine = Line_In.ReadLine
                .msgData = StrLine

                'Reads line 7.
                StrLine = Line_In.ReadLine
                Call LectureGen(StrLine, Chaine_Nom)
                .i_result = Chaine_Nom(1)
                .i_data = Chaine_Nom(2)
                .Editeur = Chaine_Nom(3)

                'Reads line 8 and skips it.
                StrLine = Line_In.ReadLine

                'Reads line 9.
                StrLine = Line_In.ReadLine
                Call LectureGen(StrLine, Chaine_Nom)
                ' The strings are converted implicitly with the current culture. LectureGen has
                ' already turned "0.15" into "0,15".
                .Service_Faible = Chaine_Nom(1)
                .Service_Courant = Chaine_Nom(2)
                .Service_Fort = Chaine_Nom(3)

                'Reads line 10.
                StrLine = Line_In.ReadLine
                Call LectureGen(StrLine, Chaine_Nom)
                .Freq_Faible = Chaine_Nom(1)
                .Freq_normal = Chaine_Nom(2)
                .Freq_Fort = Chaine_Nom(3)

                'Reads line 11.
                StrLine = Line_In.ReadLine
                Call LectureGen(StrLine, Chaine_Nom)
                .he_hautV = Chaine_Nom(1)
                .he_haut = Chaine_Nom(2)
                .he_PV = Chaine_Nom(3)
                .he_P = Chaine_Nom(4)
                .he_basV = Chaine_Nom(5)
                .he_bas = Chaine_Nom(6)

                'Reads line 12.
                StrLine = Line_In.ReadLine
                Call LectureGen(StrLine, Chaine_Nom)
                .hi_haut = Chaine_Nom(1)
                .hi = Chaine_Nom(2)
                .hi_bas = Chaine_Nom(3)

            End With

        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture du fichier de configuration: " & Environment.NewLine & ex.Message & Environment.NewLine & ex.StackTrace, "Module lecture fichier configuration", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Verif = False
        Finally
            Chaine_Nom = Nothing
            If Not Line_In Is Nothing Then
                Line_In.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Splits Ligne on spaces into Mots(1), Mots(2) and so on. A run of spaces counts as one
    ''' separator because each remainder is trimmed. The first '.' in each token becomes ','.
    ''' Example: "0.1  0.15 0.25" gives "0,1", "0,15" and "0,25". Mots must have an index for every
    ''' token.
    ''' </summary>
    Private Sub LectureGen(ByVal Ligne As String, ByRef Mots() As String)
        Dim ipos(15) As Integer
        Dim iLongueur As Integer
        Dim ij As Integer
        Dim itemp As Integer
        Dim tempo As String

        Ligne = LCase(Ligne)
        Ligne = Trim(Ligne)
        Mots(1) = Left(Ligne, 1)
        iLongueur = Len(Ligne)
        ij = 0
        ipos(1) = 1
        Mots(1) = Ligne
        Do
            ij = ij + 1
            itemp = InStr(1, Mots(ij), " ")
            ipos(ij) = itemp
            tempo = Mots(ij)
            If itemp Then
                Mots(ij) = Left(tempo, itemp - 1)
                Mots(ij + 1) = Right(tempo, iLongueur - itemp)
                Mots(ij + 1) = Trim(Mots(ij + 1))
                iLongueur = Len(Mots(ij + 1))
            End If
        Loop Until ipos(ij) = 0
        For ij = 0 To ij
            itemp = InStr(1, Mots(ij), ".")
            If itemp Then
                Mid(Mots(ij), itemp) = ","
            End If
        Next ij
        ipos = Nothing

    End Sub

    ' Entete de la note de calcul
    Public Sub Entête_Note_de_calcul(ByRef rtf As To_Rtf.RtfAnsiTextWriter)
        Dim Date_Aujourdhui As DateTime

        Date_Aujourdhui = Date.Now
        rtf.WriteStartGroup()
        rtf.NewParagraph(Align.Center)
        rtf.Bold = True
        rtf.FontSize = 18
        rtf.Underline = True
        rtf.WriteString("Bilan frigorifique d'une chambre froide")
        rtf.NewLine()
        rtf.Bold = False
        rtf.FontSize = 9
        rtf.Underline = False
        rtf.NewParagraph(Align.Left)
        rtf.WriteString("Note de calcul du ")
        rtf.WriteString(Date_Aujourdhui.ToString("dddd d MMMM yyyy à HH:mm:ss"))
        rtf.NewLine()
        rtf.WriteString("Rédacteur : " & Aff.Redacteur)
        rtf.NewLine()
        rtf.WriteString("Chantier : " & Aff.Chantier)
        rtf.NewLine()
        rtf.WriteString("Logiciel : Calcul frigorifique version " & My.Application.Info.Version.ToString & "   2021 - " & Date.Now.Year.ToString)
        rtf.NewLine()
        rtf.NewLine()
        rtf.FontSize = 12
        rtf.Bold = True
        rtf.Underline = True
        rtf.WriteString("1 - Rappel des hypothèses")
        rtf.Bold = False
        rtf.FontSize = 9
        rtf.Underline = False
        rtf.NewLine()
        rtf.NewLine()
        With Chbre_Froid
            ' Chambre froide
            rtf.WriteString("Référence de la chambre froide calculée: " & .Refence)
            rtf.NewLine()
            rtf.WriteString("Température intérieure moyenne de la chambre froide: " & .θint.ToString("#0.0") & "°C")
            rtf.NewLine()
            rtf.WriteString("Humidité relative: entre " & .Hrbas.ToString("#0.0") & "% et " & .Hrhaut.ToString("#0.0") & "%")
            rtf.NewLine()
            rtf.WriteString("Temps de fonctionnement souhaité du groupe de condensation: " & .GCheure.ToString("#,##0.0") & "h")
            rtf.NewLine()
        End With
        ' Parois
        rtf.WriteString("Parois comprenant:")
        rtf.NewLine()
        ' - Sol
        rtf.WriteString(" - sol: surface =" & Sol.Aire.ToString("#0.00") & " m² - coef U = " & Sol.Uth.ToString("#0.000") & " W/m²°K - θ externe = " & Sol.θext.ToString("#0.0") & " °C.")
        rtf.NewLine()
        ' - Murs
        For ii As Integer = 1 To Murs.Count
            rtf.WriteString(" - mur (" & ii.ToString & "): surface =" & Murs.Item(ii - 1).Aire.ToString("#0.00") & " m² - coef U = " & Murs.Item(ii - 1).Uth.ToString("#0.000") & " W/m²°K - θ externe = " & Murs.Item(ii - 1).θext.ToString("#0.0") & " °C.")
            rtf.NewLine()
        Next ii
        ' - Plafond
        rtf.WriteString(" - plafond: surface =" & Plafond.Aire.ToString("#0.00") & " m² - coef U = " & Plafond.Uth.ToString("#0.000") & " W/m²°K - θ externe = " & Plafond.θext.ToString("#0.0") & " °C.")
        rtf.NewLine()

        ' Produits
        rtf.WriteString("Produits stockés:")
        rtf.NewLine()
        For Each i_produit As ClsProduit In Matiere
            rtf.WriteString("Quantité moyenne de " & i_produit.Nom & " introduit par jour dans la chambre froide :" & i_produit.mpcal.ToString("#0.000") & " Kg/Jour à une température de " & i_produit.θp.ToString("#0.0") & " °C")
            rtf.NewLine()
        Next
        rtf.NewLine()

        rtf.FontSize = 12
        rtf.Bold = True
        rtf.Underline = True
        rtf.WriteString("2 - Calcul")
        rtf.Bold = False
        ' Body text after this header is left at size 10, not the size 9 used above.
        rtf.FontSize = 10
        rtf.Underline = False
        rtf.NewLine()
        rtf.NewLine()

        Date_Aujourdhui = Nothing
        rtf.WriteEndGroup()

    End Sub

    ''' <summary>
    ''' DateTime.Now is converted with the current culture. '/', ' ' and ':' become '_' so the text
    ''' can be a file name and holds no space for Lecture_chaine to split on. Example: "dd/MM/yyyy
    ''' HH:mm:ss" becomes "dd_MM_yyyy_HH_mm_ss". Other separators, such as '.', are left unchanged.
    ''' </summary>
    Private Function Mise_en_Forme_date(ByVal Texte As String) As String
        Dim Resultat As String

        Resultat = Replace(Texte, "/", "_")
        Texte = Replace(Resultat, " ", "_")
        Resultat = Replace(Texte, ":", "_")
        Mise_en_Forme_date = Resultat

    End Function

    ''' <summary>
    ''' Writes an index file at Aff.FileName, then one XML file per section in Aff.msgData. Each
    ''' base name is a label plus the current timestamp. Because DeSerializeData reads the names
    ''' back from the index, the six timestamps need not be equal.
    ''' </summary>
    Public Sub SerializeData()
        Dim Ch_Froid As String = String.Empty
        Dim Fichier_Murs As String = String.Empty
        Dim Fichier_Plafond As String = String.Empty
        Dim Fichier_Sol As String = String.Empty
        Dim Fichier_Matiere As String = String.Empty
        Dim Fichier_Aff As String = String.Empty

        ' indexation du fichier de sauvegarde
        Dim Fs As System.IO.StreamWriter = Nothing

        Try
            'Create the file 
            Fs = File.CreateText(Aff.FileName)
            ' Titre
            Fs.WriteLine("Chambre froide - Fichiers de sauvegarde de l'affaire")
            ' Chambre froid
            Ch_Froid = "Fichier_Chbre_Froid" & "_" & Mise_en_Forme_date(DateTime.Now)
            ' The line order written here (room, walls, ceiling, floor, products, project) is the
            ' order DeSerializeData reads back, so change both together.
            Fs.WriteLine(Ch_Froid)
            ' Fichier Murs
            Fichier_Murs = "Fichier_Murs" & "_" & Mise_en_Forme_date(DateTime.Now)
            Fs.WriteLine(Fichier_Murs)
            ' Fichier Plafond
            Fichier_Plafond = "Fichier_Plafond" & "_" & Mise_en_Forme_date(DateTime.Now)
            Fs.WriteLine(Fichier_Plafond)
            ' Fichier Sol
            Fichier_Sol = "Fichier_Sol" & "_" & Mise_en_Forme_date(DateTime.Now)
            Fs.WriteLine(Fichier_Sol)
            ' Fichier Matiere
            Fichier_Matiere = "Fichier_Matiere" & "_" & Mise_en_Forme_date(DateTime.Now)
            Fs.WriteLine(Fichier_Matiere)
            ' Fichier affaire
            Fichier_Aff = "Fichier_Affaire" & "_" & Mise_en_Forme_date(DateTime.Now)
            Fs.WriteLine(Fichier_Aff)
            ' Flush
            Fs.Flush()
        Catch ex As Exception
            ' If the index cannot be written, this message is shown and no XML file is written.
            MessageBox.Show("Le fichier de sauvegarde ne peut être crée." & Environment.NewLine &
                            "SVP, verifiez que le nom du fichier est correct, et que vouz avez la permission de lire ou d'écrire dans le répertoire indiqué." & Environment.NewLine &
                            Environment.NewLine &
                            "Erreur: " & ex.Message, "Sauvegarde des données",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Finally
            If Not Fs Is Nothing Then
                Fs.Close()
            End If
        End Try

        ' serialisation de chaque section
        SerializeSysKeys(Aff.msgData & "\" & Ch_Froid & ".xml", Chbre_Froid)        'classe
        SerializeSysKeys(Aff.msgData & "\" & Fichier_Murs & ".xml", Murs)               'classe
        SerializeSysKeys(Aff.msgData & "\" & Fichier_Plafond & ".xml", Plafond)         'classe
        SerializeSysKeys(Aff.msgData & "\" & Fichier_Sol & ".xml", Sol)                 'classe
        SerializeSysKeys(Aff.msgData & "\" & Fichier_Matiere & ".xml", Matiere)         'classe
        SerializeSysKeys(Aff.msgData & "\" & Fichier_Aff & ".xml", Aff)             'classe
    End Sub
    ''' <summary>
    ''' Serialization errors are reported in a message box and swallowed, so the remaining sections
    ''' are still saved.
    ''' </summary>
    Private Sub SerializeSysKeys(ByVal Path As String, ByVal Objet As Object)
        Try
            SaveXmlData(Path, Objet)
        Catch ex As Exception
            MessageBox.Show("Problème de sérialisation!" & Environment.NewLine & _
                            "Erreur: " & ex.Message, "Sauvegarde des données", _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' FileMode.Create overwrites an existing file, and a missing directory is created first. The
    ''' serializer uses the runtime type, so a List(Of ClsParoi) is written as that list type.
    ''' </summary>
    Private Sub SaveXmlData(ByVal Path As String, ByVal Objet As Object)
        'On commence par récupérer le type de classe de l'Objet  
        Dim type As Type = Objet.GetType()
        'On crée le XmlSerializer en lui préciser qu'il s'applique au type de classe de l'Objet  
        Dim formateur As XmlSerializer = New XmlSerializer(type)
        'On initialise un objet FileInfo avec le chemin du fichier à sauvegarder  
        Dim fichierInfos As FileInfo = New FileInfo(Path)
        'Si le répertoire ou seront sauvegardés les objets n'existe pas on le crée.
        If Not fichierInfos.Directory.Exists Then
            Directory.CreateDirectory(fichierInfos.DirectoryName)
        End If
        'On crée un FileStream sur le fichier et on précise qu'on va écrire dedans  
        Using fichierXml As FileStream = New FileStream(Path, FileMode.Create, FileAccess.Write)
            'On demande au formateur de sauvegarder l'Objet dans le FileStream
            formateur.Serialize(fichierXml, Objet)
            'On ferme le FileStream (et libère les ressources associées)  
            fichierXml.Close()
        End Using
    End Sub

    Public Sub DeSerializeData(ByVal Racine As String, ByRef Verif As Boolean)
        Dim Ligne As String
        Dim Mots(20) As String
        Dim Ch_Froid As String = String.Empty
        Dim Fichier_Murs As String = String.Empty
        Dim Fichier_Plafond As String = String.Empty
        Dim Fichier_Sol As String = String.Empty
        Dim Fichier_Matiere As String = String.Empty
        Dim Fichier_Aff As String = String.Empty
        Dim fichierLecture As StreamReader = Nothing

        Try
            ' Aff.FileName is the index written by SerializeData: a title line, then one base name
            ' per line in the order room, walls, ceiling, floor, products, project.
            fichierLecture = File.OpenText(Aff.FileName)

            'Lecture de la premiere ligne de description du fichier inutilisable

            Ligne = fichierLecture.ReadLine()

            'Lecture ligne 2= nom fichier de la chambre froide

            Ligne = fichierLecture.ReadLine()
            ' Lecture_chaine lowercases the name and keeps only its first space-separated token. A
            ' '.' in the stored name would come back as ','. The lowercased name still matches on
            ' Windows, whose file names ignore case by default.
            Lecture_chaine(Ligne, Mots)
            Ch_Froid = Mots(1)

            'Lecture ligne 3= nom fichier des murs

            Ligne = fichierLecture.ReadLine()
            Lecture_chaine(Ligne, Mots)
            Fichier_Murs = Mots(1)

            'Lecture ligne 4= nom fichier du plafond

            Ligne = fichierLecture.ReadLine()
            Lecture_chaine(Ligne, Mots)
            Fichier_Plafond = Mots(1)

            'Lecture ligne 5= nom fichier du sol

            Ligne = fichierLecture.ReadLine()
            Lecture_chaine(Ligne, Mots)
            Fichier_Sol = Mots(1)

            'Lecture ligne 6= nom fichier de la matiere

            Ligne = fichierLecture.ReadLine()
            Lecture_chaine(Ligne, Mots)
            Fichier_Matiere = Mots(1)

            'Lecture ligne 7= nom fichier de l'affaire

            Ligne = fichierLecture.ReadLine()
            Lecture_chaine(Ligne, Mots)
            Fichier_Aff = Mots(1)

        Catch ex As Exception
            MessageBox.Show("Le fichier de sauvegarde ne peut être lu." & Environment.NewLine &
                            "SVP, verifiez que le nom du fichier est correct, et que vouz avez la permission de lire ou d'écrire dans le répertoire indiqué." & Environment.NewLine &
                            Environment.NewLine &
                            "Erreur: " & ex.Message, "Lecture des données",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Verif = False
            Exit Sub
        Finally
            If Not fichierLecture Is Nothing Then
                fichierLecture.Close()
            End If
        End Try
        ' The Aff file is loaded last in both branches. In the Else branch each path is built from
        ' Aff.msgData, and loading Aff replaces that object. If the index file could not be read,
        ' Verif is False and nothing is loaded.
        If Racine & "\" <> Aff.msgData Then
            ' serialisation de chaque section

            DeSerializeSysKeys(Racine & "\" & Ch_Froid & ".xml", Chbre_Froid, 1)
            DeSerializeSysKeys(Racine & "\" & Fichier_Murs & ".xml", Murs, 2)
            DeSerializeSysKeys(Racine & "\" & Fichier_Plafond & ".xml", Plafond, 3)
            DeSerializeSysKeys(Racine & "\" & Fichier_Sol & ".xml", Sol, 4)
            DeSerializeSysKeys(Racine & "\" & Fichier_Matiere & ".xml", Matiere, 5)
            DeSerializeSysKeys(Racine & "\" & Fichier_Aff & ".xml", Aff, 6)
        Else
            DeSerializeSysKeys(Aff.msgData & "\" & Ch_Froid & ".xml", Chbre_Froid, 1)
            DeSerializeSysKeys(Aff.msgData & "\" & Fichier_Murs & ".xml", Murs, 2)
            DeSerializeSysKeys(Aff.msgData & "\" & Fichier_Plafond & ".xml", Plafond, 3)
            DeSerializeSysKeys(Aff.msgData & "\" & Fichier_Sol & ".xml", Sol, 4)
            DeSerializeSysKeys(Aff.msgData & "\" & Fichier_Matiere & ".xml", Matiere, 5)
            DeSerializeSysKeys(Aff.msgData & "\" & Fichier_Aff & ".xml", Aff, 6)
        End If
    End Sub

    ''' <summary>
    ''' Objet only supplies the target type. LoadXmlData replaces it by reference with the loaded
    ''' instance, and the Select then stores that instance in the matching module field. The value
    ''' of i must match the type passed, or DirectCast throws. Exceptions from loading are not
    ''' caught here.
    ''' </summary>
    Private Sub DeSerializeSysKeys(ByVal Path As String, ByVal Objet As Object, ByVal i As Integer)

        ' deserialisation
        LoadXmlData(Path, Objet)
        ' transformation de l'objet récupérer en objet précédement instancier
        Select Case i
            Case 1
                Chbre_Froid = DirectCast(Objet, ClsCh_Froid)
            Case 2
                Murs = DirectCast(Objet, List(Of ClsParoi))
            Case 3
                Plafond = DirectCast(Objet, ClsParoi)
            Case 4
                Sol = DirectCast(Objet, ClsParoiSol)
            Case 5
                Matiere = DirectCast(Objet, List(Of ClsProduit))
            Case 6
                Aff = DirectCast(Objet, ClsAffaire)

        End Select

    End Sub

    ''' <summary>
    ''' The runtime type of Objet picks the serializer, so Objet must be a non-null instance of the
    ''' saved type. On return it refers to a new object read from Path.
    ''' </summary>
    Private Sub LoadXmlData(ByVal Path As String, ByRef Objet As Object)
        'On commence par récupérer le type de classe de l'Objet  
        Dim type As Type = Objet.GetType()
        'On crée le XmlSerializer en lui préciser qu'il s'applique au type de classe de l'Objet  
        Dim formateur As XmlSerializer = New XmlSerializer(type)
        'On initialise un objet FileInfo avec le chemin du fichier à charger  
        Dim fichierInfos As FileInfo = New FileInfo(Path)
        'Si le répertoire ou seront sauvegardés les objets n'existe pas on le crée.
        If Not fichierInfos.Directory.Exists Then
            Directory.CreateDirectory(fichierInfos.DirectoryName)
        End If
        'On crée un FileStream sur le fichier et on précise qu'on va lire dedans  
        Using fichierXml As FileStream = New FileStream(Path, FileMode.Open, FileAccess.Read)
            Dim parametres As New XmlReaderSettings
            ' A file carrying a DTD raises an exception instead of being processed, and with no
            ' resolver no external entity is fetched.
            parametres.DtdProcessing = DtdProcessing.Prohibit
            parametres.XmlResolver = Nothing
            Using lecteurXml As XmlReader = XmlReader.Create(fichierXml, parametres)
                'On demande au formateur de charger l'Objet depuis le FileStream
                Objet = formateur.Deserialize(lecteurXml)
            End Using
            'On ferme le FileStream (et libère les ressources associées)  
            fichierXml.Close()
        End Using
    End Sub

    ' Array name indexed from 1  
    Private Sub Lecture_chaine(ByVal Ligne As String, ByRef Mots() As String)
        Dim ipos(20) As Integer
        Dim iLongueur As Integer
        Dim ij As Integer
        Dim itemp As Integer
        Dim tempo As String

        Ligne = LCase(Ligne)
        Ligne = Trim(Ligne)
        Mots(1) = Left(Ligne, 1)
        If Mots(1) = "'" Then Exit Sub
        itemp = InStr(1, Ligne, "'")
        If itemp Then
            Ligne = Left(Ligne, itemp - 1)
            Ligne = Trim(Ligne)
        End If

        iLongueur = Len(Ligne)
        ij = 0
        ipos(1) = 1
        Mots(1) = Ligne
        Do
            ij = ij + 1
            itemp = InStr(1, Mots(ij), " ")
            ipos(ij) = itemp
            tempo = Mots(ij)
            If itemp Then
                Mots(ij) = Left(tempo, itemp - 1)
                Mots(ij + 1) = Right(tempo, iLongueur - itemp)
                Mots(ij + 1) = Trim(Mots(ij + 1))
                iLongueur = Len(Mots(ij + 1))
            End If
        Loop Until ipos(ij) = 0
        For ij = 0 To ij
            itemp = InStr(1, Mots(ij), ".")
            If itemp Then
                Mid(Mots(ij), itemp) = ","
            End If
        Next ij
        ipos = Nothing

    End Sub
End Module
