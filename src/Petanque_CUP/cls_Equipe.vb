' A plain data holder for one team entry: an id, a team number, up to three player names with
' matching licence strings, a shared club and a registration-paid flag. It can be built empty and
' filled through its properties, or filled all at once by the full constructor. The paid flag is
' kept as a Boolean but read and written as text.
Namespace Petanque_CUP
Public Class cls_Equipe
    Private _Id As Integer
    Private _Equipe As Integer
    Private _Nom_1 As String
    Private _Nom_2 As String
    Private _Nom_3 As String
    Private _Club As String
    Private _Lic_1 As String
    Private _Lic_2 As String
    Private _Lic_3 As String
    Private _PaieInscription As Boolean

    ''' <summary>
    ''' Leaves the numeric fields at 0, the strings as Nothing and the paid flag False until
    ''' properties are set.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Arguments map by position: Team fills the team number and PlayersClub sets one club shared
    ''' by all three players.
    ''' </summary>
    Public Sub New(Id As Integer, Team As Integer, Name_1 As String, Name_2 As String, Name_3 As String, PlayersClub As String, Lic_J1 As String, Lic_J2 As String, Lic_J3 As String, PaieInscription As Boolean)
        _Id = Id
        _Equipe = Team
        _Nom_1 = Name_1
        _Nom_2 = Name_2
        _Nom_3 = Name_3
        _Club = PlayersClub
        _Lic_1 = Lic_J1
        _Lic_2 = Lic_J2
        _Lic_3 = Lic_J3
        _PaieInscription = PaieInscription
    End Sub


    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
        End Set
    End Property


    Public Property Equipe() As Integer
        Get
            Return _Equipe
        End Get
        Set(value As Integer)
            _Equipe = value
        End Set
    End Property

    Public Property Nom_1() As String
        Get
            Return _Nom_1
        End Get
        Set(value As String)
            _Nom_1 = value
        End Set
    End Property

    Public Property Nom_2() As String
        Get
            Return _Nom_2
        End Get
        Set(value As String)
            _Nom_2 = value
        End Set
    End Property

    Public Property Nom_3() As String
        Get
            Return _Nom_3
        End Get
        Set(value As String)
            _Nom_3 = value
        End Set
    End Property

    Public Property Club() As String
        Get
            Return _Club
        End Get
        Set(value As String)
            _Club = value
        End Set
    End Property
    Public Property Lic_1() As String
        Get
            Return _Lic_1
        End Get
        Set(value As String)
            _Lic_1 = value
        End Set
    End Property
    Public Property Lic_2() As String
        Get
            Return _Lic_2
        End Get
        Set(value As String)
            _Lic_2 = value
        End Set
    End Property
    Public Property Lic_3() As String
        Get
            Return _Lic_3
        End Get
        Set(value As String)
            _Lic_3 = value
        End Set
    End Property
    ''' <summary>
    ''' Reading gives "True" or "False" through CStr; writing parses with CBool, so "True" or "1"
    ''' sets the flag, "0" clears it, and other text throws an InvalidCastException.
    ''' </summary>
    Public Property PaieInscription() As String
        Get
            Return CStr(_PaieInscription)
        End Get
        Set(value As String)
            _PaieInscription = CBool(value)
        End Set
    End Property


End Class
End Namespace
