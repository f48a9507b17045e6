''' <summary>
''' The project shown in E204, as E203 and E205 hand it on. Every field is a String.
''' </summary>
Public Class ProjectData
    '案件担当者
    Private _employeeName As String
    ''' <summary>
    ''' Each property returns Nothing until set and stores its text unchanged; no field is checked
    ''' against another field or against the database.
    ''' </summary>
    Public Property employeeName() As String
        Get
            Return _employeeName
        End Get
        Set(ByVal Value As String)
            _employeeName = value
        End Set
    End Property
    '顧客名
    Private _clientName As String
    Public Property clientName() As String
        Get
            Return _clientName
        End Get
        Set(ByVal Value As String)
            _clientName = value
        End Set
    End Property
    '業種
    Private _clientType As String
    Public Property clientType() As String
        Get
            Return _clientType
        End Get
        Set(ByVal Value As String)
            _clientType = value
        End Set
    End Property
    '案件名
    Private _projectName As String
    Public Property projectName() As String
        Get
            Return _projectName
        End Get
        Set(ByVal Value As String)
            _projectName = value
        End Set
    End Property
    '事業所名
    Private _branchName As String
    Public Property branchName() As String
        Get
            Return _branchName
        End Get
        Set(ByVal Value As String)
            _branchName = value
        End Set
    End Property
    '受注予定月
    Private _orderDate As String
    ''' <summary>
    ''' The order month is kept as text, so no format is enforced, and comparing two values compares
    ''' characters; text order matches time order only when every value uses the same zero-padded,
    ''' year-first format.
    ''' </summary>
    Public Property orderDate() As String
        Get
            Return _orderDate
        End Get
        Set(ByVal Value As String)
            _orderDate = value
        End Set
    End Property
    '進捗度
    Private _progress As String
    Public Property progress() As String
        Get
            Return _progress
        End Get
        Set(ByVal Value As String)
            _progress = value
        End Set
    End Property
    '受注確率
    Private _probability As String
    ''' <summary>
    ''' Progress and probability are text as well, so any number in them has to be parsed before
    ''' arithmetic, and an empty or Nothing value gives no number.
    ''' </summary>
    Public Property probability() As String
        Get
            Return _probability
        End Get
        Set(ByVal Value As String)
            _probability = value
        End Set
    End Property
    '受注商品
    Private _productName As String
    Public Property productName() As String
        Get
            Return _productName
        End Get
        Set(ByVal Value As String)
            _productName = value
        End Set
    End Property
    '受注金額
    Private _salesAmount As String
    ''' <summary>
    ''' Amounts are text, so comparing or sorting them as strings puts "900" after "1000"; convert
    ''' both to numbers first.
    ''' </summary>
    Public Property salesAmount() As String
        Get
            Return _salesAmount
        End Get
        Set(ByVal Value As String)
            _salesAmount = value
        End Set
    End Property
    '見積金額
    Private _quoteAmount As String
    Public Property quoteAmount() As String
        Get
            Return _quoteAmount
        End Get
        Set(ByVal Value As String)
            _quoteAmount = value
        End Set
    End Property
    '案件pk
    Private _projectPk As String
    ''' <summary>
    ''' The two keys are held as text too, so a key read from an integer column arrives as its
    ''' digits, e.g. 7 as "7", and "7" and "07" compare as different keys.
    ''' </summary>
    Public Property projectPk() As String
        Get
            Return _projectPk
        End Get
        Set(ByVal Value As String)
            _projectPk = value
        End Set
    End Property
    '顧客pk
    Private _clientPk As String
    Public Property clientPk() As String
        Get
            Return _clientPk
        End Get
        Set(ByVal Value As String)
            _clientPk = value
        End Set
    End Property
    '進捗課題
    Private _challenge As String
    Public Property challenge() As String
        Get
            Return _challenge
        End Get
        Set(ByVal Value As String)
            _challenge = value
        End Set
    End Property
End Class
