''' <summary>
''' Holds one tool record as plain fields with matching read/write properties. It can be filled from
''' a DataRow, from a DataRowView or from explicit arguments. Both row constructors read the same
''' columns, each keyed by g.ar with a fixed number. They turn DBNull into Nothing before the
''' late-bound assignment converts each value to its field's type. The argument constructor covers
''' only the fields in the Property region and leaves AppDt1, AppDt2, ExpenseDt1 and ExpenseDt2 as
''' Nothing. The properties only get and set their backing fields, with no validation, so members
''' can be called in any order.
''' </summary>
Public Class ToolEntity
    ''' <summary>
    ''' Leaves every field at its default until set through the properties: String and Object fields
    ''' are Nothing, and the two DateTime fields are DateTime.MinValue.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies each column of dr into its field. IIf evaluates both branches, so dr(...) is read
    ''' even when the value is DBNull, and a key that names no column throws instead of yielding
    ''' Nothing. The row must therefore contain every column listed here, including the four read
    ''' into the second region.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' Every line follows one pattern: IIf returns Object, and the conversion to the field's
        ' type happens at run time, so a column value that cannot convert to that type throws
        ' InvalidCastException here.
        _ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        _name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        _name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        _appAccount = IIf(IsDBNull(dr(g.ar(1581548369))), Nothing, dr(g.ar(1581548369)))
        _expenseAccount = IIf(IsDBNull(dr(g.ar(1581548354))), Nothing, dr(g.ar(1581548354)))
        _usedDepartment = IIf(IsDBNull(dr(g.ar(1581554469))), Nothing, dr(g.ar(1581554469)))
        _description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
        ' When this column is DBNull, Nothing converts to DateTime.MinValue rather than staying
        ' empty, so a null date and an unset date look the same afterwards; _updateTime behaves
        ' the same way.
        _apportionDate = IIf(IsDBNull(dr(g.ar(1581551399))), Nothing, dr(g.ar(1581551399)))
        ' Object-typed fields keep the boxed column value unchanged; for DBNull they hold Nothing,
        ' so callers test these with Is Nothing instead of IsDBNull.
        _apportionPeriodNumber = IIf(IsDBNull(dr(g.ar(1581551473))), Nothing, dr(g.ar(1581551473)))
        _apportionTypeID = IIf(IsDBNull(dr(g.ar(1581551435))), Nothing, dr(g.ar(1581551435)))
        _quantity = IIf(IsDBNull(dr(g.ar(1581551488))), Nothing, dr(g.ar(1581551488)))
        _orgCost = IIf(IsDBNull(dr(g.ar(1581548442))), Nothing, dr(g.ar(1581548442)))
        _openApp = IIf(IsDBNull(dr(g.ar(1581548424))), Nothing, dr(g.ar(1581548424)))
        _userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        _updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        _hideYear = IIf(IsDBNull(dr(g.ar(1581548422))), Nothing, dr(g.ar(1581548422)))
        _unit = IIf(IsDBNull(dr(g.ar(1581553078))), Nothing, dr(g.ar(1581553078)))
        _appDt1 = IIf(IsDBNull(dr(g.ar(1581553057))), Nothing, dr(g.ar(1581553057)))
        _appDt2 = IIf(IsDBNull(dr(g.ar(1581553118))), Nothing, dr(g.ar(1581553118)))
        _expenseDt1 = IIf(IsDBNull(dr(g.ar(1581553099))), Nothing, dr(g.ar(1581553099)))
        _expenseDt2 = IIf(IsDBNull(dr(g.ar(1581553148))), Nothing, dr(g.ar(1581553148)))
    End Sub

    ''' <summary>
    ''' Uses the same column list and null handling as the DataRow constructor. Indexing a
    ''' DataRowView by name reads the row version the view exposes, so for a row being edited
    ''' through the view the values can differ from the underlying DataRow's current ones.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        _ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        _name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        _name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        _appAccount = IIf(IsDBNull(dr(g.ar(1581548369))), Nothing, dr(g.ar(1581548369)))
        _expenseAccount = IIf(IsDBNull(dr(g.ar(1581548354))), Nothing, dr(g.ar(1581548354)))
        _usedDepartment = IIf(IsDBNull(dr(g.ar(1581554469))), Nothing, dr(g.ar(1581554469)))
        _description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
        _apportionDate = IIf(IsDBNull(dr(g.ar(1581551399))), Nothing, dr(g.ar(1581551399)))
        _apportionPeriodNumber = IIf(IsDBNull(dr(g.ar(1581551473))), Nothing, dr(g.ar(1581551473)))
        _apportionTypeID = IIf(IsDBNull(dr(g.ar(1581551435))), Nothing, dr(g.ar(1581551435)))
        _quantity = IIf(IsDBNull(dr(g.ar(1581551488))), Nothing, dr(g.ar(1581551488)))
        _orgCost = IIf(IsDBNull(dr(g.ar(1581548442))), Nothing, dr(g.ar(1581548442)))
        _openApp = IIf(IsDBNull(dr(g.ar(1581548424))), Nothing, dr(g.ar(1581548424)))
        _userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        _updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        _hideYear = IIf(IsDBNull(dr(g.ar(1581548422))), Nothing, dr(g.ar(1581548422)))
        _unit = IIf(IsDBNull(dr(g.ar(1581553078))), Nothing, dr(g.ar(1581553078)))
        _appDt1 = IIf(IsDBNull(dr(g.ar(1581553057))), Nothing, dr(g.ar(1581553057)))
        _appDt2 = IIf(IsDBNull(dr(g.ar(1581553118))), Nothing, dr(g.ar(1581553118)))
        _expenseDt1 = IIf(IsDBNull(dr(g.ar(1581553099))), Nothing, dr(g.ar(1581553099)))
        _expenseDt2 = IIf(IsDBNull(dr(g.ar(1581553148))), Nothing, dr(g.ar(1581553148)))
    End Sub

    ''' <summary>
    ''' Assigns each argument to the same-named field. The parameters shadow the fields, so Me. is
    ''' required on the left; without it each line would assign a parameter to itself and leave the
    ''' fields at their defaults.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _name As String, ByVal _name2 As String, ByVal _appAccount As String, ByVal _expenseAccount As String, ByVal _usedDepartment As String, ByVal _description As String, ByVal _apportionDate As DateTime, _
                   ByVal _apportionPeriodNumber As Object, ByVal _apportionTypeID As Object, ByVal _quantity As Object, ByVal _orgCost As Object, ByVal _openApp As Object, ByVal _userID As String, ByVal _updateTime As DateTime, ByVal _hideYear As Object, ByVal _unit As String)
        Me._ID = _ID
        Me._name = _name
        Me._name2 = _name2
        Me._appAccount = _appAccount
        Me._expenseAccount = _expenseAccount
        Me._usedDepartment = _usedDepartment
        Me._description = _description
        ' _apportionDate and _updateTime are DateTime parameters, so a caller cannot pass a
        ' missing date; passing Nothing arrives as DateTime.MinValue.
        Me._apportionDate = _apportionDate
        ' The Object parameters accept any value, including DBNull.Value, and store it as given,
        ' unlike the row constructors, which map DBNull to Nothing.
        Me._apportionPeriodNumber = _apportionPeriodNumber
        Me._apportionTypeID = _apportionTypeID
        Me._quantity = _quantity
        Me._orgCost = _orgCost
        Me._openApp = _openApp
        Me._userID = _userID
        Me._updateTime = _updateTime
        Me._hideYear = _hideYear
        Me._unit = _unit
    End Sub

#Region "Property"
    Dim _ID As String
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal value As String)
            _ID = value
        End Set
    End Property

    Dim _name As String
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Dim _name2 As String
    Public Property Name2() As String
        Get
            Return _name2
        End Get
        Set(ByVal value As String)
            _name2 = value
        End Set
    End Property

    Dim _userID As String
    Public Property UserID() As String
        Get
            Return _userID
        End Get
        Set(ByVal value As String)
            _userID = value
        End Set
    End Property

    ''' <summary>
    ''' DateTime is a value type, so this field is never Nothing; DateTime.MinValue marks a fresh
    ''' object, a null column and a Nothing argument alike.
    ''' </summary>
    Dim _updateTime As DateTime
    Public Property UpdateTime() As DateTime
        Get
            Return _updateTime
        End Get
        Set(ByVal value As DateTime)
            _updateTime = value
        End Set
    End Property

    Dim _appAccount As String
    Public Property AppAccount() As String
        Get
            Return _appAccount
        End Get
        Set(ByVal value As String)
            _appAccount = value
        End Set
    End Property

    Dim _expenseAccount As String
    Public Property ExpenseAccount() As String
        Get
            Return _expenseAccount
        End Get
        Set(ByVal value As String)
            _expenseAccount = value
        End Set
    End Property

    Dim _usedDepartment As String
    Public Property UsedDepartment() As String
        Get
            Return _usedDepartment
        End Get
        Set(ByVal value As String)
            _usedDepartment = value
        End Set
    End Property

    Dim _description As String
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property

    ''' <summary>
    ''' Same value-type rule as UpdateTime: reading MinValue here can mean the source had no
    ''' apportion date.
    ''' </summary>
    Dim _apportionDate As DateTime
    Public Property ApportionDate() As DateTime
        Get
            Return _apportionDate
        End Get
        Set(ByVal value As DateTime)
            _apportionDate = value
        End Set
    End Property

    ''' <summary>
    ''' Declared Object, so no conversion happens on get or set: whatever the row or caller supplied
    ''' is returned as is, and consumers must convert it themselves before arithmetic or comparison.
    ''' </summary>
    Dim _apportionPeriodNumber As Object
    Public Property ApportionPeriodNumber() As Object
        Get
            Return _apportionPeriodNumber
        End Get
        Set(ByVal value As Object)
            _apportionPeriodNumber = value
        End Set
    End Property

    Dim _apportionTypeID As Object
    Public Property ApportionTypeID() As Object
        Get
            Return _apportionTypeID
        End Get
        Set(ByVal value As Object)
            _apportionTypeID = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other Object properties, this may hold Nothing, a boxed value of the column's own
    ''' type or, when set through the argument constructor or setter, DBNull.Value.
    ''' </summary>
    Dim _quantity As Object
    Public Property Quantity() As Object
        Get
            Return _quantity
        End Get
        Set(ByVal value As Object)
            _quantity = value
        End Set
    End Property

    Dim _orgCost As Object
    Public Property OrgCost() As Object
        Get
            Return _orgCost
        End Get
        Set(ByVal value As Object)
            _orgCost = value
        End Set
    End Property

    Dim _openApp As Object
    Public Property OpenApp() As Object
        Get
            Return _openApp
        End Get
        Set(ByVal value As Object)
            _openApp = value
        End Set
    End Property

    ''' <summary>
    ''' Object-typed as well; it is Nothing only when its column was DBNull, when the object came
    ''' from the empty constructor, or when a caller set it so.
    ''' </summary>
    Dim _hideYear As Object
    Public Property HideYear() As Object
        Get
            Return _hideYear
        End Get
        Set(ByVal value As Object)
            _hideYear = value
        End Set
    End Property

    ''' <summary>
    ''' Plain string; a DBNull column or the empty constructor leaves it Nothing rather than an
    ''' empty string, so string checks need to allow for Nothing.
    ''' </summary>
    Dim _unit As String
    Public Property Unit() As String
        Get
            Return _unit
        End Get
        Set(ByVal value As String)
            _unit = value
        End Set
    End Property


#End Region

#Region "不参与数据库的字段"
    ''' <summary>
    ''' Both row constructors still read the four fields in this region from their own columns, but
    ''' they are not parameters of the argument constructor, so objects built that way keep them as
    ''' Nothing until they are set through these properties.
    ''' </summary>
    Dim _appDt1 As String
    Public Property AppDt1() As String
        Get
            Return _appDt1
        End Get
        Set(ByVal value As String)
            _appDt1 = value
        End Set
    End Property

    Dim _appDt2 As String
    Public Property AppDt2() As String
        Get
            Return _appDt2
        End Get
        Set(ByVal value As String)
            _appDt2 = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as String even though filled from a row, so whatever the column held is converted to
    ''' text at run time in the row constructors.
    ''' </summary>
    Dim _expenseDt1 As String
    Public Property ExpenseDt1() As String
        Get
            Return _expenseDt1
        End Get
        Set(ByVal value As String)
            _expenseDt1 = value
        End Set
    End Property

    Dim _expenseDt2 As String
    Public Property ExpenseDt2() As String
        Get
            Return _expenseDt2
        End Get
        Set(ByVal value As String)
            _expenseDt2 = value
        End Set
    End Property
#End Region

End Class
