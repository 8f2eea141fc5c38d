''' <summary>
''' Classe représentant la parois au sol du bâtiment
''' </summary>
Public Class ClsParoiSol
    Inherits ClsParoi
    'Pour indiquer si une isolation des parois existe-ou-PAS
    Private x_Dallage As Boolean = False

    ''' <summary>
    ''' This property is read-only. Aire, Uth and θext, and their checks, come unchanged from
    ''' ClsParoi.
    ''' </summary>
    Public ReadOnly Property Dallage() As Boolean
        Get
            'Indique si une isolation des parois existe
            Return x_Dallage
        End Get
    End Property

End Class
