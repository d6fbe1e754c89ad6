''' <summary>
''' Carries one dated record that links an Employee value and an EnterPrise value with the user who
''' entered it, filled either property by property or from a DataRow. The row constructor reads only
''' ID, ApplyDate, Employee, EnterPrise and UserID. UpdateTime is not read from the row and keeps
''' Date.MinValue until it is set.
''' </summary>
Public Class DeductionByTimeEntity
    Private _ID As Integer
    Private _ApplyDate As Date
    Private _Employee, _EnterPrise As Object
    Private _UserID As String
    Private _UpdateTime As Date


    Public Sub New()
    End Sub
    Public Sub New(dr As DataRow)
        ' A null ID becomes Nothing and then 0 in the Integer field, so 0 cannot be told apart
        ' from a missing ID, and a non-numeric value throws InvalidCastException.
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        ' A null ApplyDate likewise lands as Date.MinValue.
        _ApplyDate = IIf(IsDBNull(dr("ApplyDate")), Nothing, dr("ApplyDate"))
        _Employee = IIf(IsDBNull(dr("Employee")), Nothing, dr("Employee"))
        _EnterPrise = IIf(IsDBNull(dr("EnterPrise")), Nothing, dr("EnterPrise"))
        _UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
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

    Public Property ApplyDate As Date
        Get
            Return _ApplyDate
        End Get
        Set(value As Date)
            _ApplyDate = value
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

    Public Property UserID As String
        Get
            Return _UserID
        End Get
        Set(value As String)
            _UserID = value
        End Set
    End Property

    Public Property UpdateTime As Date
        Get
            Return _UpdateTime
        End Get
        Set(value As Date)
            _UpdateTime = value
        End Set
    End Property
#End Region
End Class
