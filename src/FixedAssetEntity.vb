''' <summary>
''' Holds one fixed-asset record as plain fields with read/write properties, with no validation or
''' computation. It can be filled field by field, from a DataRow, or from a DataRowView. Both row
''' constructors read the same columns by name and turn database nulls into Nothing. The
''' field-by-field constructor has no monthly depreciation parameter, so that value stays Nothing
''' unless set later. Fields declared without a type hold whatever object the row supplies, so
''' callers must convert them before doing arithmetic.
''' </summary>
Public Class FixedAssetEntity
    Dim _ID As String
    Dim _Number As String
    Dim _Name As String
    Dim _Name2 As String
    Dim _AssetAccount As String
    Dim _DepAccount As String
    Dim _DepExpenseAccount As String
    Dim _UsedDepartment As String
    Dim _Description As String
    ''' <summary>
    ''' Declared without As, so this is Object; it keeps the boxed value the row gave (for example
    ''' an Integer or Decimal), and so do the other untyped fields below.
    ''' </summary>
    Dim _ProductionYear
    Dim _MadeIn As String
    ''' <summary>
    ''' DateTime is a value type and cannot hold Nothing, so assigning Nothing here stores
    ''' DateTime.MinValue instead; the same holds for every DateTime field.
    ''' </summary>
    Dim _IncreasedDate As DateTime
    Dim _IncreasedReason
    Dim _OrgCost
    Dim _PurchaseInvoiceNo As String
    Dim _OpenDep
    Dim _DepStartDate As DateTime
    Dim _DepYearQty
    Dim _DepRateByYear
    Dim _UsedDate As DateTime
    Dim _DepMethodID
    Dim _UserID As String
    Dim _UpdateTime As DateTime
    Dim _Quantity

    ''' <summary>
    ''' Leaves strings and Object fields as Nothing and dates at DateTime.MinValue, for callers that
    ''' fill the record through its properties.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' VB identifiers ignore case, so each parameter such as _number is the same name as its field
    ''' and hides it; the Me. qualifier is what makes each assignment reach the field rather than
    ''' the parameter.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _number As String, ByVal _name As String, ByVal _name2 As String, ByVal _assetAccount As String, ByVal _depAccount As String, ByVal _depExpenseAccount As String, ByVal _usedDepartment As String, ByVal _description As String, ByVal _productionYear As Object, ByVal _madeIn As String, ByVal _increasedDate As DateTime, ByVal _increasedReason As Object, ByVal _orgCost As Object, ByVal _purchaseInvoiceNo As String, ByVal _openDep As Object, ByVal _depStartDate As DateTime, ByVal _depYearQty As Object, ByVal _depRateByYear As Object, ByVal _usedDate As DateTime, ByVal _depMethodID As Object, ByVal _userID As String, ByVal _updateTime As DateTime, ByVal _quantity As Object)
        Me._ID = _ID
        Me._Number = _number
        Me._Name = _name
        Me._Name2 = _name2
        Me._AssetAccount = _assetAccount
        Me._DepAccount = _depAccount
        Me._DepExpenseAccount = _depExpenseAccount
        Me._UsedDepartment = _usedDepartment
        Me._Description = _description
        Me._ProductionYear = _productionYear
        Me._MadeIn = _madeIn
        Me._IncreasedDate = _increasedDate
        Me._IncreasedReason = _increasedReason
        Me._OrgCost = _orgCost
        Me._PurchaseInvoiceNo = _purchaseInvoiceNo
        Me._OpenDep = _openDep
        Me._DepStartDate = _depStartDate
        Me._DepYearQty = _depYearQty
        Me._DepRateByYear = _depRateByYear
        Me._UsedDate = _usedDate
        Me._DepMethodID = _depMethodID
        Me._UserID = _userID
        Me._UpdateTime = _updateTime
        Me._Quantity = _quantity
    End Sub

    ''' <summary>
    ''' Every listed column, DepValueMonthly included, must exist in the row's table, because
    ''' indexing a missing column name throws. IIf is a function, so both of its branches run and
    ''' dr(column) is read even when the value is DBNull. Its Object result goes into String fields
    ''' by late conversion, so a numeric ID column arrives as its text.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)

        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._Number = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        Me._Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        Me._Name2 = IIf(IsDBNull(dr("Name2")), Nothing, dr("Name2"))
        Me._AssetAccount = IIf(IsDBNull(dr("AssetAccount")), Nothing, dr("AssetAccount"))
        Me._DepAccount = IIf(IsDBNull(dr("DepAccount")), Nothing, dr("DepAccount"))
        Me._DepExpenseAccount = IIf(IsDBNull(dr("DepExpenseAccount")), Nothing, dr("DepExpenseAccount"))
        Me._UsedDepartment = IIf(IsDBNull(dr("UsedDepartment")), Nothing, dr("UsedDepartment"))
        Me._Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._ProductionYear = IIf(IsDBNull(dr("ProductionYear")), Nothing, dr("ProductionYear"))
        Me._MadeIn = IIf(IsDBNull(dr("MadeIn")), Nothing, dr("MadeIn"))
        ' A DBNull IncreasedDate becomes Nothing and is stored as DateTime.MinValue, so a null
        ' date and a real MinValue look the same to callers; DepStartDate, UsedDate and UpdateTime
        ' behave alike.
        Me._IncreasedDate = IIf(IsDBNull(dr("IncreasedDate")), Nothing, dr("IncreasedDate"))

        Me._IncreasedReason = IIf(IsDBNull(dr("IncreasedReason")), Nothing, dr("IncreasedReason"))
        ' For a DBNull OrgCost the field is Nothing, not zero, so sums over several assets must
        ' handle Nothing first.
        Me._OrgCost = IIf(IsDBNull(dr("OrgCost")), Nothing, dr("OrgCost"))
        Me._PurchaseInvoiceNo = IIf(IsDBNull(dr("PurchaseInvoiceNo")), Nothing, dr("PurchaseInvoiceNo"))
        Me._OpenDep = IIf(IsDBNull(dr("OpenDep")), Nothing, dr("OpenDep"))
        Me._DepStartDate = IIf(IsDBNull(dr("DepStartDate")), Nothing, dr("DepStartDate"))
        Me._DepYearQty = IIf(IsDBNull(dr("DepYearQty")), Nothing, dr("DepYearQty"))
        Me._DepRateByYear = IIf(IsDBNull(dr("DepRateByYear")), Nothing, dr("DepRateByYear"))
        Me._UsedDate = IIf(IsDBNull(dr("UsedDate")), Nothing, dr("UsedDate"))
        Me._DepMethodID = IIf(IsDBNull(dr("DepMethodID")), Nothing, dr("DepMethodID"))
        Me._UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        Me._UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._Quantity = IIf(IsDBNull(dr("Quantity")), Nothing, dr("Quantity"))
        ' The backing field is declared further down, next to its property; this assignment fills
        ' it from the row.
        Me._DepValueMonthly = IIf(IsDBNull(dr("DepValueMonthly")), Nothing, dr("DepValueMonthly"))
    End Sub

    ''' <summary>
    ''' Repeats the DataRow mapping column by column through the view's indexer, which returns
    ''' values from the row version the view exposes; any column added or renamed must be changed in
    ''' both constructors.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)

        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._Number = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        Me._Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        Me._Name2 = IIf(IsDBNull(dr("Name2")), Nothing, dr("Name2"))
        Me._AssetAccount = IIf(IsDBNull(dr("AssetAccount")), Nothing, dr("AssetAccount"))
        Me._DepAccount = IIf(IsDBNull(dr("DepAccount")), Nothing, dr("DepAccount"))
        Me._DepExpenseAccount = IIf(IsDBNull(dr("DepExpenseAccount")), Nothing, dr("DepExpenseAccount"))
        Me._UsedDepartment = IIf(IsDBNull(dr("UsedDepartment")), Nothing, dr("UsedDepartment"))
        Me._Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._ProductionYear = IIf(IsDBNull(dr("ProductionYear")), Nothing, dr("ProductionYear"))
        Me._MadeIn = IIf(IsDBNull(dr("MadeIn")), Nothing, dr("MadeIn"))
        Me._IncreasedDate = IIf(IsDBNull(dr("IncreasedDate")), Nothing, dr("IncreasedDate"))

        Me._IncreasedReason = IIf(IsDBNull(dr("IncreasedReason")), Nothing, dr("IncreasedReason"))
        Me._OrgCost = IIf(IsDBNull(dr("OrgCost")), Nothing, dr("OrgCost"))
        Me._PurchaseInvoiceNo = IIf(IsDBNull(dr("PurchaseInvoiceNo")), Nothing, dr("PurchaseInvoiceNo"))
        Me._OpenDep = IIf(IsDBNull(dr("OpenDep")), Nothing, dr("OpenDep"))
        Me._DepStartDate = IIf(IsDBNull(dr("DepStartDate")), Nothing, dr("DepStartDate"))
        Me._DepYearQty = IIf(IsDBNull(dr("DepYearQty")), Nothing, dr("DepYearQty"))
        Me._DepRateByYear = IIf(IsDBNull(dr("DepRateByYear")), Nothing, dr("DepRateByYear"))
        Me._UsedDate = IIf(IsDBNull(dr("UsedDate")), Nothing, dr("UsedDate"))
        Me._DepMethodID = IIf(IsDBNull(dr("DepMethodID")), Nothing, dr("DepMethodID"))
        Me._UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        Me._UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._Quantity = IIf(IsDBNull(dr("Quantity")), Nothing, dr("Quantity"))
        ' As in the DataRow constructor, a view whose table lacks this column throws here, after
        ' the fields above are already set.
        Me._DepValueMonthly = IIf(IsDBNull(dr("DepValueMonthly")), Nothing, dr("DepValueMonthly"))
    End Sub

    ''' <summary>
    ''' Plain get and set with no checks; every property below follows the same pattern, so values
    ''' are stored exactly as given.
    ''' </summary>
    Property ID() As String
        Set(ByVal Value As String)
            Me._ID = Value
        End Set
        Get
            Return Me._ID
        End Get
    End Property

    Property Number() As String
        Set(ByVal Value As String)
            Me._Number = Value
        End Set
        Get
            Return Me._Number
        End Get
    End Property

    Property Name() As String
        Set(ByVal Value As String)
            Me._Name = Value
        End Set
        Get
            Return Me._Name
        End Get
    End Property

    Property Name2() As String
        Set(ByVal Value As String)
            Me._Name2 = Value
        End Set
        Get
            Return Me._Name2
        End Get
    End Property

    Property AssetAccount() As String
        Set(ByVal Value As String)
            Me._AssetAccount = Value
        End Set
        Get
            Return Me._AssetAccount
        End Get
    End Property

    Property DepAccount() As String
        Set(ByVal Value As String)
            Me._DepAccount = Value
        End Set
        Get
            Return Me._DepAccount
        End Get
    End Property

    Property DepExpenseAccount() As String
        Set(ByVal Value As String)
            Me._DepExpenseAccount = Value
        End Set
        Get
            Return Me._DepExpenseAccount
        End Get
    End Property

    Property UsedDepartment() As String
        Set(ByVal Value As String)
            Me._UsedDepartment = Value
        End Set
        Get
            Return Me._UsedDepartment
        End Get
    End Property

    Property Description() As String
        Set(ByVal Value As String)
            Me._Description = Value
        End Set
        Get
            Return Me._Description
        End Get
    End Property

    ''' <summary>
    ''' Untyped property, so the getter returns Object and the setter accepts any value without
    ''' conversion.
    ''' </summary>
    Property ProductionYear()
        Set(ByVal Value)
            Me._ProductionYear = Value
        End Set
        Get
            Return Me._ProductionYear
        End Get
    End Property

    Property MadeIn() As String
        Set(ByVal Value As String)
            Me._MadeIn = Value
        End Set
        Get
            Return Me._MadeIn
        End Get
    End Property

    ''' <summary>
    ''' Reads back DateTime.MinValue when the source column was null or the field was never set.
    ''' </summary>
    Property IncreasedDate() As DateTime
        Set(ByVal Value As DateTime)
            Me._IncreasedDate = Value
        End Set
        Get
            Return Me._IncreasedDate
        End Get
    End Property

    Property IncreasedReason()
        Set(ByVal Value)
            Me._IncreasedReason = Value
        End Set
        Get
            Return Me._IncreasedReason
        End Get
    End Property

    ''' <summary>
    ''' Holds whatever numeric type the source row used; no rounding or currency conversion happens
    ''' here.
    ''' </summary>
    Property OrgCost()
        Set(ByVal Value)
            Me._OrgCost = Value
        End Set
        Get
            Return Me._OrgCost
        End Get
    End Property

    Property PurchaseInvoiceNo() As String
        Set(ByVal Value As String)
            Me._PurchaseInvoiceNo = Value
        End Set
        Get
            Return Me._PurchaseInvoiceNo
        End Get
    End Property

    ''' <summary>
    ''' Stored as given from the OpenDep column, untyped, with no conversion or range check.
    ''' </summary>
    Property OpenDep()
        Set(ByVal Value)
            Me._OpenDep = Value
        End Set
        Get
            Return Me._OpenDep
        End Get
    End Property

    Property DepStartDate() As DateTime
        Set(ByVal Value As DateTime)
            Me._DepStartDate = Value
        End Set
        Get
            Return Me._DepStartDate
        End Get
    End Property

    ''' <summary>
    ''' DepYearQty and DepRateByYear are kept as separate untyped values; nothing in this class
    ''' derives one from the other or checks that they agree.
    ''' </summary>
    Property DepYearQty()
        Set(ByVal Value)
            Me._DepYearQty = Value
        End Set
        Get
            Return Me._DepYearQty
        End Get
    End Property

    Property DepRateByYear()
        Set(ByVal Value)
            Me._DepRateByYear = Value
        End Set
        Get
            Return Me._DepRateByYear
        End Get
    End Property

    Property UsedDate() As DateTime
        Set(ByVal Value As DateTime)
            Me._UsedDate = Value
        End Set
        Get
            Return Me._UsedDate
        End Get
    End Property

    ''' <summary>
    ''' Holds the raw DepMethodID value from the row; nothing here maps or checks it.
    ''' </summary>
    Property DepMethodID()
        Set(ByVal Value)
            Me._DepMethodID = Value
        End Set
        Get
            Return Me._DepMethodID
        End Get
    End Property

    Property UserID() As String
        Set(ByVal Value As String)
            Me._UserID = Value
        End Set
        Get
            Return Me._UserID
        End Get
    End Property

    ''' <summary>
    ''' Not stamped automatically; it changes only when a constructor or caller sets it.
    ''' </summary>
    Property UpdateTime() As DateTime
        Set(ByVal Value As DateTime)
            Me._UpdateTime = Value
        End Set
        Get
            Return Me._UpdateTime
        End Get
    End Property

    ''' <summary>
    ''' Untyped like the depreciation values, so zero, Nothing and non-numeric values all pass
    ''' through unchanged.
    ''' </summary>
    Property Quantity()
        Set(ByVal Value)
            Me._Quantity = Value
        End Set
        Get
            Return Me._Quantity
        End Get
    End Property

    ''' <summary>
    ''' Declared without a type, so it is Object; it is filled only by the two row constructors or
    ''' by this property's setter.
    ''' </summary>
    Dim _DepValueMonthly
    Property DepValueMonthly()
        Set(ByVal Value)
            Me._DepValueMonthly = Value
        End Set
        Get
            Return Me._DepValueMonthly
        End Get
    End Property

End Class
