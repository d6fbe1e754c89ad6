''' <summary>
''' Holds one deferred expense record as plain get/set properties, filled from explicit values or
''' from a DataRow or DataRowView. The two row constructors read the same fourteen items with the
''' same g.ar keys and turn DBNull into Nothing. So a record built from a table row and one built
''' from a view row come out alike. No property validates or derives anything; each only stores what
''' it is given. The four untyped members keep whatever object the row or caller supplies.
''' </summary>
Public Class DeferredExpenseEntity

    #Region "Constructors"

        ''' <summary>
        ''' Leaves the string fields and untyped fields as Nothing and both dates at Date's default
        ''' value, for callers that fill the record property by property.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Copies each argument straight into its field with no checks; the four Object arguments
        ''' let a caller pass Nothing instead of a number.
        ''' </summary>
        Public Sub New(ByVal _ID As String, _
                       ByVal _name As String, _
                       ByVal _name2 As String, _
                       ByVal _appAccount As String, _
                       ByVal _expenseAccount As String, _
                       ByVal _description As String, _
                       ByVal _generateDate As Date, _
                       ByVal _apportionDate As Date, _
                       ByVal _apportionPeriodNumber As Object, _
                       ByVal _orgCost As Object, _
                       ByVal _openApp As Object, _
                       ByVal _userID As String, _
                       ByVal _updateTime As Date, _
                       ByVal _hideYear As Object)
            Me._ID = _ID
            Me._name = _name
            Me._name2 = _name2
            Me._appAccount = _appAccount
            Me._expenseAccount = _expenseAccount
            Me._description = _description
            Me._generateDate = _generateDate
            Me._apportionDate = _apportionDate
            Me._apportionPeriodNumber = _apportionPeriodNumber
            Me._orgCost = _orgCost
            Me._openApp = _openApp
            Me._userID = _userID
            Me._updateTime = _updateTime
            Me._hideYear = _hideYear

		End Sub
  
    ''' <summary>
    ''' Reads each field from the row item indexed by the matching g.ar key; the indexer throws for
    ''' a column the row lacks, so the row's table must carry all fourteen columns.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)

            ' IIf is a function, so both branches are evaluated: the item is read twice per field
            ' even when it is DBNull, and the Object result is converted on assignment to the
            ' field's type.
            Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
            Me._name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
            Me._name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
            Me._appAccount = IIf(IsDBNull(dr(g.ar(1581548369))), Nothing, dr(g.ar(1581548369)))
            Me._expenseAccount = IIf(IsDBNull(dr(g.ar(1581548354))), Nothing, dr(g.ar(1581548354)))
            Me._description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
            ' For the two Date fields a DBNull item yields Nothing, which converts to Date's
            ' default value, so an empty date cannot be told apart from that value afterwards.
            Me._generateDate = IIf(IsDBNull(dr(g.ar(1581548407))), Nothing, dr(g.ar(1581548407)))
            Me._apportionDate = IIf(IsDBNull(dr(g.ar(1581551399))), Nothing, dr(g.ar(1581551399)))
            ' The untyped fields keep Nothing for DBNull, so unlike the dates a missing period
            ' count or cost stays distinguishable from zero; other items are stored as whatever
            ' boxed type the column holds.
            Me._apportionPeriodNumber = IIf(IsDBNull(dr(g.ar(1581551473))), Nothing, dr(g.ar(1581551473)))
            Me._orgCost = IIf(IsDBNull(dr(g.ar(1581548442))), Nothing, dr(g.ar(1581548442)))
            Me._openApp = IIf(IsDBNull(dr(g.ar(1581548424))), Nothing, dr(g.ar(1581548424)))
            Me._userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
            Me._updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
            Me._hideYear = IIf(IsDBNull(dr(g.ar(1581548422))), Nothing, dr(g.ar(1581548422)))

    End Sub

	''' <summary>
	''' Mirrors the DataRow constructor key for key so rows taken from a DataView produce the same
	''' record; a key changed in one constructor must be changed in the other.
	''' </summary>
	Public Sub New(ByVal dr As DataRowView)

            Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
            Me._name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
            Me._name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
            Me._appAccount = IIf(IsDBNull(dr(g.ar(1581548369))), Nothing, dr(g.ar(1581548369)))
            Me._expenseAccount = IIf(IsDBNull(dr(g.ar(1581548354))), Nothing, dr(g.ar(1581548354)))
            Me._description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
            Me._generateDate = IIf(IsDBNull(dr(g.ar(1581548407))), Nothing, dr(g.ar(1581548407)))
            Me._apportionDate = IIf(IsDBNull(dr(g.ar(1581551399))), Nothing, dr(g.ar(1581551399)))
            Me._apportionPeriodNumber = IIf(IsDBNull(dr(g.ar(1581551473))), Nothing, dr(g.ar(1581551473)))
            Me._orgCost = IIf(IsDBNull(dr(g.ar(1581548442))), Nothing, dr(g.ar(1581548442)))
            Me._openApp = IIf(IsDBNull(dr(g.ar(1581548424))), Nothing, dr(g.ar(1581548424)))
            Me._userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
            Me._updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
            Me._hideYear = IIf(IsDBNull(dr(g.ar(1581548422))), Nothing, dr(g.ar(1581548422)))

    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Record key, stored as given with no format or uniqueness check here.
    ''' </summary>
    Private _ID As String
    Public Property ID() As String
	    Get
            Return _ID
	    End Get
	    Set(ByVal value As String)
            _ID = value
	    End Set
	End Property

    Private _name As String
	''' <summary>
    ''' name:名称
	''' </summary>
    Public Property Name() As String
	    Get
            Return _name
	    End Get
	    Set(ByVal value As String)
            _name = value
	    End Set
	End Property

    Private _name2 As String
	''' <summary>
    ''' name2:辅助名称
	''' </summary>
    Public Property Name2() As String
	    Get
            Return _name2
	    End Get
	    Set(ByVal value As String)
            _name2 = value
	    End Set
	End Property

    Private _appAccount As String
    Public Property AppAccount() As String
	    Get
            Return _appAccount
	    End Get
	    Set(ByVal value As String)
            _appAccount = value
	    End Set
	End Property

    Private _expenseAccount As String
    Public Property ExpenseAccount() As String
	    Get
            Return _expenseAccount
	    End Get
	    Set(ByVal value As String)
            _expenseAccount = value
	    End Set
	End Property

    Private _description As String
	''' <summary>
    ''' description:备注
	''' </summary>
    Public Property Description() As String
	    Get
            Return _description
	    End Get
	    Set(ByVal value As String)
            _description = value
	    End Set
	End Property

    Private _generateDate As Date
	''' <summary>
    ''' generateDate:生成日期
	''' </summary>
    Public Property GenerateDate() As Date
	    Get
            Return _generateDate
	    End Get
	    Set(ByVal value As Date)
            _generateDate = value
	    End Set
	End Property

    ''' <summary>
    ''' Like GenerateDate, holds Date's default value rather than Nothing when the source item was
    ''' DBNull.
    ''' </summary>
    Private _apportionDate As Date
	''' <summary>
    ''' apportionDate:摊销日期
	''' </summary>
    Public Property ApportionDate() As Date
	    Get
            Return _apportionDate
	    End Get
	    Set(ByVal value As Date)
            _apportionDate = value
	    End Set
	End Property

    ''' <summary>
    ''' Declared without a type, so the field and its property are Object; readers must convert the
    ''' value themselves and expect Nothing when the row item was DBNull.
    ''' </summary>
    Private _apportionPeriodNumber
	''' <summary>
    ''' apportionPeriodNumber:摊销期数
	''' </summary>
    Public Property ApportionPeriodNumber() 
	    Get
            Return _apportionPeriodNumber
	    End Get
	    Set(ByVal value)
            _apportionPeriodNumber = value
	    End Set
	End Property

    ''' <summary>
    ''' Untyped like the period count, so the amount keeps the column's own boxed type; a Decimal
    ''' item, for example, stays Decimal rather than being converted to Double.
    ''' </summary>
    Private _orgCost
	''' <summary>
    ''' orgCost:原币金额
	''' </summary>
    Public Property OrgCost() 
	    Get
            Return _orgCost
	    End Get
	    Set(ByVal value)
            _orgCost = value
	    End Set
	End Property

    ''' <summary>
    ''' Stored as Object like the other counts; Nothing means the source item was DBNull or the
    ''' value was never set.
    ''' </summary>
    Private _openApp
	''' <summary>
    ''' openApp:已摊销期数
	''' </summary>
    Public Property OpenApp() 
	    Get
            Return _openApp
	    End Get
	    Set(ByVal value)
            _openApp = value
	    End Set
	End Property

    Private _userID As String
	''' <summary>
    ''' userID:制单人
	''' </summary>
    Public Property UserID() As String
	    Get
            Return _userID
	    End Get
	    Set(ByVal value As String)
            _userID = value
	    End Set
	End Property

    ''' <summary>
    ''' Changed only by the constructors or this setter; the entity itself never stamps the current
    ''' time.
    ''' </summary>
    Private _updateTime As Date
	''' <summary>
    ''' updateTime:维护时间
	''' </summary>
    Public Property UpdateTime() As Date
	    Get
            Return _updateTime
	    End Get
	    Set(ByVal value As Date)
            _updateTime = value
	    End Set
	End Property

    ''' <summary>
    ''' Untyped like the counts and the amount; returns Nothing after a DBNull read and otherwise
    ''' the row's boxed value.
    ''' </summary>
    Private _hideYear
    Public Property HideYear()
        Get
            Return _hideYear
        End Get
        Set(ByVal value)
            _hideYear = value
        End Set
    End Property

#End Region
    

End Class
