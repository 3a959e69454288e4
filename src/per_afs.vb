''' <summary>
''' Holds one row of six Double amounts and five String values as a mutable record, filled either
''' through the eleven-argument constructor or through the property setters and read back through
''' matching getters. No member computes, validates or links any value.
''' </summary>
Public Class per_afs
    Private _groep As String
    Private _periode1 As Double
    Private _periode2 As Double
    Private _saldo As Double
    ''' <summary>
    ''' The fields ending in c are a second set of three amounts, stored apart from the first three
    ''' and never compared with them.
    ''' </summary>
    Private _periode1c As Double
    Private _periode2c As Double
    Private _saldoc As Double
    Private _vw As String
    Private _vwoms As String
    Private _bal As String
    Private _baloms As String

    ''' <summary>
    ''' Leaves every String as Nothing and every Double as 0, so the setters must fill the object
    ''' before its strings are used.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property groep() As String
        Get
            Return _groep
        End Get
        Set(ByVal Value As String)
            _groep = Value
        End Set
    End Property
    Public Property periode1() As Double
        Get
            Return _periode1
        End Get
        Set(ByVal Value As Double)
            _periode1 = Value
        End Set
    End Property
    Public Property periode2() As Double
        Get
            Return _periode2
        End Get
        Set(ByVal Value As Double)
            _periode2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting saldo does not change periode1 or periode2, and setting those does not change saldo:
    ''' after periode1 = 3 and periode2 = 4, saldo still returns its earlier value.
    ''' </summary>
    Public Property saldo() As Double
        Get
            Return _saldo
        End Get
        Set(ByVal Value As Double)
            _saldo = Value
        End Set
    End Property
    Public Property periode1c() As Double
        Get
            Return _periode1c
        End Get
        Set(ByVal Value As Double)
            _periode1c = Value
        End Set
    End Property
    Public Property periode2c() As Double
        Get
            Return _periode2c
        End Get
        Set(ByVal Value As Double)
            _periode2c = Value
        End Set
    End Property
    Public Property saldoc() As Double
        Get
            Return _saldoc
        End Get
        Set(ByVal Value As Double)
            _saldoc = Value
        End Set
    End Property
    Public Property vw() As String
        Get
            Return _vw
        End Get
        Set(ByVal Value As String)
            _vw = Value
        End Set
    End Property
    Public Property vwoms() As String
        Get
            Return _vwoms
        End Get
        Set(ByVal Value As String)
            _vwoms = Value
        End Set
    End Property
    Public Property bal() As String
        Get
            Return _bal
        End Get
        Set(ByVal Value As String)
            _bal = Value
        End Set
    End Property
    Public Property baloms() As String
        Get
            Return _baloms
        End Get
        Set(ByVal Value As String)
            _baloms = Value
        End Set
    End Property

    ''' <summary>
    ''' Arguments are matched to fields by position, so swapping two Double arguments still compiles
    ''' and stores the values under the wrong properties.
    ''' </summary>
    Public Sub New(ByVal groep As String, ByVal periode1 As Double, ByVal periode2 As Double, ByVal saldo As Double, ByVal periode1c As Double, ByVal periode2c As Double, ByVal saldoc As Double, ByVal vw As String, ByVal vwoms As String, ByVal bal As String, ByVal baloms As String)
        _groep = groep
        _periode1 = periode1
        _periode2 = periode2
        _saldo = saldo
        _periode1c = periode1c
        _periode2c = periode2c
        _saldoc = saldoc
        _vw = vw
        _vwoms = vwoms
        _bal = bal
        _baloms = baloms
    End Sub
End Class
