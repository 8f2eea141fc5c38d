''' <summary>
''' Holds the project-wide settings read by the load calculation: report metadata, percentage
''' factors for service level and door-opening frequency, and the surface film coefficients used by
''' Coef_U. The numeric factors and coefficients are kept in private fields behind properties whose
''' setters throw an ArgumentException for a negative value before storing anything, so a refused
''' value leaves the previous one in place. The remaining properties are plain auto-properties with
''' no checks.
''' </summary>
Public Class ClsAffaire
    ''' <summary>
    ''' Fractions rather than percents: Bilan_Frigorifique multiplies them by the wall, ceiling and
    ''' floor total and prints them times 100. Example: 0.15 adds 15% of that total and shows as
    ''' 15%.
    ''' </summary>
    Private x_Service_Faible As Double
    Private x_Service_Courant As Double
    Private x_Service_Fort As Double
    ''' <summary>
    ''' Door-opening fractions, read by Bilan_Frigorifique only when ModeCalculApport is 1, chosen
    ''' by Ouv_Porte 1, 2 or 3 and applied to the same wall, ceiling and floor total.
    ''' </summary>
    Private x_Freq_Faible As Double
    Private x_Freq_normal As Double
    Private x_Freq_Fort As Double
    ''' <summary>
    ''' Outer film coefficients for Coef_U: the hautV/haut pair serves the roof, PV/P the walls and
    ''' basV/bas the floor; the V member of each pair goes into Uv and the other into Unonv.
    ''' </summary>
    Private x_he_hautV As Double
    Private x_he_haut As Double
    Private x_he_PV As Double
    Private x_he_P As Double
    Private x_he_basV As Double
    Private x_he_bas As Double
    ''' <summary>
    ''' Inner film coefficients: hi for walls, hi_bas for the floor and hi_haut for the roof.
    ''' </summary>
    Private x_hi_haut As Double
    Private x_hi As Double
    Private x_hi_bas As Double

    Public Property FileName As String
    Public Property msgData As String
    Public Property msgResult As String
    Public Property i_result As Integer
    Public Property i_data As Integer
    Public Property Redacteur As String
    Public Property Chantier As String
    ''' <summary>
    ''' Typed Integer rather than EnumEditeur, so any number can be stored; the default 0 matches
    ''' neither enum member.
    ''' </summary>
    Public Property Editeur As Integer
    Public Property FileNoteCalcul As String
    Public Property FichierAide As Integer

    'Valeurs de Editeur: éditeur interne ou Word.
    Public Enum EnumEditeur
        Editeur_To_Rtf = 1
        Word_Microsoft = 2
    End Enum


    ''' <summary>
    ''' Every numeric setter follows this pattern: throw for a negative value, otherwise store. Zero
    ''' is accepted and there is no upper bound, so a fraction above 1 is kept as given.
    ''' </summary>
    Public Property Service_Faible() As Double

        Get
            Return x_Service_Faible
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur du Service n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur du Service doit être positive.")
            End If
            x_Service_Faible = value
        End Set
    End Property
    Public Property Service_Courant() As Double

        Get
            Return x_Service_Courant
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur du Service n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur du Service doit être positive.")
            End If
            x_Service_Courant = value
        End Set
    End Property
    Public Property Service_Fort() As Double

        Get
            Return x_Service_Fort
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur du Service n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur du Service doit être positive.")
            End If
            x_Service_Fort = value
        End Set
    End Property

    ''' <summary>
    ''' Same checks as the service factors, with messages that mention the frequency.
    ''' </summary>
    Public Property Freq_Faible() As Double

        Get
            Return x_Freq_Faible
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de la fréquence n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de la fréquence doit être positive.")
            End If
            x_Freq_Faible = value
        End Set
    End Property
    Public Property Freq_normal() As Double

        Get
            Return x_Freq_normal
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de la fréquence n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de la fréquence doit être positive.")
            End If
            x_Freq_normal = value
        End Set
    End Property
    Public Property Freq_Fort() As Double

        Get
            Return x_Freq_Fort
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de la fréquence n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de la fréquence doit être positive.")
            End If
            x_Freq_Fort = value
        End Set
    End Property

    ''' <summary>
    ''' A zero film coefficient passes these checks; in Coef_U its reciprocal becomes an infinite
    ''' Double, and the matching U-value comes out as 0.
    ''' </summary>
    Public Property he_hautV() As Double

        Get
            Return x_he_hautV
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de he n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de he doit être positive.")
            End If
            x_he_hautV = value
        End Set
    End Property
    Public Property he_haut() As Double

        Get
            Return x_he_haut
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de he n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de he doit être positive.")
            End If
            x_he_haut = value
        End Set
    End Property
    Public Property he_PV() As Double

        Get
            Return x_he_PV
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de he n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de he doit être positive.")
            End If
            x_he_PV = value
        End Set
    End Property
    Public Property he_P() As Double

        Get
            Return x_he_P
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de he n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de he doit être positive.")
            End If
            x_he_P = value
        End Set
    End Property
    Public Property he_basV() As Double

        Get
            Return x_he_basV
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de he n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de he doit être positive.")
            End If
            x_he_basV = value
        End Set
    End Property
    Public Property he_bas() As Double

        Get
            Return x_he_bas
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de he n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de he doit être positive.")
            End If
            x_he_bas = value
        End Set
    End Property

    ''' <summary>
    ''' Used in the roof case, and the only film coefficient left in Unonv when Sol.Dallage is True.
    ''' </summary>
    Public Property hi_haut() As Double

        Get
            Return x_hi_haut
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de hi n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de hi doit être positive.")
            End If
            x_hi_haut = value
        End Set
    End Property

    ''' <summary>
    ''' Used by the wall case of Coef_U for both Uv and Unonv.
    ''' </summary>
    Public Property hi() As Double

        Get
            Return x_hi
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de hi n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de hi doit être positive.")
            End If
            x_hi = value
        End Set
    End Property

    ''' <summary>
    ''' Used only by the floor case of Coef_U.
    ''' </summary>
    Public Property hi_bas() As Double

        Get
            Return x_hi_bas
        End Get
        Set(ByVal value As Double)
            If Not IsNumeric(value) Then
                Throw New System.ArgumentException("La valeur de hi n'est pas numérique.")
            End If
            If value < 0.0 Then
                Throw New System.ArgumentException("La valeur de hi doit être positive.")
            End If
            x_hi_bas = value
        End Set
    End Property

End Class
