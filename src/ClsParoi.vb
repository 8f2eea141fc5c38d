''' <summary>
''' Classe représentant une paroi de Chambre Froide.
''' </summary>
Public Class ClsParoi
    ''' <summary>
    ''' Aire, Uth and θext all reject negatives and accept zero. A wall whose values were never set
    ''' reads zero area and zero Uth.
    ''' </summary>
    Private x_aire As Double
    'Toutes les valeurs de Uth doivent-être des nombres décimaux positifs.
    Private x_Uth As Double
    Private x_θext As Double

#Region "Propriétés"

    Public Property Aire() As Double
        Get
            Return x_aire
        End Get
        Set(ByVal value As Double)
            'La valeur de la surface de la paroi doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la surface de la paroi n'est pas numérique.")
            'La valeur de la surface de la paroi doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la l'aire de la paroi doit être positive.")
            x_aire = value
        End Set
    End Property

    Public Property Uth() As Double
        Get
            Return x_Uth
        End Get
        Set(ByVal value As Double)
            'La valeur de Uth de la paroi doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la surface de la paroi n'est pas numérique.")
            'La valeur de Uth de la paroi doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la l'aire de la paroi doit être positive.")
            x_Uth = value
        End Set
    End Property

    ''' <summary>
    ''' θext uses the same non-negative check as the other wall values. An outside temperature below
    ''' 0 is refused with an ArgumentException.
    ''' </summary>
    Public Property θext() As Double
        Get
            Return x_θext
        End Get
        Set(ByVal value As Double)
            'La valeur de la température extérieure de la paroi doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la surface de la paroi n'est pas numérique.")
            'La valeur de la température extérieure de la paroi doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la l'aire de la paroi doit être positive.")
            x_θext = value
        End Set
    End Property

#End Region
End Class
