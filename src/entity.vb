''' <summary>
''' One balance-sheet line. Fields typed Object keep whatever boxed type the source column
''' holds, and Nothing stands for a missing value, so callers test for Nothing rather than
''' DBNull.
''' </summary>
Public Class BalanceSheetEntity

    Private _ID As Object
    Private _Item As String
    Private _Code As String
    Private _Note As String
    Private _Expression As String
    Private _Property As String
    Private _Print As Object
    Private _FontStyle As Object
    Private _Mark As String
    Private _Level As Object
    Private _BeginningBalance As Object
    Private _EndingBalance As Object

    Sub New()
        ' Nothing to do here
    End Sub

    ''' <summary>
    ''' The parameters share the field names, so inside this constructor the bare names refer to
    ''' the parameters.
    ''' </summary>
    Sub New(ByVal _ID As Object, _
            ByVal _Item As String, _
            ByVal _Code As String, _
            ByVal _Note As String, _
            ByVal _Expression As String, _
            ByVal _Property As String, _
            ByVal _Print As Object, _
            ByVal _FontStyle As Object, _
            ByVal _Mark As String, _
            ByVal _Level As Object, _
            ByVal _BeginningBalance As Object, _
            ByVal _EndingBalance As Object)

        ' The Me. prefix is what targets the field; without it each line would assign the
        ' parameter to itself and leave the field empty.
        Me._ID = _ID
        Me._Item = _Item
        Me._Code = _Code
        Me._Note = _Note
        Me._Expression = _Expression
        Me._Property = _Property
        Me._Print = _Print
        Me._FontStyle = _FontStyle
        Me._Mark = _Mark
        Me._Level = _Level
        Me._BeginningBalance = _BeginningBalance
        Me._EndingBalance = _EndingBalance

    End Sub

    ''' <summary>
    ''' This must read the same columns as the DataRowView overload, so a column rename has to
    ''' be made in both. Every named column must exist in the row's table, or the indexer
    ''' throws.
    ''' </summary>
    Sub New(ByVal dr As DataRow)
        ' IIf is a function, so both branches are evaluated: the column is read even when it
        ' is DBNull. Replacing IIf with If() would read it only once.
        Me._ID = IIf(IsDBNull(dr("结算科目ID")), Nothing, dr("结算科目ID"))
        ' IIf returns Object, and assigning it to a String field is an implicit late-bound
        ' conversion. A numeric cell such as 12 arrives as "12".
        Me._Item = IIf(IsDBNull(dr("Item")), Nothing, dr("Item"))
        Me._Code = IIf(IsDBNull(dr("编号")), Nothing, dr("编号"))
        Me._Note = IIf(IsDBNull(dr("说明")), Nothing, dr("说明"))
        Me._Expression = IIf(IsDBNull(dr("表达式")), Nothing, dr("表达式"))
        Me._Property = IIf(IsDBNull(dr("Property")), Nothing, dr("Property"))
        Me._Print = IIf(IsDBNull(dr("Print")), Nothing, dr("Print"))
        Me._FontStyle = IIf(IsDBNull(dr("FontStyle")), Nothing, dr("FontStyle"))
        Me._Mark = IIf(IsDBNull(dr("Mark")), Nothing, dr("Mark"))
        Me._Level = IIf(IsDBNull(dr("Level")), Nothing, dr("Level"))
        Me._BeginningBalance = IIf(IsDBNull(dr("期初金额")), Nothing, dr("期初金额"))
        Me._EndingBalance = IIf(IsDBNull(dr("期末金额")), Nothing, dr("期末金额"))

    End Sub

    ''' <summary>
    ''' A DataRowView reads the row version chosen by its view, which can differ from what the
    ''' DataRow overload reads for a row that has pending edits.
    ''' </summary>
    Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr("结算科目ID")), Nothing, dr("结算科目ID"))
        Me._Item = IIf(IsDBNull(dr("Item")), Nothing, dr("Item"))
        Me._Code = IIf(IsDBNull(dr("编号")), Nothing, dr("编号"))
        Me._Note = IIf(IsDBNull(dr("说明")), Nothing, dr("说明"))
        Me._Expression = IIf(IsDBNull(dr("表达式")), Nothing, dr("表达式"))
        Me._Property = IIf(IsDBNull(dr("Property")), Nothing, dr("Property"))
        Me._Print = IIf(IsDBNull(dr("Print")), Nothing, dr("Print"))
        Me._FontStyle = IIf(IsDBNull(dr("FontStyle")), Nothing, dr("FontStyle"))
        Me._Mark = IIf(IsDBNull(dr("Mark")), Nothing, dr("Mark"))
        Me._Level = IIf(IsDBNull(dr("Level")), Nothing, dr("Level"))
        Me._BeginningBalance = IIf(IsDBNull(dr("期初金额")), Nothing, dr("期初金额"))
        Me._EndingBalance = IIf(IsDBNull(dr("期末金额")), Nothing, dr("期末金额"))

    End Sub


    Property ID() As Object
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Object)
            Me._ID = value
        End Set
    End Property

    Property Item() As String
        Get
            Return Me._Item
        End Get
        Set(ByVal value As String)
            Me._Item = value
        End Set
    End Property

    Property Code() As String
        Get
            Return Me._Code
        End Get
        Set(ByVal value As String)
            _Code = value
        End Set
    End Property

    Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(ByVal value As String)
            _Note = value
        End Set
    End Property

    Property Expression() As String
        Get
            Return Me._Expression
        End Get
        Set(ByVal value As String)
            _Expression = value
        End Set
    End Property

    ''' <summary>
    ''' Brackets are required here because Property is a keyword; callers still write
    ''' entity.Property.
    ''' </summary>
    Property [Property]() As String
        Get
            Return Me._Property
        End Get
        Set(ByVal value As String)
            _Property = value
        End Set
    End Property

    Property [Print]() As Object
        Get
            Return Me._Print
        End Get
        Set(ByVal value As Object)
            _Print = value
        End Set
    End Property

    Property [FontStyle]() As Object
        Get
            Return Me._FontStyle
        End Get
        Set(ByVal value As Object)
            _FontStyle = value
        End Set
    End Property

    Property [Mark]() As String
        Get
            Return Me._Mark
        End Get
        Set(ByVal value As String)
            _Mark = value
        End Set
    End Property

    Property [Level]() As Object
        Get
            Return Me._Level
        End Get
        Set(ByVal value As Object)
            _Level = value
        End Set
    End Property

    Property [BeginningBalance]() As Object
        Get
            Return Me._BeginningBalance
        End Get
        Set(ByVal value As Object)
            _BeginningBalance = value
        End Set
    End Property

    Property [EndingBalance]() As Object
        Get
            Return Me._EndingBalance
        End Get
        Set(ByVal value As Object)
            _EndingBalance = value
        End Set
    End Property

End Class

Public Class BaseEntity
    Private _ID As String
    Private _Name As String
    Private _Name2 As String
    Private _UserID As String
    Private _Note As String
    ''' <summary>
    ''' A DateTime cannot be Nothing, so an entity whose time is never set reports
    ''' DateTime.MinValue.
    ''' </summary>
    Private _UpdateTime As DateTime

    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As String)
            Me._ID = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal Value As String)
            Me._Name = Value
        End Set
    End Property

    Public Property Name2() As String
        Get
            Return Me._Name2
        End Get
        Set(ByVal Value As String)
            Me._Name2 = Value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return Me._UserID
        End Get
        Set(ByVal Value As String)
            Me._UserID = Value
        End Set
    End Property

    Public Property UpdateTime() As DateTime
        Get
            Return Me._UpdateTime
        End Get
        Set(ByVal Value As DateTime)
            Me._UpdateTime = Value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(ByVal Value As String)
            Me._Note = Value
        End Set
    End Property

End Class

''' <summary>
''' One bill-of-materials line linking productID to product2ID. Quantity, amount, loss rate and
''' loss quantity are stored as given; nothing here derives one from another.
''' </summary>
Public Class BomEntity

    Private _productID As String
    Private _product2ID As String
    Private _quantity As Object
    Private _amount As Object
    Private _lossRate As Object
    Private _lossQuantity As Object
    Public Sub New()
    End Sub

    ''' <summary>
    ''' As in the balance-sheet entity, the parameters shadow the fields, and the Me. prefix on
    ''' each assignment is what reaches the field.
    ''' </summary>
    Public Sub New(ByVal _productID As String, _
                    ByVal _product2ID As String, _
                    ByVal _quantity As Object, _
                    ByVal _amount As Object, _
                    ByVal _lossRate As Object, _
                    ByVal _lossQuantity As Object)
        Me._productID = _productID
        Me._product2ID = _product2ID
        Me._quantity = _quantity
        Me._amount = _amount
        Me._lossRate = _lossRate
        Me._lossQuantity = _lossQuantity
    End Sub

    ''' <summary>
    ''' This must read the same columns as the DataRowView overload.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)

        ' An ID column holding a number is converted to its text when it is stored in the
        ' String field.
        Me._productID = IIf(IsDBNull(dr("生产编号ID")), Nothing, dr("生产编号ID"))
        Me._product2ID = IIf(IsDBNull(dr("产品编号")), Nothing, dr("产品编号"))
        ' Numeric columns stay boxed in their database type, such as Decimal or Double.
        ' Arithmetic on them needs an explicit conversion and a check for Nothing first.
        Me._quantity = IIf(IsDBNull(dr("数量")), Nothing, dr("数量"))
        Me._amount = IIf(IsDBNull(dr("金额")), Nothing, dr("金额"))
        Me._lossRate = IIf(IsDBNull(dr("lossRate")), Nothing, dr("lossRate"))
        Me._lossQuantity = IIf(IsDBNull(dr("lossQuantity")), Nothing, dr("lossQuantity"))

    End Sub

    Public Sub New(ByVal dr As DataRowView)

        Me._productID = IIf(IsDBNull(dr("生产编号ID")), Nothing, dr("生产编号ID"))
        Me._product2ID = IIf(IsDBNull(dr("产品编号")), Nothing, dr("产品编号"))
        Me._quantity = IIf(IsDBNull(dr("数量")), Nothing, dr("数量"))
        Me._amount = IIf(IsDBNull(dr("金额")), Nothing, dr("金额"))
        Me._lossRate = IIf(IsDBNull(dr("lossRate")), Nothing, dr("lossRate"))
        Me._lossQuantity = IIf(IsDBNull(dr("lossQuantity")), Nothing, dr("lossQuantity"))

    End Sub

    Public Property productID() As String
        Get
            Return Me._productID
        End Get
        Set(ByVal Value As String)
            Me._productID = Value
        End Set
    End Property

    Public Property product2ID() As String
        Get
            Return Me._product2ID
        End Get
        Set(ByVal Value As String)
            Me._product2ID = Value
        End Set
    End Property

    Public Property quantity() As Object
        Get
            Return Me._quantity
        End Get
        Set(ByVal Value As Object)
            Me._quantity = Value
        End Set
    End Property

    Public Property amount() As Object
        Get
            Return Me._amount
        End Get
        Set(ByVal Value As Object)
            Me._amount = Value
        End Set
    End Property

    Public Property lossRate() As Object
        Get
            Return Me._lossRate
        End Get
        Set(ByVal Value As Object)
            Me._lossRate = Value
        End Set
    End Property

    Public Property lossQuantity() As Object
        Get
            Return Me._lossQuantity
        End Get
        Set(ByVal Value As Object)
            Me._lossQuantity = Value
        End Set
    End Property

End Class

''' <summary>
''' This reuses BaseEntity for ID and Name and adds only Sign. Name2, UserID, Note and
''' UpdateTime are left at their defaults by every constructor here.
''' </summary>
Public Class BranchEntity
    Inherits BaseEntity
    Private _sign As String '标识
    Public Sub New()
    End Sub
    Public Sub New(ByVal _id As String, ByVal _name As String, ByVal _sign As String)
        ' The base fields are private, so they are set through the inherited properties.
        Me.ID = _id
        Me.Name = _name
        Me._sign = _sign
    End Sub
    ''' <summary>
    ''' The ID comes from the column 结算科目ID, the same column name BalanceSheetEntity uses for
    ''' its ID. The column list must match the DataRowView overload.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' A DBNull here leaves ID as Nothing, and the IIf result is converted to String on
        ' assignment.
        Me.ID = IIf(IsDBNull(dr("结算科目ID")), Nothing, dr("结算科目ID"))
        Me.Name = IIf(IsDBNull(dr("项目部名称")), Nothing, dr("项目部名称"))
        Me._sign = IIf(IsDBNull(dr("标识")), Nothing, dr("标识"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        Me.ID = IIf(IsDBNull(dr("结算科目ID")), Nothing, dr("结算科目ID"))
        Me.Name = IIf(IsDBNull(dr("项目部名称")), Nothing, dr("项目部名称"))
        Me._sign = IIf(IsDBNull(dr("标识")), Nothing, dr("标识"))
    End Sub
    Public Property Sign() As String
        Get
            Return Me._sign
        End Get
        Set(ByVal value As String)
            Me._sign = value
        End Set
    End Property
End Class
