''' <summary>
''' The signed-in employee, as E203 loads it from the employee table. Every field is a String.
''' </summary>
Public Class EmployeeData
    '社員pk
    Private _pk As String
    ''' <summary>
    ''' Like every property of this class, pk only passes its backing field through: the setter
    ''' keeps Nothing, empty or padded text unchanged, and an object not yet filled by Load returns
    ''' Nothing here.
    ''' </summary>
    Public Property pk() As String
        Get
            Return _pk
        End Get
        Set(ByVal Value As String)
            ' VB ignores case in names, so Value and value are one identifier and this stores the
            ' setter's argument; the same holds for every setter below.
            _pk = value
        End Set
    End Property
    'ログインID
    Private _id As String
    Public Property id() As String
        Get
            Return _id
        End Get
        Set(ByVal Value As String)
            _id = value
        End Set
    End Property
    '氏名
    Private _name As String
    Public Property name() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            _name = value
        End Set
    End Property
    '会社名
    Private _companyName As String
    Public Property companyName() As String
        Get
            Return _companyName
        End Get
        Set(ByVal Value As String)
            _companyName = value
        End Set
    End Property
    '支店名
    Private _branchName As String
    Public Property branchName() As String
        Get
            Return _branchName
        End Get
        Set(ByVal Value As String)
            _branchName = value
        End Set
    End Property
    'パスワード
    Private _password As String
    Public Property password() As String
        Get
            Return _password
        End Get
        Set(ByVal Value As String)
            _password = value
        End Set
    End Property
    '郵便番号
    Private _zipCode As String
    Public Property zipCode() As String
        Get
            Return _zipCode
        End Get
        Set(ByVal Value As String)
            _zipCode = value
        End Set
    End Property
    '住所
    Private _address As String
    Public Property address() As String
        Get
            Return _address
        End Get
        Set(ByVal Value As String)
            _address = value
        End Set
    End Property
    'TEL
    Private _tel As String
    Public Property tel() As String
        Get
            Return _tel
        End Get
        Set(ByVal Value As String)
            _tel = value
        End Set
    End Property
    'FAX
    Private _fax As String
    Public Property fax() As String
        Get
            Return _fax
        End Get
        Set(ByVal Value As String)
            _fax = value
        End Set
    End Property
    '携帯番号
    Private _cellPhone As String
    Public Property cellPhone() As String
        Get
            Return _cellPhone
        End Get
        Set(ByVal Value As String)
            _cellPhone = value
        End Set
    End Property
    'Email
    Private _email As String
    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal Value As String)
            _email = value
        End Set
    End Property
    '秘密の質問（質問）
    Private _question As String
    Public Property question() As String
        Get
            Return _question
        End Get
        Set(ByVal Value As String)
            _question = value
        End Set
    End Property
    '秘密の質問（回答）
    Private _answer As String
    Public Property answer() As String
        Get
            Return _answer
        End Get
        Set(ByVal Value As String)
            _answer = value
        End Set
    End Property
    ''' <summary>
    ''' Fills every field from a row of the employee table.
    ''' </summary>
    Public Sub Load(ByVal row As DataRow)
        ' Each column is read by name and converted to String on assignment, so a numeric cell
        ' such as 12 becomes "12"; a column missing from the row's table makes the DataRow indexer
        ' throw ArgumentException, and a NULL cell (DBNull) cannot convert to String and throws
        ' InvalidCastException.
        pk = row("pk")
        id = row("ID")
        name = row("氏名")
        companyName = row("会社名")
        branchName = row("支店名")
        password = row("パスワード")
        ' The assignments run top to bottom with no rollback, so if a later column throws, the
        ' fields before it already hold this row's values while the rest keep what they had before
        ' the call.
        zipCode = row("郵便番号")
        address = row("住所")
        tel = row("TEL")
        fax = row("FAX")
        cellPhone = row("携帯番号")
        email = row("Email")
        ' These two column names use full-width parentheses （ ）, so a table header written with
        ' ASCII ( ) would not match and the indexer would throw.
        question = row("秘密の質問（質問）")
        answer = row("秘密の質問（回答）")
    End Sub
End Class
