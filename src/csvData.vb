''' <summary>
''' Holds one record as a flat set of String properties, each a plain get/set over its own private
''' field with no validation, conversion or side effects. Scalar details such as client, project,
''' amounts, month and people come first. Fifteen numbered slots of four values each follow, then a
''' proposal date, kind, memo, six numbered client types and twenty numbered scenario values.
''' Nothing is computed or shared between instances; every field starts as Nothing and changes only
''' when its property is assigned, so calls can happen in any order. Numbers and dates are kept as
''' text and must be parsed by whoever needs them as values.
''' </summary>
Public Class csvData

    'クライアント名
    Private _clientName As String
    ''' <summary>
    ''' The getter and setter touch only the backing field, with no trimming, validation or change
    ''' notification, so any text assigned comes back unchanged, Nothing and empty strings included.
    ''' Every property in the class works the same way.
    ''' </summary>
    Public Property clientName() As String
        Get
            Return Me._clientName
        End Get
        Set(value As String)
            Me._clientName = value
        End Set
    End Property

    'クライアント分類
    Private _clientType As String
    ''' <summary>
    ''' Has no link to clientType1 through clientType6 further down; setting one never updates the
    ''' others, so code reading both must keep them in step itself.
    ''' </summary>
    Public Property clientType() As String
        Get
            Return Me._clientType
        End Get
        Set(value As String)
            Me._clientType = value
        End Set
    End Property

    'プロジェクト名
    Private _projectName As String
    ''' <summary>
    ''' An unset property holds Nothing, not an empty string. VB's = operator treats Nothing and ""
    ''' as equal, but calling an instance member such as .Length or .Trim() on an unset value throws
    ''' NullReferenceException.
    ''' </summary>
    Public Property projectName() As String
        Get
            Return Me._projectName
        End Get
        Set(value As String)
            Me._projectName = value
        End Set
    End Property

    'クライアント支社名
    Private _clientBranch As String
    ''' <summary>
    ''' No relation to clientName is enforced; either may be set or left unset on its own.
    ''' </summary>
    Public Property clientBranch() As String
        Get
            Return Me._clientBranch
        End Get
        Set(value As String)
            Me._clientBranch = value
        End Set
    End Property

    '特記事項
    Private _notes As String
    ''' <summary>
    ''' Free text is stored exactly as given, so embedded commas, quotes or line breaks survive;
    ''' code that writes this value into a delimited line has to quote or escape it.
    ''' </summary>
    Public Property notes() As String
        Get
            Return Me._notes
        End Get
        Set(value As String)
            Me._notes = value
        End Set
    End Property

    '確度
    Private _probability As String
    ''' <summary>
    ''' Kept as text rather than a number, so "80" and "high" are accepted alike. Integer.TryParse
    ''' is needed before any arithmetic or range check, and it returns False for the second.
    ''' </summary>
    Public Property probability() As String
        Get
            Return Me._probability
        End Get
        Set(value As String)
            Me._probability = value
        End Set
    End Property

    '商品
    Private _productName As String
    ''' <summary>
    ''' Independent of the per-slot proposal values below; nothing copies between them.
    ''' </summary>
    Public Property productName() As String
        Get
            Return Me._productName
        End Get
        Set(value As String)
            Me._productName = value
        End Set
    End Property

    '売上金額
    Private _saleAmount As String
    ''' <summary>
    ''' Amounts are strings, so string comparison runs character by character: "900" orders after
    ''' "1000" because '9' is greater than '1'. Convert to a number before sorting or summing.
    ''' </summary>
    Public Property saleAmount() As String
        Get
            Return Me._saleAmount
        End Get
        Set(value As String)
            Me._saleAmount = value
        End Set
    End Property

    '見積金額
    Private _quoteAmount As String
    ''' <summary>
    ''' Stored separately from saleAmount and never checked against it. A value such as "1,200" is
    ''' kept verbatim, and Integer.Parse rejects the comma under its default NumberStyles, so a
    ''' parse needs NumberStyles.AllowThousands or the comma removed.
    ''' </summary>
    Public Property quoteAmount() As String
        Get
            Return Me._quoteAmount
        End Get
        Set(value As String)
            Me._quoteAmount = value
        End Set
    End Property

    'いつ（月）努力
    Private _endMonth As String
    ''' <summary>
    ''' The month is whatever text was assigned, so "4" and "04" differ under string equality;
    ''' normalize both sides before comparing, for example by parsing to Integer.
    ''' </summary>
    Public Property endMonth() As String
        Get
            Return Me._endMonth
        End Get
        Set(value As String)
            Me._endMonth = value
        End Set
    End Property

    'チャレンジ
    Private _challenge As String
    ''' <summary>
    ''' Plain text with no allowed set of values; any flag-like meaning has to be decided by the
    ''' reader.
    ''' </summary>
    Public Property challenge() As String
        Get
            Return Me._challenge
        End Get
        Set(value As String)
            Me._challenge = value
        End Set
    End Property

    '担当者名
    Private _employeeName As String
    ''' <summary>
    ''' Only a name string with no link to any employee list, so under an exact comparison two
    ''' spellings of one name look like two different people.
    ''' </summary>
    Public Property employeeName() As String
        Get
            Return Me._employeeName
        End Get
        Set(value As String)
            Me._employeeName = value
        End Set
    End Property

    'A1　営業日
    Private _businessDate1 As String
    ''' <summary>
    ''' First of fifteen numbered slots. Slot n consists of businessDate n, proposal n, content n
    ''' and progress n, with no array or indexer, so code choosing a slot by number has to name the
    ''' property ending in that number.
    ''' </summary>
    Public Property businessDate1() As String
        Get
            Return Me._businessDate1
        End Get
        Set(value As String)
            Me._businessDate1 = value
        End Set
    End Property
    'A1　提案対象
    Private _proposal1 As String
    ''' <summary>
    ''' The four slot values are not tied together: proposal1 can be set while businessDate1 is
    ''' still Nothing, so whether a slot is in use cannot be read from any one of its properties
    ''' alone.
    ''' </summary>
    Public Property proposal1() As String
        Get
            Return Me._proposal1
        End Get
        Set(value As String)
            Me._proposal1 = value
        End Set
    End Property
    'A1　内容
    Private _content1 As String
    ''' <summary>
    ''' Content text is not length-limited here; any limit belongs to whatever displays or stores
    ''' it.
    ''' </summary>
    Public Property content1() As String
        Get
            Return Me._content1
        End Get
        Set(value As String)
            Me._content1 = value
        End Set
    End Property
    'A1　進捗
    Private _progress1 As String
    ''' <summary>
    ''' Progress is free text too; "50%" and "50" are unequal strings, so treat it as a label unless
    ''' it is parsed first.
    ''' </summary>
    Public Property progress1() As String
        Get
            Return Me._progress1
        End Get
        Set(value As String)
            Me._progress1 = value
        End Set
    End Property

    'A2　営業日
    Private _businessDate2 As String
    ''' <summary>
    ''' Dates are strings, so ordering is lexical: "2/10" sorts before "2/9" because '1' comes
    ''' before '9'. Parse with DateTime.TryParse, or keep a fixed-width form such as yyyy/MM/dd,
    ''' before comparing.
    ''' </summary>
    Public Property businessDate2() As String
        Get
            Return Me._businessDate2
        End Get
        Set(value As String)
            Me._businessDate2 = value
        End Set
    End Property
    'A2　提案対象
    Private _proposal2 As String
    Public Property proposal2() As String
        Get
            Return Me._proposal2
        End Get
        Set(value As String)
            Me._proposal2 = value
        End Set
    End Property
    'A2　内容
    Private _content2 As String
    Public Property content2() As String
        Get
            Return Me._content2
        End Get
        Set(value As String)
            Me._content2 = value
        End Set
    End Property
    'A2　進捗
    Private _progress2 As String
    Public Property progress2() As String
        Get
            Return Me._progress2
        End Get
        Set(value As String)
            Me._progress2 = value
        End Set
    End Property

    'A3　営業日
    Private _businessDate3 As String
    ''' <summary>
    ''' Slot numbers impose no order. Nothing requires businessDate3 to be later than businessDate2,
    ''' or slots to be filled from 1 upward, so an empty slot 2 can sit between filled slots 1 and
    ''' 3.
    ''' </summary>
    Public Property businessDate3() As String
        Get
            Return Me._businessDate3
        End Get
        Set(value As String)
            Me._businessDate3 = value
        End Set
    End Property
    'A3　提案対象
    Private _proposal3 As String
    Public Property proposal3() As String
        Get
            Return Me._proposal3
        End Get
        Set(value As String)
            Me._proposal3 = value
        End Set
    End Property
    'A3　内容
    Private _content3 As String
    Public Property content3() As String
        Get
            Return Me._content3
        End Get
        Set(value As String)
            Me._content3 = value
        End Set
    End Property
    'A3　進捗
    Private _progress3 As String
    Public Property progress3() As String
        Get
            Return Me._progress3
        End Get
        Set(value As String)
            Me._progress3 = value
        End Set
    End Property

    'A4　営業日
    Private _businessDate4 As String
    ''' <summary>
    ''' Copying a slot means assigning all four of its properties; assigning only businessDate4
    ''' would leave the earlier proposal4, content4 and progress4 in place.
    ''' </summary>
    Public Property businessDate4() As String
        Get
            Return Me._businessDate4
        End Get
        Set(value As String)
            Me._businessDate4 = value
        End Set
    End Property
    'A4　提案対象
    Private _proposal4 As String
    Public Property proposal4() As String
        Get
            Return Me._proposal4
        End Get
        Set(value As String)
            Me._proposal4 = value
        End Set
    End Property
    'A4　内容
    Private _content4 As String
    Public Property content4() As String
        Get
            Return Me._content4
        End Get
        Set(value As String)
            Me._content4 = value
        End Set
    End Property
    'A4　進捗
    Private _progress4 As String
    Public Property progress4() As String
        Get
            Return Me._progress4
        End Get
        Set(value As String)
            Me._progress4 = value
        End Set
    End Property

    'A5　営業日
    Private _businessDate5 As String
    ''' <summary>
    ''' Clearing a slot likewise takes four assignments. Whether they are set to "" or Nothing
    ''' matters only to code that tests Is Nothing, since = and String.IsNullOrEmpty treat both as
    ''' empty.
    ''' </summary>
    Public Property businessDate5() As String
        Get
            Return Me._businessDate5
        End Get
        Set(value As String)
            Me._businessDate5 = value
        End Set
    End Property
    'A5　提案対象
    Private _proposal5 As String
    Public Property proposal5() As String
        Get
            Return Me._proposal5
        End Get
        Set(value As String)
            Me._proposal5 = value
        End Set
    End Property
    'A5　内容
    Private _content5 As String
    Public Property content5() As String
        Get
            Return Me._content5
        End Get
        Set(value As String)
            Me._content5 = value
        End Set
    End Property
    'A5　進捗
    Private _progress5 As String
    Public Property progress5() As String
        Get
            Return Me._progress5
        End Get
        Set(value As String)
            Me._progress5 = value
        End Set
    End Property

    'A6　営業日
    Private _businessDate6 As String
    ''' <summary>
    ''' Slot 6 repeats the same pattern; a change to one slot's property type or behaviour has to be
    ''' repeated in all fifteen to keep them uniform.
    ''' </summary>
    Public Property businessDate6() As String
        Get
            Return Me._businessDate6
        End Get
        Set(value As String)
            Me._businessDate6 = value
        End Set
    End Property
    'A6　提案対象
    Private _proposal6 As String
    Public Property proposal6() As String
        Get
            Return Me._proposal6
        End Get
        Set(value As String)
            Me._proposal6 = value
        End Set
    End Property
    'A6　内容
    Private _content6 As String
    Public Property content6() As String
        Get
            Return Me._content6
        End Get
        Set(value As String)
            Me._content6 = value
        End Set
    End Property
    'A6　進捗
    Private _progress6 As String
    Public Property progress6() As String
        Get
            Return Me._progress6
        End Get
        Set(value As String)
            Me._progress6 = value
        End Set
    End Property

    'A7　営業日
    Private _businessDate7 As String
    ''' <summary>
    ''' Progress in one slot says nothing about another: slot 7 can be marked finished while slot 6
    ''' is not, and no rollup across slots is computed here.
    ''' </summary>
    Public Property businessDate7() As String
        Get
            Return Me._businessDate7
        End Get
        Set(value As String)
            Me._businessDate7 = value
        End Set
    End Property
    'A7　提案対象
    Private _proposal7 As String
    Public Property proposal7() As String
        Get
            Return Me._proposal7
        End Get
        Set(value As String)
            Me._proposal7 = value
        End Set
    End Property
    'A7　内容
    Private _content7 As String
    Public Property content7() As String
        Get
            Return Me._content7
        End Get
        Set(value As String)
            Me._content7 = value
        End Set
    End Property
    'A7　進捗
    Private _progress7 As String
    Public Property progress7() As String
        Get
            Return Me._progress7
        End Get
        Set(value As String)
            Me._progress7 = value
        End Set
    End Property

    'A8　営業日
    Private _businessDate8 As String
    ''' <summary>
    ''' Reflection lookups such as GetProperty("businessDate" &amp; 8) work because the names use
    ''' the plain number; GetProperty returns Nothing for a name that has no match, such as a
    ''' sixteenth slot.
    ''' </summary>
    Public Property businessDate8() As String
        Get
            Return Me._businessDate8
        End Get
        Set(value As String)
            Me._businessDate8 = value
        End Set
    End Property
    'A8　提案対象
    Private _proposal8 As String
    Public Property proposal8() As String
        Get
            Return Me._proposal8
        End Get
        Set(value As String)
            Me._proposal8 = value
        End Set
    End Property
    'A8　内容
    Private _content8 As String
    Public Property content8() As String
        Get
            Return Me._content8
        End Get
        Set(value As String)
            Me._content8 = value
        End Set
    End Property
    'A8　進捗
    Private _progress8 As String
    Public Property progress8() As String
        Get
            Return Me._progress8
        End Get
        Set(value As String)
            Me._progress8 = value
        End Set
    End Property

    'A9　営業日
    Private _businessDate9 As String
    Public Property businessDate9() As String
        Get
            Return Me._businessDate9
        End Get
        Set(value As String)
            Me._businessDate9 = value
        End Set
    End Property
    'A9　提案対象
    Private _proposal9 As String
    Public Property proposal9() As String
        Get
            Return Me._proposal9
        End Get
        Set(value As String)
            Me._proposal9 = value
        End Set
    End Property
    'A9　内容
    Private _content9 As String
    Public Property content9() As String
        Get
            Return Me._content9
        End Get
        Set(value As String)
            Me._content9 = value
        End Set
    End Property
    'A9　進捗
    Private _progress9 As String
    Public Property progress9() As String
        Get
            Return Me._progress9
        End Get
        Set(value As String)
            Me._progress9 = value
        End Set
    End Property

    '10　営業日
    Private _businessDate10 As String
    ''' <summary>
    ''' Slots 10 to 15 keep the four-property layout with unpadded numbers. A starts-with test on
    ''' "businessDate1" therefore matches businessDate1 and also businessDate10 through
    ''' businessDate15, so match the whole name instead.
    ''' </summary>
    Public Property businessDate10() As String
        Get
            Return Me._businessDate10
        End Get
        Set(value As String)
            Me._businessDate10 = value
        End Set
    End Property
    '10　提案対象
    Private _proposal10 As String
    Public Property proposal10() As String
        Get
            Return Me._proposal10
        End Get
        Set(value As String)
            Me._proposal10 = value
        End Set
    End Property
    '10　内容
    Private _content10 As String
    Public Property content10() As String
        Get
            Return Me._content10
        End Get
        Set(value As String)
            Me._content10 = value
        End Set
    End Property
    '10　進捗
    Private _progress10 As String
    Public Property progress10() As String
        Get
            Return Me._progress10
        End Get
        Set(value As String)
            Me._progress10 = value
        End Set
    End Property

    '11　営業日
    Private _businessDate11 As String
    Public Property businessDate11() As String
        Get
            Return Me._businessDate11
        End Get
        Set(value As String)
            Me._businessDate11 = value
        End Set
    End Property
    '11　提案対象
    Private _proposal11 As String
    Public Property proposal11() As String
        Get
            Return Me._proposal11
        End Get
        Set(value As String)
            Me._proposal11 = value
        End Set
    End Property
    '11　内容
    Private _content11 As String
    Public Property content11() As String
        Get
            Return Me._content11
        End Get
        Set(value As String)
            Me._content11 = value
        End Set
    End Property
    '11　進捗
    Private _progress11 As String
    Public Property progress11() As String
        Get
            Return Me._progress11
        End Get
        Set(value As String)
            Me._progress11 = value
        End Set
    End Property

    '12　営業日
    Private _businessDate12 As String
    Public Property businessDate12() As String
        Get
            Return Me._businessDate12
        End Get
        Set(value As String)
            Me._businessDate12 = value
        End Set
    End Property
    '12　提案対象
    Private _proposal12 As String
    Public Property proposal12() As String
        Get
            Return Me._proposal12
        End Get
        Set(value As String)
            Me._proposal12 = value
        End Set
    End Property
    '12　内容
    Private _content12 As String
    Public Property content12() As String
        Get
            Return Me._content12
        End Get
        Set(value As String)
            Me._content12 = value
        End Set
    End Property
    '12　進捗
    Private _progress12 As String
    Public Property progress12() As String
        Get
            Return Me._progress12
        End Get
        Set(value As String)
            Me._progress12 = value
        End Set
    End Property

    '13　営業日
    Private _businessDate13 As String
    Public Property businessDate13() As String
        Get
            Return Me._businessDate13
        End Get
        Set(value As String)
            Me._businessDate13 = value
        End Set
    End Property
    '13　提案対象
    Private _proposal13 As String
    Public Property proposal13() As String
        Get
            Return Me._proposal13
        End Get
        Set(value As String)
            Me._proposal13 = value
        End Set
    End Property
    '13　内容
    Private _content13 As String
    Public Property content13() As String
        Get
            Return Me._content13
        End Get
        Set(value As String)
            Me._content13 = value
        End Set
    End Property
    '13　進捗
    Private _progress13 As String
    Public Property progress13() As String
        Get
            Return Me._progress13
        End Get
        Set(value As String)
            Me._progress13 = value
        End Set
    End Property

    '14　営業日
    Private _businessDate14 As String
    Public Property businessDate14() As String
        Get
            Return Me._businessDate14
        End Get
        Set(value As String)
            Me._businessDate14 = value
        End Set
    End Property
    '14　提案対象
    Private _proposal14 As String
    Public Property proposal14() As String
        Get
            Return Me._proposal14
        End Get
        Set(value As String)
            Me._proposal14 = value
        End Set
    End Property
    '14　内容
    Private _content14 As String
    Public Property content14() As String
        Get
            Return Me._content14
        End Get
        Set(value As String)
            Me._content14 = value
        End Set
    End Property
    '14　進捗
    Private _progress14 As String
    Public Property progress14() As String
        Get
            Return Me._progress14
        End Get
        Set(value As String)
            Me._progress14 = value
        End Set
    End Property

    '15　営業日
    Private _businessDate15 As String
    ''' <summary>
    ''' Last numbered slot; with no sixteenth set of properties, a sixteenth entry has nowhere to go
    ''' in this class.
    ''' </summary>
    Public Property businessDate15() As String
        Get
            Return Me._businessDate15
        End Get
        Set(value As String)
            Me._businessDate15 = value
        End Set
    End Property
    '15　提案対象
    Private _proposal15 As String
    Public Property proposal15() As String
        Get
            Return Me._proposal15
        End Get
        Set(value As String)
            Me._proposal15 = value
        End Set
    End Property
    '15　内容
    Private _content15 As String
    Public Property content15() As String
        Get
            Return Me._content15
        End Get
        Set(value As String)
            Me._content15 = value
        End Set
    End Property
    '15　進捗
    Private _progress15 As String
    Public Property progress15() As String
        Get
            Return Me._progress15
        End Get
        Set(value As String)
            Me._progress15 = value
        End Set
    End Property


    '提案日
    Private _proposalDate As String
    ''' <summary>
    ''' A single record-level date, separate from the fifteen per-slot businessDate values; nothing
    ''' here fills it from them or checks it against them.
    ''' </summary>
    Public Property proposalDate() As String
        Get
            Return Me._proposalDate
        End Get
        Set(value As String)
            Me._proposalDate = value
        End Set
    End Property

    '種別
    Private _kind As String
    ''' <summary>
    ''' Plain text with no fixed set of kinds; comparisons on it are ordinary string comparisons,
    ''' which are case-sensitive when Option Compare is Binary, the VB default.
    ''' </summary>
    Public Property kind() As String
        Get
            Return Me._kind
        End Get
        Set(value As String)
            Me._kind = value
        End Set
    End Property

    'メモ
    Private _memo As String
    ''' <summary>
    ''' Kept apart from notes; both are free text and neither is derived from the other.
    ''' </summary>
    Public Property memo() As String
        Get
            Return Me._memo
        End Get
        Set(value As String)
            Me._memo = value
        End Set
    End Property
    'クライアント種別1
    Private _clientType1 As String
    ''' <summary>
    ''' clientType1 to clientType6 are six separate values, not a list. There is no count, so
    ''' finding how many are in use means checking each one for Nothing or empty.
    ''' </summary>
    Public Property clientType1() As String
        Get
            Return Me._clientType1
        End Get
        Set(value As String)
            Me._clientType1 = value
        End Set
    End Property
    'クライアント種別2
    Private _clientType2 As String
    Public Property clientType2() As String
        Get
            Return Me._clientType2
        End Get
        Set(value As String)
            Me._clientType2 = value
        End Set
    End Property
    'クライアント種別3
    Private _clientType3 As String
    Public Property clientType3() As String
        Get
            Return Me._clientType3
        End Get
        Set(value As String)
            Me._clientType3 = value
        End Set
    End Property
    'クライアント種別4
    Private _clientType4 As String
    Public Property clientType4() As String
        Get
            Return Me._clientType4
        End Get
        Set(value As String)
            Me._clientType4 = value
        End Set
    End Property
    'クライアント種別5
    Private _clientType5 As String
    ''' <summary>
    ''' Order among the six is not enforced; clientType5 can hold text while clientType2 is unset.
    ''' </summary>
    Public Property clientType5() As String
        Get
            Return Me._clientType5
        End Get
        Set(value As String)
            Me._clientType5 = value
        End Set
    End Property
    'クライアント種別6
    Private _clientType6 As String
    Public Property clientType6() As String
        Get
            Return Me._clientType6
        End Get
        Set(value As String)
            Me._clientType6 = value
        End Set
    End Property
    '在排検や目的
    Private _atFirst As String
    ''' <summary>
    ''' Free text like the rest, not tied to any numbered slot or scenario.
    ''' </summary>
    Public Property atFirst() As String
        Get
            Return Me._atFirst
        End Get
        Set(value As String)
            Me._atFirst = value
        End Set
    End Property
    ' シナリオ番号
    Private _scenario1 As String
    ''' <summary>
    ''' scenario1 through scenario20 are twenty numbered text values with the same plain get/set.
    ''' Each is a string, so a number stored here is neither checked to be numeric nor kept within
    ''' any range.
    ''' </summary>
    Public Property scenario1() As String
        Get
            Return Me._scenario1
        End Get
        Set(value As String)
            Me._scenario1 = value
        End Set
    End Property
    ''' <summary>
    ''' Backing fields start as Nothing and change only through their property, since nothing else
    ''' in the class touches them.
    ''' </summary>
    Private _scenario2 As String
    Public Property scenario2() As String
        Get
            Return Me._scenario2
        End Get
        Set(value As String)
            Me._scenario2 = value
        End Set
    End Property
    Private _scenario3 As String
    Public Property scenario3() As String
        Get
            Return Me._scenario3
        End Get
        Set(value As String)
            Me._scenario3 = value
        End Set
    End Property
    Private _scenario4 As String
    Public Property scenario4() As String
        Get
            Return Me._scenario4
        End Get
        Set(value As String)
            Me._scenario4 = value
        End Set
    End Property
    Private _scenario5 As String
    Public Property scenario5() As String
        Get
            Return Me._scenario5
        End Get
        Set(value As String)
            Me._scenario5 = value
        End Set
    End Property
    Private _scenario6 As String
    Public Property scenario6() As String
        Get
            Return Me._scenario6
        End Get
        Set(value As String)
            Me._scenario6 = value
        End Set
    End Property
    Private _scenario7 As String
    Public Property scenario7() As String
        Get
            Return Me._scenario7
        End Get
        Set(value As String)
            Me._scenario7 = value
        End Set
    End Property
    Private _scenario8 As String
    Public Property scenario8() As String
        Get
            Return Me._scenario8
        End Get
        Set(value As String)
            Me._scenario8 = value
        End Set
    End Property
    Private _scenario9 As String
    Public Property scenario9() As String
        Get
            Return Me._scenario9
        End Get
        Set(value As String)
            Me._scenario9 = value
        End Set
    End Property
    Private _scenario10 As String
    ''' <summary>
    ''' From scenario10 on, the same prefix issue applies as with the slots: "scenario1" is a prefix
    ''' of scenario10 through scenario19, so match names exactly when selecting by number.
    ''' </summary>
    Public Property scenario10() As String
        Get
            Return Me._scenario10
        End Get
        Set(value As String)
            Me._scenario10 = value
        End Set
    End Property
    Private _scenario11 As String
    Public Property scenario11() As String
        Get
            Return Me._scenario11
        End Get
        Set(value As String)
            Me._scenario11 = value
        End Set
    End Property
    Private _scenario12 As String
    Public Property scenario12() As String
        Get
            Return Me._scenario12
        End Get
        Set(value As String)
            Me._scenario12 = value
        End Set
    End Property
    Private _scenario13 As String
    Public Property scenario13() As String
        Get
            Return Me._scenario13
        End Get
        Set(value As String)
            Me._scenario13 = value
        End Set
    End Property
    Private _scenario14 As String
    Public Property scenario14() As String
        Get
            Return Me._scenario14
        End Get
        Set(value As String)
            Me._scenario14 = value
        End Set
    End Property
    Private _scenario15 As String
    Public Property scenario15() As String
        Get
            Return Me._scenario15
        End Get
        Set(value As String)
            Me._scenario15 = value
        End Set
    End Property
    ''' <summary>
    ''' Fields are independent, so scenario16 can be set while scenario1 to scenario15 stay Nothing,
    ''' and a reader that stops at the first empty value would miss it.
    ''' </summary>
    Private _scenario16 As String
    Public Property scenario16() As String
        Get
            Return Me._scenario16
        End Get
        Set(value As String)
            Me._scenario16 = value
        End Set
    End Property
    Private _scenario17 As String
    ''' <summary>
    ''' The class has no constructor of its own, so New csvData leaves every value Nothing. An
    ''' object initializer such as New csvData With {.scenario17 = "x"} sets only what it names.
    ''' </summary>
    Public Property scenario17() As String
        Get
            Return Me._scenario17
        End Get
        Set(value As String)
            Me._scenario17 = value
        End Set
    End Property
    Private _scenario18 As String
    Public Property scenario18() As String
        Get
            Return Me._scenario18
        End Get
        Set(value As String)
            Me._scenario18 = value
        End Set
    End Property
    Private _scenario19 As String
    Public Property scenario19() As String
        Get
            Return Me._scenario19
        End Get
        Set(value As String)
            Me._scenario19 = value
        End Set
    End Property
    ''' <summary>
    ''' The class overrides neither Equals nor GetHashCode, so two records with identical text
    ''' compare unequal under Equals and act as different keys in a Dictionary.
    ''' </summary>
    Private _scenario20 As String
    ''' <summary>
    ''' ToString is also inherited from Object and returns the type name rather than any field, so
    ''' logging an instance directly shows none of its values.
    ''' </summary>
    Public Property scenario20() As String
        Get
            Return Me._scenario20
        End Get
        Set(value As String)
            Me._scenario20 = value
        End Set
    End Property

End Class
