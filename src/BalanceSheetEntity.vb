''' <summary>
''' Holds one balance-sheet line, built directly or from a data row, and exposes each column as a
''' read-write property with no validation or derived values. Four constructors fill the same twelve
''' fields: the parameterless one leaves them all Nothing, the full one copies its arguments, and
''' the DataRow and DataRowView ones read the same twelve named columns and turn DBNull into
''' Nothing. String fields take the column value converted to String at assignment. Object fields
''' keep the boxed column value unchanged, so callers must test a balance or level for Nothing
''' before doing arithmetic with it.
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

        ' Me. is needed on every line because each parameter has the same name as the field it
        ' fills; without it the parameter would be assigned to itself and the field would stay
        ' Nothing.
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

    Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches before choosing, so dr(...) is read even when the value is
        ' DBNull. A column name absent from the table therefore throws an ArgumentException rather
        ' than yielding Nothing, so every column listed here must exist in the source table.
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
        ' A DBNull balance becomes Nothing, not zero, so a blank amount and a stored 0 stay
        ' distinguishable to callers.
        Me._BeginningBalance = IIf(IsDBNull(dr("期初金额")), Nothing, dr("期初金额"))
        Me._EndingBalance = IIf(IsDBNull(dr("期末金额")), Nothing, dr("期末金额"))

    End Sub

    Sub New(ByVal dr As DataRowView)
        ' Reads the same twelve columns as the DataRow constructor, but through the view's
        ' indexer, so values come from the row version the view exposes; the two column lists must
        ' be kept in step when one changes.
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


    ''' <summary>
    ''' Typed Object, so it holds whatever type the 结算科目ID column stores, or Nothing.
    ''' </summary>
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
    ''' Property is a Visual Basic keyword, so this name must stay in brackets; the brackets on the
    ''' members that follow are optional and do not change their names.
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
