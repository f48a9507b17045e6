''' <summary>
''' One product of the proposal wizard E206 and its detail E208. Every field is a String.
''' </summary>
Public Class ProductData
    '商品pk
    Private _pk As String
    ''' <summary>
    ''' Each property returns Nothing until set and keeps whatever text it is given; none is checked
    ''' or trimmed.
    ''' </summary>
    Public Property pk() As String
        Get
            Return _pk
        End Get
        Set(ByVal Value As String)
            _pk = value
        End Set
    End Property
    '商品名
    Private _name As String
    Public Property name() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            _name = value
        End Set
    End Property
    '提案領域
    Private _range As String
    Public Property range() As String
        Get
            Return _range
        End Get
        Set(ByVal Value As String)
            _range = value
        End Set
    End Property
    '画像
    Private _image As String
    ''' <summary>
    ''' E208 appends this value to Application.StartupPath after turning each "\" into the platform
    ''' separator, so it must begin with a backslash: "\img\a.png" gives StartupPath &amp;
    ''' "/img/a.png" on Linux; left Nothing, E208's load throws NullReferenceException.
    ''' </summary>
    Public Property image() As String
        Get
            Return _image
        End Get
        Set(ByVal Value As String)
            _image = value
        End Set
    End Property
    '画像名称
    Private _imageName As String
    Public Property imageName() As String
        Get
            Return _imageName
        End Get
        Set(ByVal Value As String)
            _imageName = value
        End Set
    End Property
    'キャッチフレーズ1
    Private _catch1 As String
    ''' <summary>
    ''' E208 shows name, catch1, catch2 and catch3 in TextBox1 to TextBox4 in that order.
    ''' </summary>
    Public Property catch1() As String
        Get
            Return _catch1
        End Get
        Set(ByVal Value As String)
            _catch1 = value
        End Set
    End Property
    'キャッチフレーズ2
    Private _catch2 As String
    Public Property catch2() As String
        Get
            Return _catch2
        End Get
        Set(ByVal Value As String)
            _catch2 = value
        End Set
    End Property
    'キャッチフレーズ3
    Private _catch3 As String
    Public Property catch3() As String
        Get
            Return _catch3
        End Get
        Set(ByVal Value As String)
            _catch3 = value
        End Set
    End Property
End Class
