''' <summary>
''' One scenario sentence of the proposal wizard E206. Every field is a String.
''' </summary>
Public Class ScenarioData
    'シナリオpk
    Private _pk As String
    Public Property pk() As String
        Get
            Return _pk
        End Get
        Set(ByVal Value As String)
            _pk = value
        End Set
    End Property
    '分野
    Private _kind As String
    Public Property kind() As String
        Get
            Return _kind
        End Get
        Set(ByVal Value As String)
            _kind = value
        End Set
    End Property
    '文
    Private _sentence As String
    Public Property sentence() As String
        Get
            Return _sentence
        End Get
        Set(ByVal Value As String)
            _sentence = value
        End Set
    End Property
    '点数
    Private _point As String
    Public Property point() As String
        Get
            Return _point
        End Get
        Set(ByVal Value As String)
            _point = value
        End Set
    End Property
End Class
