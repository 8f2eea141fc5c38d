Imports System.Math

''' <summary>
''' Classe représentant un produit stocké.
''' </summary>
Public Class ClsProduit
    Private x_θp As Double
    'x_Cpav<0 indique que le produit ne passe pas par la congélation et représente la valeur de la Chaleur 
    'Massique du produit (supérieur à la congélation).
    Private x_Cpav As Double
    ''' <summary>
    ''' This field is written through Cpap, which rejects negatives in the same way as Cpav.
    ''' </summary>
    Private x_Cpap As Double      '   x_Cpap<0 est la valeur de la Chaleur Massique du produit (inférieur à la congélation).
    Private x_mp As Double
    'x_mp représente la quantité horaire de produit à congeler.pour produit qui ne fait pas ds l''air froid
    Private x_mpcal As Double
    Private x_lc As Double
    Private x_dp As Double
    Private x_θpc As Double

    ''' <summary>
    ''' ProdUnite's setter rejects only negatives. A 0, or a code beyond the listed units, is stored
    ''' as given.
    ''' </summary>
    Private x_ProdUnite As Integer    ' x_ProdUnite nature de l'unité de mesure (m3=1, kg=2).
    Public Property Nom As String


#Region "Propriétés"
    ''' <summary>
    ''' θp and θpc are the only product values without a sign check, so temperatures below 0 are
    ''' accepted.
    ''' </summary>
    Public Property θp As Double
        Get
            Return x_θp
        End Get
        Set(ByVal value As Double)
            'La valeur de la température du produit doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la température du produit n'est pas numérique.")
            x_θp = value
        End Set
    End Property
    Public Property Cpav() As Double
        Get
            Return x_Cpav
        End Get
        Set(ByVal value As Double)
            'La valeur de la Chaleur massique du produit doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la Chaleur massique du produit n'est pas numérique.")
            'La valeur de la Chaleur massique du produit doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la Chaleur massique du produit doit être positive.")
            x_Cpav = value
        End Set
    End Property

    Public Property Cpap() As Double
        Get
            Return x_Cpap
        End Get
        Set(ByVal value As Double)
            'La valeur de la Chaleur massique du produit doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la Chaleur massique du produit n'est pas numérique.")
            'La valeur de la Chaleur massique du produit doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la Chaleur massique du produit doit être positive.")
            x_Cpap = value
        End Set
    End Property

    Public Property mp() As Double
        Get
            Return x_mp
        End Get
        Set(ByVal value As Double)
            'La valeur de la quantité du produit doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la quantité du produit n'est pas numérique.")
            'La valeur de la quantité du produit doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la quantité du produit doit être positive.")
            x_mp = value
        End Set
    End Property

    Public Property lc() As Double
        Get
            Return x_lc
        End Get
        Set(ByVal value As Double)
            'La valeur de la Chaleur latente du produit doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la Chaleur latente du produit n'est pas numérique.")
            'La valeur de la Chaleur latente du produit doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la Chaleur latente du produit doit être positive.")
            x_lc = value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts a zero density. Only values below 0 are refused.
    ''' </summary>
    Public Property dp() As Double
        Get
            Return x_dp
        End Get
        Set(ByVal value As Double)
            'La valeur de la densite du produit doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la densite du produit n'est pas numérique.")
            'La valeur de la densite du produit doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la densité du produit doit être positive.")
            x_dp = value
        End Set
    End Property

    Public Property θpc() As Double
        Get 
            Return x_θpc
        End Get
        Set(ByVal value As Double)
            'La valeur de la Température de congélation du produit doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la Température de congélation du produit n'est pas numérique.")
            x_θpc = value
        End Set
    End Property

    Public Property ProdUnite() As Integer
        Get
            Return x_ProdUnite
        End Get
        Set(ByVal value As Integer)
            'La valeur d'index de l'unité déspécification de quantite : m3, kg, section doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur d'index de l'unité n'est pas numérique.")
            'La valeur d'index de l'unité déspécification de quantite : m3, kg, section doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur d'index de l'unité doit être positive.")
            x_ProdUnite = value
        End Set
    End Property

    ''' <summary>
    ''' mpcal is validated like mp but stored separately. Setting one never changes the other.
    ''' </summary>
    Public Property mpcal() As Double
        Get
            Return x_mpcal
        End Get
        Set(ByVal value As Double)
            'La valeur de la quantité du produit doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la quantité du produit n'est pas numérique.")
            'La valeur de la quantité du produit doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la quantité du produit doit être positive.")
            x_mpcal = value
        End Set
    End Property

#End Region
End Class
