''' <summary>
''' Holds an ID, two names, a note, an expense account, a user ID and an update time as plain
''' get/set properties, filled from explicit values or from a DataRow or DataRowView. The row
''' constructors use the same g.ar keys as DeferredExpenseEntity for the items both read and turn
''' DBNull into Nothing. For UpdateTime that Nothing becomes Date's default value. ExpenseAccount is
''' filled only by the row constructors or its setter.
''' </summary>
Public Class DepartmentEntity

#Region "Constructors"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Takes no expense account argument, so ExpenseAccount stays Nothing until assigned through
    ''' its property.
    ''' </summary>
    Public Sub New(ByVal _ID As String, _
                   ByVal _name As String, _
                   ByVal _name2 As String, _
                   ByVal _note As String, _
                   ByVal _userID As String, _
                   ByVal _updateTime As Date)
        Me._ID = _ID
        Me._name = _name
        Me._name2 = _name2
        Me._note = _note
        Me._userID = _userID
        Me._updateTime = _updateTime

    End Sub

    ''' <summary>
    ''' Requires all seven items in the row's table, since the indexer throws for an absent column;
    ''' IIf evaluates both branches, so each item is read twice.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)

        Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me._name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me._name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me._note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me._expenseAccount = IIf(IsDBNull(dr(g.ar(1581548354))), Nothing, dr(g.ar(1581548354)))
        Me._userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        ' A DBNull update time converts to Date's default value rather than staying Nothing.
        Me._updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))

    End Sub

    ''' <summary>
    ''' Same keys in the same order as the DataRow constructor; edits to one must be repeated in the
    ''' other.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)

        Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me._name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me._name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me._note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me._expenseAccount = IIf(IsDBNull(dr(g.ar(1581548354))), Nothing, dr(g.ar(1581548354)))
        Me._userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        Me._updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
    End Sub
#End Region

#Region "Properties"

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

    Private _note As String
    ''' <summary>
    ''' note:备注
    ''' </summary>
    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            _note = value
        End Set
    End Property

    ''' <summary>
    ''' Read with the same g.ar key that DeferredExpenseEntity uses for its expense account.
    ''' </summary>
    Private _expenseAccount As String
    Public Property ExpenseAccount() As String
        Get
            Return _expenseAccount
        End Get
        Set(ByVal value As String)
            _expenseAccount = value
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

#End Region


End Class
