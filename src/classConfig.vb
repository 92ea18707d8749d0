''' <summary>
''' Holds a set of settings in private string fields behind public properties. Ping and Tick are
''' exposed as integers but kept as text, converted with CStr when set and CInt when read, while the
''' other properties store and return their strings unchanged. No property checks or trims its
''' value, so callers get back what they assigned.
''' </summary>
Public Class classConfig

    ''' <summary>
    ''' Only the Ping and Tick setters write _ping and _tick, each time with CStr of an Integer, so
    ''' these fields hold an integer's text form, e.g. 30 is stored as "30".
    ''' </summary>
    Private _ping As String
    Private _tick As String
    Private _smtp As String
    Private _from As String
    Private _to As String
    Private _cc As String
    Private _bcc As String
    Private _sleep As String
    Private _wake As String


    Public Property Ping() As Integer
        Get
            ' Reading parses the stored text back, so a Ping set to 30 reads as 30.
            Return CInt(_ping)
        End Get
        Set(ByVal Value As Integer)
            _ping = CStr(Value)
        End Set
    End Property

    Public Property Tick() As Integer
        Get
            Return CInt(_tick)
        End Get
        Set(ByVal Value As Integer)
            _tick = CStr(Value)
        End Set
    End Property

    Public Property SMTP() As String
        Get
            Return _smtp
        End Get
        Set(ByVal Value As String)
            _smtp = Value
        End Set
    End Property

    Public Property From() As String
        Get
            Return _from
        End Get
        Set(ByVal Value As String)
            _from = Value
        End Set
    End Property

    Public Property ToAddress() As String
        Get
            Return _to
        End Get
        Set(ByVal Value As String)
            _to = Value
        End Set
    End Property

    Public Property CC() As String
        Get
            Return _cc
        End Get
        Set(ByVal Value As String)
            _cc = Value
        End Set
    End Property

    Public Property BCC() As String
        Get
            Return _bcc
        End Get
        Set(ByVal Value As String)
            _bcc = Value
        End Set
    End Property

    Public Property Sleep() As String
        Get
            Return _sleep
        End Get
        Set(ByVal Value As String)
            _sleep = Value
        End Set
    End Property

    Public Property Wake() As String
        Get
            Return _wake
        End Get
        Set(ByVal Value As String)
            _wake = Value
        End Set
    End Property


End Class
