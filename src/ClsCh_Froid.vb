''' <summary>
''' Chambre Froide.
''' </summary>
Public Class ClsCh_Froid
    '-INTEGER
    Private x_Ventnb As Integer     'NOMBRE TOTAL de VENTILATEUR
    Private x_PersoNb As Integer    'NOMBRE TOTAL de PERSONNEL
    Private x_Eclnb As Integer      'NOMBRE TOTAL de LUMINAIRE
    ''' <summary>
    ''' MursNb is checked only against negatives. Zero walls is stored like any other count.
    ''' </summary>
    Private x_MursNb As Integer     'NOMBRE TOTAL de MURS en considérant le MUR HORS FOND (Verticaux)

    ''' <summary>
    ''' The setter rejects only negatives. Any integer of 0 or above is stored as given, including 3
    ''' and higher, even though the comment lists only 0, 1 and 2. Whatever reads this field decides
    ''' what such values mean.
    ''' </summary>
    Private x_ModeCalculApport As Integer   'Mode de Calcul Apport : Valeur 1 pour Machine, 2 puissance Mach, 0 pas d’Apports (ligne 107) ONGLET 3
    ''' <summary>
    ''' The setter works like ModeCalculApport's and rejects only negatives. A value of 2 or more is
    ''' kept even though the comment describes only 1 and 0.
    ''' </summary>
    Private x_Service As Integer    'Service : Valeur 1 pour 24h/24 et 0 pour Arret la Nuit (ligne 169) ONGLETS 1&3
    ''' <summary>
    ''' The field is an Integer, so a fractional opening frequency cannot be held here. Only whole
    ''' numbers of 0 or above pass the setter.
    ''' </summary>
    Private x_Ouv_Porte As Integer 'Fréquence d'Ouverture de Porte dans (h) : Valeur 0.00 ou autre

    '-DOUBLE
    Private x_θint As Double    'APPORTS  : 0.00 THERMIQUES
    ''' <summary>
    ''' Hrbas and Hrhaut are validated independently. Each only has to be 0 or above. Nothing
    ''' enforces an upper limit or checks that Hrbas stays below Hrhaut.
    ''' </summary>
    Private x_Hrbas As Double   'APPORTS : 0.00 Humidité Relative Basse Hrbas
    Private x_Hrhaut As Double  'APPORTS : 0.00 Humidité Relative Haute Hrhaut
    ''' <summary>
    ''' GCheure, MachineFonctionnement and the H fields of the heating accessories are hours per
    ''' day. Their setters reject negatives but never cap at 24, so 30 is stored unchanged.
    ''' </summary>
    Private x_GCheure As Double  'GC H/J : 0.00 heures fonction J/24h
    ''' <summary>
    ''' VentRatio and VentPu are separate fields and neither setter reads the other. Setting one
    ''' leaves the other as it was.
    ''' </summary>
    Private x_VentRatio As Double  'VENT apport : 0.00 W/m²
    Private x_VentPu As Double  'VENT P/appareil : 0.00 W

    Private x_PersoTU As Double 'PERSON  : 0.00 TU : Temps Unitaire
    Private x_PersoPu As Double 'PERSON  : Pu Puissance Unitaire 0.00 W

    Private x_EclRatio As Double      'ECLAIRAGE ratio puissance/m² : 0.00
    Private x_EclPu As Double      'ECLAIRAGE P unitaire  : 0 - 200 W
    Private x_EclTemps As Double   'ECLAIRAGE Temps Unitaire : 0 indice

    Private x_machinePt As Double ' APPORTS +? : 0.01 Power Total
    Private x_MachineFonctionnement As Double ' APPORTS +? : 0.02 Temps de Fonctionnement en heures fonction J/24h

    Private x_GCpu As Double   'CLIMATISATION  : 0.00 Puissance Unitaire de Groupe de Condensation : G.C.

    Private x_RdegivragePt As Double  'R.Degivrage : 0.00 Puissance Totale
    Private x_RdegivrageH As Double   'R.Degivrage : 0.00 Temps (h) fonction J/24h

    Private x_CordonChauffantPortePt As Double  'Cordon Chauffant de Porte : 0.00 Puissance Totale
    Private x_CordonChauffantPorteH As Double   'Cordon Chauffant de Porte : 0.00 Temps (h) fonction J/24h

    Private x_RubChaufClapetPt As Double  'Ruban Chauffant Clapet : 0.00 Puissance Totale
    Private x_RubChaufClapetH As Double   'Ruban Chauffant Clapet : 0.00 Temps (h) fonction J/24h

    Private x_CordonChauffanttuyauPt As Double  'Cordon Chauffant tuyauterie externe : 0.00 Puissance Totale
    Private x_CordonChauffanttuyauH As Double   'Cordon Chauffant tuyauterie externe : 0.00 Temps (h) fonction J/24h
#Region "Propriétés"
    ''' <summary>
    ''' Every setter in this class follows the same pattern. A value below 0 throws an
    ''' ArgumentException with a French message, and the field keeps its previous value. Zero is
    ''' always accepted. Each field starts at zero, so a zero reading cannot tell an unset value
    ''' from one set to zero. Refence has no check and stays Nothing until it is set.
    ''' </summary>
    Public Property Refence As String

    ''' <summary>
    ''' θint is the only value in this class without a sign check. Room temperatures below 0 are
    ''' accepted, and any Double passes the setter.
    ''' </summary>
    Public Property θint() As Double
        Get
            Return x_θint
        End Get
        Set(ByVal value As Double)
            'La valeur de la température de la chambre froide doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la température de la chambre froide n'est pas numérique.")
            x_θint = value
        End Set
    End Property
    Public Property Hrbas() As Double
        Get
            Return x_Hrbas
        End Get
        Set(ByVal value As Double)
            'La valeur de l'Hrbas de la chambre froide doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de l'hygrométrie de la chambre froide n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur de l'hygrométrie de la chambre froide doit être positive.")
            x_Hrbas = value
        End Set
    End Property
    Public Property Hrhaut() As Double
        Get
            Return x_Hrhaut
        End Get
        Set(ByVal value As Double)
            'La valeur de l'Hrhaut de la chambre froide doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de l'hygrométrie de la chambre froide n'est pas numérique.")
            If value < 0 Then Throw New ArgumentException("La valeur de l'hygrométrie de la chambre froide doit être positive.")
            x_Hrhaut = value
        End Set
    End Property
    Public Property GCheure() As Double
        Get
            Return x_GCheure
        End Get
        Set(ByVal value As Double)
            'Le nombre d'heures de fonctionnement du groupe de condensation doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du nombre d'heures de fonctionnement du groupe de condensation n'est pas numérique.")
            'Le temps de fonctionnement du groupe de condensation doit-être positif.
            If value < 0 Then Throw New ArgumentException("La valeur du temps de fonctionnement du groupe de condensation doit être positive.")
            x_GCheure = value
        End Set
    End Property
    Public Property GCpu() As Double
        Get
            Return x_GCpu
        End Get
        Set(ByVal value As Double)
            'La puissance du groupe de condensation doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La puissance du groupe de condensation n'est pas numérique.")
            'La puissance du groupe de condensation doit-être positif.
            If value < 0 Then Throw New ArgumentException("La puissance du groupe de condensation doit être positive.")
            x_GCpu = value
        End Set
    End Property

    ''' <summary>
    ''' The setter only guards against negatives. It does not reject a mode that no calculation
    ''' recognises.
    ''' </summary>
    Public Property ModeCalculApport() As Integer
        Get
            Return x_ModeCalculApport
        End Get
        Set(ByVal value As Integer)
            'La valeur de la valeur Mode de Calcul doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du Mode de Calcul Apport n'est pas numérique.")
            'La valeur de la valeur Mode de Calcul doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du Mode de Calcul Apport doit être positive.")
            x_ModeCalculApport = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as an Integer. Besides 0 and 1, any larger value is kept as it is.
    ''' </summary>
    Public Property Service() As Integer
        Get
            Return x_Service
        End Get
        Set(ByVal value As Integer)
            'La valeur de la valeur Service doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du Service n'est pas numérique.")
            'La valeur de la valeur Service doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du Service doit être positive.")
            x_Service = value
        End Set
    End Property

    Public Property MursNb() As Integer
        Get
            Return x_MursNb
        End Get
        Set(ByVal value As Integer)
            'La valeur du Nombre Total de Murs doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("Le nombre total de murs n'est pas numérique.")
            'La valeur du Nombre Total de Murs doit-être positive.
            If value < 0 Then Throw New ArgumentException("Le nombre total de murs doit être positif.")
            x_MursNb = value
        End Set
    End Property
    'VENT  : 0.00 W/m² ratio de puissance 

    Public Property VentRatio() As Double
        Get
            Return x_VentRatio
        End Get
        Set(ByVal value As Double)
            'La valeur du ratio puissance/m² ventilateur doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du ratio puissance/m² ventilateur n'est pas numérique.")
            'La valeur du ratio puissance/m² ventilateur doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du ratio puissance/m² ventilateur doit être positive.")
            x_VentRatio = value
        End Set
    End Property

    ''' <summary>
    ''' Ventnb, PersoNb and Eclnb are Integer counts. Zero is accepted and is also the initial
    ''' value.
    ''' </summary>
    Public Property Ventnb() As Integer
        Get
            Return x_Ventnb
        End Get
        Set(ByVal value As Integer)
            'La valeur de la valeur du nombre total de ventilateurs doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du nombre total de ventilateurs n'est pas numérique.")
            'La valeur de la valeur du nombre total de ventilateurs doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du nombre total de ventilateurs doit être positive.")
            x_Ventnb = value
        End Set
    End Property
    'VE.P/appareil : 0.00 W
    Public Property VentPu() As Double
        Get
            Return x_VentPu
        End Get
        Set(ByVal value As Double)
            'La valeur de la Puissance Unitaire des Ventilateurs des évaporateurs doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la puissance unitaire des ventilateurs des évaporateurs n'est pas numérique.")
            'La valeur de la Puissance Unitaire des Ventilateurs des évaporateurs doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la puissance unitaire des ventilateurs des évaporateurs doit être positive.")
            x_VentPu = value
        End Set
    End Property

    Public Property PersoNb() As Integer
        Get
            Return x_PersoNb
        End Get
        Set(ByVal value As Integer)
            'La valeur de la valeur du nombre total de personnes doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du nombre total de personnes n'est pas numérique.")
            'La valeur de la valeur du nombre total de personnes doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du nombre total de personnes doit être positive.")
            x_PersoNb = value
        End Set
    End Property
    ''' <summary>
    ''' PersoTU and PersoPu are validated separately. A non-zero power with a zero time, or the
    ''' reverse, is accepted.
    ''' </summary>
    Public Property PersoTU() As Double
        Get
            Return x_PersoTU
        End Get
        Set(ByVal value As Double)
            'La valeur du temps unitaire par personne doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du temps unitaire par personne n'est pas numérique.")
            'La valeur du temps unitaire par personne doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du temps unitaire par personne doit être positive.")
            x_PersoTU = value
        End Set
    End Property
    Public Property PersoPu() As Double
        Get
            Return x_PersoPu
        End Get
        Set(ByVal value As Double)
            'La valeur de la Puissance Unitaire par Personne doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la puissance unitaire des personnes n'est pas numérique.")
            'La valeur de la Puissance Unitaire par Personne doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la puissance unitaire des personnes doit être positive.")
            x_PersoPu = value
        End Set
    End Property

    ''' <summary>
    ''' EclRatio, Eclnb, EclPu and EclTemps are validated separately. No setter compares one
    ''' lighting value with another.
    ''' </summary>
    Public Property EclRatio() As Double
        Get
            Return x_EclRatio
        End Get
        Set(ByVal value As Double)
            'La valeur du ratio puissance/m² De l'éclairage doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du ratio puissance/m² de l'éclairage n'est pas numérique.")
            'La valeur du ratio puissance/m² De l'éclairage doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du ratio puissance/m² de l'éclairage doit être positive.")
            x_EclRatio = value
        End Set
    End Property
    '-Integer
    Public Property Eclnb() As Integer
        Get
            Return x_Eclnb
        End Get
        Set(ByVal value As Integer)
            'La valeur de la valeur du nombre total de luminaires doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du nombre total de luminaires n'est pas numérique.")
            'La valeur de la valeur du nombre total de luminaires doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du nombre total de luminaires doit être positive.")
            x_Eclnb = value
        End Set
    End Property

    ''' <summary>
    ''' Only a lower bound of 0 is enforced here. The 200 W named beside the field is not checked.
    ''' </summary>
    Public Property EclPu() As Double
        Get
            Return x_EclPu
        End Get
        Set(ByVal value As Double)
            'La valeur de la Puissance Unitaire des luminaires doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la puissance unitaire des luminaires n'est pas numérique.")
            'La valeur de la Puissance Unitaire des luminaires doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la puissance unitaire des luminaires doit être positive.")
            x_EclPu = value
        End Set
    End Property
    Public Property EclTemps() As Double
        Get
            Return x_EclTemps
        End Get
        Set(ByVal value As Double)
            'La valeur du temps d'éclairage doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du temps d'éclairage n'est pas numérique.")
            'La valeur du temps d'éclairage doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du temps d'éclairage doit être positive.")
            x_EclTemps = value
        End Set
    End Property

    'x_machinePt = puissance totale des machines fonctionnant, ligne 108 onglet 2
    Public Property MachinePt() As Double
        Get
            Return x_machinePt
        End Get
        Set(ByVal value As Double)
            'La valeur de la puissance totale des machines doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la puissance totale des machines n'est pas numérique.")
            'La valeur de la puissance totale des machines doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la puissance totale des machines doit être positive.")
            x_machinePt = value
        End Set
    End Property
    'x_MachineFonctionnement = temps de fonctionnement en (h) fction J/24 de cette ligne 108 onglet 2
    Public Property MachineFonctionnement() As Double
        Get
            Return x_MachineFonctionnement
        End Get
        Set(ByVal value As Double)
            'La valeur du temps de fonctionnement des machines doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du temps de fonctionnement des machines n'est pas numérique.")
            'La valeur du temps de fonctionnement des machines doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du temps de fonctionnement des machines doit être positive.")
            x_MachineFonctionnement = value
        End Set
    End Property
    'Ouv_Porte=    Fréquence d'Ouverture de Porte

    Public Property Ouv_Porte() As Integer
        Get
            Return x_Ouv_Porte
        End Get
        Set(ByVal value As Integer)
            'La valeur de la Frequence d'Ouverture doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la fréquence d'ouverture n'est pas numérique.")
            'La valeur de la Frequence d'Ouverture doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la fréquence d'ouverture de porte doit être positive.")
            x_Ouv_Porte = value
        End Set
    End Property

    ''' <summary>
    ''' Each heating accessory (defrost resistance, door heating cord, valve heating tape, pipe
    ''' heating cord) has a Pt and H pair. Each half is set and checked on its own, so a power with
    ''' zero hours, or hours with zero power, is stored without complaint.
    ''' </summary>
    Public Property RdegivragePt() As Double
        Get
            Return x_RdegivragePt
        End Get
        Set(ByVal value As Double)
            'La valeur de la puissance totale des réistances de dégivrage doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la puissance totale des réistances de dégivrage n'est pas numérique.")
            'La valeur de la puissance totale des réistances de dégivrage doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la puissance totale des réistances de dégivrage doit être positive.")
            x_RdegivragePt = value
        End Set
    End Property

    Public Property RdegivrageH() As Double
        Get
            Return x_RdegivrageH
        End Get
        Set(ByVal value As Double)
            'La valeur du temps de fonctionnement des réistances de dégivrage doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du temps de fonctionnement des réistances de dégivrage n'est pas numérique.")
            'La valeur du temps de fonctionnement des réistances de dégivrage doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du temps de fonctionnement des réistances de dégivrage doit être positive.")
            x_RdegivrageH = value
        End Set
    End Property

    Public Property CordonChauffantPortePt() As Double
        Get
            Return x_CordonChauffantPortePt
        End Get
        Set(ByVal value As Double)
            'La valeur de la puissance totale du Cordon Chauffant de Porte doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la puissance totale du Cordon Chauffant de Porte n'est pas numérique.")
            'La valeur de la puissance totale du Cordon Chauffant de Porte doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la puissance totale du Cordon Chauffant de Porte doit être positive.")
            x_CordonChauffantPortePt = value
        End Set
    End Property

    Public Property CordonChauffantPorteH() As Double
        Get
            Return x_CordonChauffantPorteH
        End Get
        Set(ByVal value As Double)
            'La valeur du temps de fonctionnement du Cordon Chauffant de Porte doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du temps de fonctionnement du Cordon Chauffant de Porte n'est pas numérique.")
            'La valeur du temps de fonctionnement du Cordon Chauffant de Porte doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du temps de fonctionnement du Cordon Chauffant de Porte doit être positive.")
            x_CordonChauffantPorteH = value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as the other Pt properties: 0 or above, no upper bound.
    ''' </summary>
    Public Property RubChaufClapetPt() As Double
        Get
            Return x_RubChaufClapetPt
        End Get
        Set(ByVal value As Double)
            'La valeur de la puissance totale du Ruban Chauffant du Clapet Isopression doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la puissance totale du ruban chauffant du clapet isopression n'est pas numérique.")
            'La valeur de la puissance totale du Ruban Chauffant du Clapet Isopression doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la puissance totale du ruban chauffant du clapet isopressione doit être positive.")
            x_RubChaufClapetPt = value
        End Set
    End Property
    'Ajout le 18/10/2017

    Public Property RubChaufClapetH() As Double
        Get
            Return x_RubChaufClapetH
        End Get
        Set(ByVal value As Double)
            'La valeur du temps de fonctionnement du Ruban Chauffant du Clapet Isopression doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du temps de fonctionnement du ruban chauffant du clapet isopression n'est pas numérique.")
            'La valeur du temps de fonctionnement du Ruban Chauffant du Clapet Isopression doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du temps de fonctionnement du ruban chauffant du clapet isopression doit être positive.")
            x_RubChaufClapetH = value
        End Set
    End Property

    Public Property CordonChauffanttuyauPt() As Double
        Get
            Return x_CordonChauffanttuyauPt
        End Get
        Set(ByVal value As Double)
            'La valeur de la puissance totale du Cordon Chauffant de tuyauterie doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur de la puissance totale du Cordon Chauffant de tuyauterie n'est pas numérique.")
            'La valeur de la puissance totale du Cordon Chauffant de tuyauterie doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur de la puissance totale du Cordon Chauffant de tuyauterie doit être positive.")
            x_CordonChauffanttuyauPt = value
        End Set
    End Property

    Public Property CordonChauffanttuyauH() As Double
        Get
            Return x_CordonChauffanttuyauH
        End Get
        Set(ByVal value As Double)
            'La valeur du temps de fonctionnement du Cordon Chauffant de tuyauterie doit-être numérique.
            If IsNumeric(value) = False Then Throw New ArgumentException("La valeur du temps de fonctionnement du Cordon Chauffant de tuyauterie n'est pas numérique.")
            'La valeur du temps de fonctionnement du Cordon Chauffant de tuyauterie doit-être positive.
            If value < 0 Then Throw New ArgumentException("La valeur du temps de fonctionnement du Cordon Chauffant de tuyauterie doit être positive.")
            x_CordonChauffanttuyauH = value
        End Set
    End Property

#End Region
End Class
