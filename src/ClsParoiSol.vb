''' <summary>
''' Classe représentant la parois au sol du bâtiment
''' </summary>
Public Class ClsParoiSol
    Inherits ClsParoi
    'Pour indiquer si une isolation des parois existe-ou-PAS
    Private x_Dallage As Boolean = False

    ''' <summary>
    ''' Aire, Uth and θext, and their checks, come unchanged from
    ''' ClsParoi.
    ''' </summary>
    Public Property Dallage() As Boolean
        Get
            'Indique si une isolation des parois existe
            Return x_Dallage
        End Get
        Set(ByVal value As Boolean)
            x_Dallage = value
        End Set
    End Property

End Class
