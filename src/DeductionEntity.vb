''' <summary>
''' Carries one named record with an Employee value, an EnterPrise value and a note, created empty
''' or from a DataRow whose columns are ID, Name, Employee, EnterPrise and Note. Database nulls
''' become Nothing, which the Integer ID turns into 0.
''' </summary>
Public Class DeductionEntity
    Private _ID As Integer
    Private _Name As String
    Private _Employee, _EnterPrise As Object
    Private _Note As String

    Public Sub New()
    End Sub
    Public Sub New(dr As DataRow)
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        ' Employee and EnterPrise are Object, so they keep the column's own type, or Nothing when
        ' the column is null, and callers must convert them themselves.
        _Employee = IIf(IsDBNull(dr("Employee")), Nothing, dr("Employee"))
        _EnterPrise = IIf(IsDBNull(dr("EnterPrise")), Nothing, dr("EnterPrise"))
        _Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
    End Sub
#Region "Properties"
    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Set(value As Integer)
            _ID = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property

    Public Property Employee As Object
        Get
            Return _Employee
        End Get
        Set(value As Object)
            _Employee = value
        End Set
    End Property

    Public Property EnterPrise As Object
        Get
            Return _EnterPrise
        End Get
        Set(value As Object)
            _EnterPrise = value
        End Set
    End Property

    Public Property Note As String
        Get
            Return _Note
        End Get
        Set(value As String)
            _Note = value
        End Set
    End Property

#End Region
End Class
