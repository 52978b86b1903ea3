''' <summary>
''' Holds one antibiotic's code, name, alias, minimum value, minimum range, creating user, and the
''' AntiSesnsitiveRange, AntiModSesnsitiveRange and AntiResistiveRange strings. Every property is a
''' plain get and set over its own private field, with no checks or conversion, so null, empty or
''' malformed values are stored and returned exactly as given.
''' </summary>
Public Class AntibioticList

    Private _AntibioticCode As String
    Private _AntibioticName As String
    Private _AntibioticAlias As String
    ''' <summary>
    ''' The minimums are stored as text and nothing here parses them, so any caller that compares
    ''' them as numbers must convert them first and handle text that does not parse.
    ''' </summary>
    Private _AntibioticValueMinimum As String
    Private _AntibioticRangeMinimum As String
    Private _AntibioticCreatedUser As String
    ''' <summary>
    ''' These three range fields share the misspelled names of their properties, so rename both
    ''' together and update every caller that uses the property names.
    ''' </summary>
    Private _AntiSesnsitiveRange As String
    Private _AntiModSesnsitiveRange As String
    Private _AntiResistiveRange As String




    Public Property AntibioticCode() As String
        Get
            Return _AntibioticCode
        End Get
        Set(ByVal value As String)
            _AntibioticCode = value
        End Set
    End Property


    Public Property AntibioticName() As String
        Get
            Return _AntibioticName
        End Get
        Set(ByVal value As String)
            _AntibioticName = value
        End Set
    End Property

    Public Property AntibioticAlias() As String
        Get
            Return _AntibioticAlias
        End Get
        Set(ByVal value As String)
            _AntibioticAlias = value
        End Set
    End Property


    Public Property AntibioticValueMinimum() As String
        Get
            Return _AntibioticValueMinimum
        End Get
        Set(ByVal value As String)
            _AntibioticValueMinimum = value
        End Set
    End Property

    Public Property AntibioticRangeMinimum() As String
        Get
            Return _AntibioticRangeMinimum
        End Get
        Set(ByVal value As String)
            _AntibioticRangeMinimum = value
        End Set
    End Property

    Public Property AntibioticCreatedUser() As String
        Get
            Return _AntibioticCreatedUser
        End Get
        Set(ByVal value As String)
            _AntibioticCreatedUser = value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts any string without checking it against the other two ranges, so
    ''' overlapping or out-of-order ranges are not caught here.
    ''' </summary>
    Public Property AntiSesnsitiveRange() As String
        Get
            Return _AntiSesnsitiveRange
        End Get
        Set(ByVal value As String)
            _AntiSesnsitiveRange = value
        End Set
    End Property

    Public Property AntiModSesnsitiveRange() As String
        Get
            Return _AntiModSesnsitiveRange
        End Get
        Set(ByVal value As String)
            _AntiModSesnsitiveRange = value
        End Set
    End Property

    Public Property AntiResistiveRange() As String
        Get
            Return _AntiResistiveRange
        End Get
        Set(ByVal value As String)
            _AntiResistiveRange = value
        End Set
    End Property

End Class
