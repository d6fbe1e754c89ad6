''' <summary>
''' Holds one detail row of a product sheet as private fields behind read/write properties. A caller
''' either builds it empty and fills the properties, or passes a DataRow or DataRowView. Both row
''' constructors read the same twelve columns by name and turn database nulls into Nothing. After
''' construction the properties only store and return values, with no checks or conversions.
''' </summary>
Public Class ProductSheetDetailEntity
#Region "Member"
    ''' <summary>
    ''' Each String field gets whatever the column holds, converted to text by late binding from the
    ''' Object that IIf returns, so a numeric column value arrives as its string form.
    ''' </summary>
    Private _ID As String
    Private _ProductSheetID As String
    Private _EmployeeID As String
    Private _PositionName As String
    Private _Note As String
    ''' <summary>
    ''' Kept as Object, like Allowance2, NumberOfWorkday and Advance, so the column's boxed value
    ''' passes through with its own type, and Nothing marks a null column.
    ''' </summary>
    Private _Quantity As Object
    Private _Allowance2 As Object
    Private _SectionID As String
    ''' <summary>
    ''' A Date cannot hold Nothing, so a null UpdateTime column becomes the default Date value, the
    ''' same value the parameterless constructor leaves here.
    ''' </summary>
    Private _UpdateTime As Date
    Private _UserID As String
    Private _NumberOfWorkday As Object
    Private _Advance As Object
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Leaves every String and Object field Nothing and UpdateTime at its default, for callers that
    ''' set the properties one by one.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' IIf evaluates both branches, so dr(column) is read even when the value is null, and a row
    ''' whose table lacks any of these twelve columns fails. A null becomes Nothing, which is then
    ''' converted to the field's type.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _ProductSheetID = IIf(IsDBNull(dr("ProductSheetID")), Nothing, dr("ProductSheetID"))
        _EmployeeID = IIf(IsDBNull(dr("EmployeeID")), Nothing, dr("EmployeeID"))
        _PositionName = IIf(IsDBNull(dr("PositionName")), Nothing, dr("PositionName"))
        _Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        _Quantity = IIf(IsDBNull(dr("Quantity")), Nothing, dr("Quantity"))
        _Allowance2 = IIf(IsDBNull(dr("Allowance2")), Nothing, dr("Allowance2"))
        _SectionID = IIf(IsDBNull(dr("SectionID")), Nothing, dr("SectionID"))
        _UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        _UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        _NumberOfWorkday = IIf(IsDBNull(dr("NumberOfWorkday")), Nothing, dr("NumberOfWorkday"))
        _Advance = IIf(IsDBNull(dr("Advance")), Nothing, dr("Advance"))
    End Sub

    ''' <summary>
    ''' Repeats the DataRow mapping column for column for a row reached through a DataView, so a
    ''' column added to one constructor needs the same line here.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _ProductSheetID = IIf(IsDBNull(dr("ProductSheetID")), Nothing, dr("ProductSheetID"))
        _EmployeeID = IIf(IsDBNull(dr("EmployeeID")), Nothing, dr("EmployeeID"))
        _PositionName = IIf(IsDBNull(dr("PositionName")), Nothing, dr("PositionName"))
        _Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        _Quantity = IIf(IsDBNull(dr("Quantity")), Nothing, dr("Quantity"))
        _Allowance2 = IIf(IsDBNull(dr("Allowance2")), Nothing, dr("Allowance2"))
        _SectionID = IIf(IsDBNull(dr("SectionID")), Nothing, dr("SectionID"))
        _UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        _UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        _NumberOfWorkday = IIf(IsDBNull(dr("NumberOfWorkday")), Nothing, dr("NumberOfWorkday"))
        _Advance = IIf(IsDBNull(dr("Advance")), Nothing, dr("Advance"))
    End Sub
#End Region

#Region "Property"
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(value As String)
            _ID = value
        End Set
    End Property
    Public Property ProductSheetID() As String
        Get
            Return _ProductSheetID
        End Get
        Set(value As String)
            _ProductSheetID = value
        End Set
    End Property
    Public Property EmployeeID() As String
        Get
            Return _EmployeeID
        End Get
        Set(value As String)
            _EmployeeID = value
        End Set
    End Property
    Public Property PositionName() As String
        Get
            Return _PositionName
        End Get
        Set(value As String)
            _PositionName = value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return _Note
        End Get
        Set(value As String)
            _Note = value
        End Set
    End Property
    Public Property Quantity() As Object
        Get
            Return _Quantity
        End Get
        Set(value As Object)
            _Quantity = value
        End Set
    End Property
    Public Property Allowance2() As Object
        Get
            Return _Allowance2
        End Get
        Set(value As Object)
            _Allowance2 = value
        End Set
    End Property
    Public Property SectionID() As String
        Get
            Return _SectionID
        End Get
        Set(value As String)
            _SectionID = value
        End Set
    End Property
    Public Property UpdateTime() As Date
        Get
            Return _UpdateTime
        End Get
        Set(value As Date)
            _UpdateTime = value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return _UserID
        End Get
        Set(value As String)
            _UserID = value
        End Set
    End Property
    Public Property NumberOfWorkday() As Object
        Get
            Return _NumberOfWorkday
        End Get
        Set(value As Object)
            _NumberOfWorkday = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other Object properties, returns the stored value unconverted, so a caller reading
    ''' it as a number has to allow for Nothing first.
    ''' </summary>
    Public Property Advance() As Object
        Get
            Return _Advance
        End Get
        Set(value As Object)
            _Advance = value
        End Set
    End Property
#End Region

End Class
