''' <summary>
''' Holds one salary type record in memory: an integer ID, a name, a note, a working-days value,
''' seven Boolean flags T1 to T7 and seven untyped values H1 to H7. A record is built in one of
''' three ways: left empty, filled from explicit values, or loaded by column name from a DataRow or
''' DataRowView, where database nulls become Nothing. The properties only read and write the backing
''' fields, so nothing is validated or converted after construction.
''' </summary>
Public Class SalaryTypeEntity
    Private _ID As Integer
    ' Columns loại dữ liệu khai báo tại đây
    Private _name As String
    Private _note As String
    ''' <summary>
    ''' Typed as Object so it can hold whatever the source supplies: a String from the value
    ''' constructor, or the column's own type when loaded from a row. Callers must convert it before
    ''' doing arithmetic.
    ''' </summary>
    Private _NumberDateWorking As Object
    ''' <summary>
    ''' Flags T1 to T7 default to False and stay False unless a row constructor or a setter changes
    ''' them. A null column also ends up False.
    ''' </summary>
    Private _T1 As Boolean
    Private _T2 As Boolean
    Private _T3 As Boolean
    Private _T4 As Boolean
    Private _T5 As Boolean
    Private _T6 As Boolean
    Private _T7 As Boolean
    ''' <summary>
    ''' H1 to H7 are Object, so unlike the flags they keep Nothing when the source column is null.
    ''' Callers can therefore tell a missing value from a real one.
    ''' </summary>
    Private _H1 As Object
    Private _H2 As Object
    Private _H3 As Object
    Private _H4 As Object
    Private _H5 As Object
    Private _H6 As Object
    Private _H7 As Object

    ' Constructor
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Sets only the ID, name, note and working-days value. The T flags stay False and the H values
    ''' stay Nothing.
    ''' </summary>
    Public Sub New(ByVal _ID As Integer, _
    ByVal _name As String, _
    ByVal _name2 As String, _
    ByVal _note As String, _
    ByVal _NumberDateWorking As String, _
    ByVal _updateTime As DateTime)
        Me._ID = _ID
        ' Các thuộc tính khởi tạo thông qua các giá trị đầu vào
        Me._name = _name
        Me._note = _note
        ' The String argument is stored as it is, so this field then holds a String even though
        ' rows loaded from the database may hold another type.
        Me._NumberDateWorking = _NumberDateWorking

    End Sub

    ''' <summary>
    ''' Every listed column must exist in the row's table. A missing name makes dr.Item throw, and
    ''' no field after it is set.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so each column is read even when the value is DBNull. The
        ' Nothing result then converts to 0 for the Integer ID, so a null ID gives 0 and cannot be
        ' told apart from a real ID of 0.
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))

        Me._name = IIf(IsDBNull(dr.Item("Name")), Nothing, dr.Item("Name"))
        Me._note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        Me._NumberDateWorking = IIf(IsDBNull(dr.Item("NumberDateWorking")), Nothing, dr.Item("NumberDateWorking"))
        ' Nothing converts to False here. A non-null value is converted implicitly, so a column
        ' value that cannot be read as Boolean throws InvalidCastException.
        Me._T1 = IIf(IsDBNull(dr.Item("T1")), Nothing, dr.Item("T1"))
        Me._T2 = IIf(IsDBNull(dr.Item("T2")), Nothing, dr.Item("T2"))
        Me._T3 = IIf(IsDBNull(dr.Item("T3")), Nothing, dr.Item("T3"))
        Me._T4 = IIf(IsDBNull(dr.Item("T4")), Nothing, dr.Item("T4"))
        Me._T5 = IIf(IsDBNull(dr.Item("T5")), Nothing, dr.Item("T5"))
        Me._T6 = IIf(IsDBNull(dr.Item("T6")), Nothing, dr.Item("T6"))
        Me._T7 = IIf(IsDBNull(dr.Item("T7")), Nothing, dr.Item("T7"))
        Me._H1 = IIf(IsDBNull(dr.Item("H1")), Nothing, dr.Item("H1"))
        Me._H2 = IIf(IsDBNull(dr.Item("H2")), Nothing, dr.Item("H2"))
        Me._H3 = IIf(IsDBNull(dr.Item("H3")), Nothing, dr.Item("H3"))
        Me._H4 = IIf(IsDBNull(dr.Item("H4")), Nothing, dr.Item("H4"))
        Me._H5 = IIf(IsDBNull(dr.Item("H5")), Nothing, dr.Item("H5"))
        Me._H6 = IIf(IsDBNull(dr.Item("H6")), Nothing, dr.Item("H6"))
        Me._H7 = IIf(IsDBNull(dr.Item("H7")), Nothing, dr.Item("H7"))

    End Sub

    ''' <summary>
    ''' Mirrors the DataRow constructor column for column. A column added to one must also be added
    ''' to the other, or the two load paths will produce different objects. The view reads values
    ''' through its own row version.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._name = IIf(IsDBNull(dr.Item("Name")), Nothing, dr.Item("Name"))
        Me._note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        Me._NumberDateWorking = IIf(IsDBNull(dr.Item("NumberDateWorking")), Nothing, dr.Item("NumberDateWorking"))
        Me._T1 = IIf(IsDBNull(dr.Item("T1")), Nothing, dr.Item("T1"))
        Me._T2 = IIf(IsDBNull(dr.Item("T2")), Nothing, dr.Item("T2"))
        Me._T3 = IIf(IsDBNull(dr.Item("T3")), Nothing, dr.Item("T3"))
        Me._T4 = IIf(IsDBNull(dr.Item("T4")), Nothing, dr.Item("T4"))
        Me._T5 = IIf(IsDBNull(dr.Item("T5")), Nothing, dr.Item("T5"))
        Me._T6 = IIf(IsDBNull(dr.Item("T6")), Nothing, dr.Item("T6"))
        Me._T7 = IIf(IsDBNull(dr.Item("T7")), Nothing, dr.Item("T7"))
        Me._H1 = IIf(IsDBNull(dr.Item("H1")), Nothing, dr.Item("H1"))
        Me._H2 = IIf(IsDBNull(dr.Item("H2")), Nothing, dr.Item("H2"))
        Me._H3 = IIf(IsDBNull(dr.Item("H3")), Nothing, dr.Item("H3"))
        Me._H4 = IIf(IsDBNull(dr.Item("H4")), Nothing, dr.Item("H4"))
        Me._H5 = IIf(IsDBNull(dr.Item("H5")), Nothing, dr.Item("H5"))
        Me._H6 = IIf(IsDBNull(dr.Item("H6")), Nothing, dr.Item("H6"))
        Me._H7 = IIf(IsDBNull(dr.Item("H7")), Nothing, dr.Item("H7"))
    End Sub

    ' Properties

    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal Value As Integer)
            _ID = Value
        End Set
    End Property
    ' Properties loại dữ liệu đi kèm tên properties 

    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            _name = Value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal Value As String)
            _note = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored object untouched. Its runtime type depends on which constructor or setter
    ''' last wrote it.
    ''' </summary>
    Public Property NumberDateWorking() As Object
        Get
            Return _NumberDateWorking
        End Get
        Set(ByVal Value As Object)
            _NumberDateWorking = Value
        End Set
    End Property
    Public Property T1() As Boolean
        Get
            Return _T1
        End Get
        Set(ByVal Value As Boolean)
            _T1 = Value
        End Set
    End Property
    Public Property T2() As Boolean
        Get
            Return _T2
        End Get
        Set(ByVal Value As Boolean)
            _T2 = Value
        End Set
    End Property
    Public Property T3() As Boolean
        Get
            Return _T3
        End Get
        Set(ByVal Value As Boolean)
            _T3 = Value
        End Set
    End Property
    Public Property T4() As Boolean
        Get
            Return _T4
        End Get
        Set(ByVal Value As Boolean)
            _T4 = Value
        End Set
    End Property
    Public Property T5() As Boolean
        Get
            Return _T5
        End Get
        Set(ByVal Value As Boolean)
            _T5 = Value
        End Set
    End Property
    Public Property T6() As Boolean
        Get
            Return _T6
        End Get
        Set(ByVal Value As Boolean)
            _T6 = Value
        End Set
    End Property
    Public Property T7() As Boolean
        Get
            Return _T7
        End Get
        Set(ByVal Value As Boolean)
            _T7 = Value
        End Set
    End Property
    ''' <summary>
    ''' The H getters return Nothing for null source columns, so check for Nothing before
    ''' converting.
    ''' </summary>
    Public Property H1() As Object
        Get
            Return _H1
        End Get
        Set(ByVal Value As Object)
            _H1 = Value
        End Set
    End Property
    Public Property H2() As Object
        Get
            Return _H2
        End Get
        Set(ByVal Value As Object)
            _H2 = Value
        End Set
    End Property
    Public Property H3() As Object
        Get
            Return _H3
        End Get
        Set(ByVal Value As Object)
            _H3 = Value
        End Set
    End Property
    Public Property H4() As Object
        Get
            Return _H4
        End Get
        Set(ByVal Value As Object)
            _H4 = Value
        End Set
    End Property
    Public Property H5() As Object
        Get
            Return _H5
        End Get
        Set(ByVal Value As Object)
            _H5 = Value
        End Set
    End Property
    Public Property H6() As Object
        Get
            Return _H6
        End Get
        Set(ByVal Value As Object)
            _H6 = Value
        End Set
    End Property
    Public Property H7() As Object
        Get
            Return _H7
        End Get
        Set(ByVal Value As Object)
            _H7 = Value
        End Set
    End Property

End Class
