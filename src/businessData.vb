''' <summary>
''' Holds one business record as four string properties: business date, proposal, content summary
''' and progress. Each property is a plain get and set over its own backing field, with no
''' validation or conversion, so any value, including Nothing, is stored exactly as given.
''' </summary>
Public Class businessData
    '業務データ
    Private _businessDate As String
    Public Property businessDate() As String
        Get
            Return _businessDate
        End Get
        Set(ByVal Value As String)
            _businessDate = value
        End Set
    End Property
    '品目
    Private _proposal As String
    Public Property proposal() As String
        Get
            Return _proposal
        End Get
        Set(ByVal Value As String)
            _proposal = value
        End Set
    End Property
    '概要
    Private _content As String
    Public Property content() As String
        Get
            Return _content
        End Get
        Set(ByVal Value As String)
            _content = value
        End Set
    End Property
    '進捗
    Private _progress As String
    Public Property progress() As String
        Get
            Return _progress
        End Get
        Set(ByVal Value As String)
            _progress = value
        End Set
    End Property


End Class
