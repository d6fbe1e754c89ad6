' Holds one time-sheet line for an employee, with a public property for each private field. It can
' be created empty or loaded from a DataRow or DataRowView whose columns are looked up by the
' names held in _token. When loading, a database null becomes Nothing: Date fields turn that into
' Date.MinValue, while the fields typed as Object keep Nothing.
Imports System
Imports System.Data
Imports Microsoft.VisualBasic

Public Class TimeSheetDetailEntity

#Region " Entity "

#Region "Local mem"

    Private _ID As String
    Private _TimeSheetID As String
    Private _EmployeeID As String
    Private _PositionName As String
    Private _Note As String
    ''' <summary>
    ''' Quantity, Allowance2 and Advance are typed Object so they can carry the column value as it
    ''' is, or Nothing when the column is null.
    ''' </summary>
    Private _Quantity As Object
    Private _Allowance2 As Object
    ''' <summary>
    ''' A null check-in or check-out time becomes Date.MinValue, since a Date cannot be Nothing.
    ''' Code that compares these times should treat that value as "not recorded".
    ''' </summary>
    Private _CheckIn As Date
    Private _CheckOut As Date
    Private _UpdateTime As Date
    Private _UserID As String
    Private _Advance As Object

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Leaves every field at its type default: strings and Object fields are Nothing, and the three
    ''' Date fields are Date.MinValue.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so every dr(...) lookup runs even when the column is null.
        ' A column name the row does not contain throws ArgumentException, so the row must include
        ' all twelve columns.
        Me._ID = IIf(IsDBNull(dr(_token._ID)), Nothing, dr(_token._ID))
        Me._TimeSheetID = IIf(IsDBNull(dr(_token._TimeSheetID)), Nothing, dr(_token._TimeSheetID))
        Me._EmployeeID = IIf(IsDBNull(dr(_token._EmployeeID)), Nothing, dr(_token._EmployeeID))
        Me._PositionName = IIf(IsDBNull(dr(_token._PositionName)), Nothing, dr(_token._PositionName))
        Me._Note = IIf(IsDBNull(dr(_token._Note)), Nothing, dr(_token._Note))
        Me._Quantity = IIf(IsDBNull(dr(_token._Quantity)), Nothing, dr(_token._Quantity))
        Me._Allowance2 = IIf(IsDBNull(dr(_token._Allowance2)), Nothing, dr(_token._Allowance2))
        Me._CheckIn = IIf(IsDBNull(dr(_token._Checkin)), Nothing, dr(_token._Checkin))
        Me._CheckOut = IIf(IsDBNull(dr(_token._CheckOut)), Nothing, dr(_token._CheckOut))
        Me._UpdateTime = IIf(IsDBNull(dr(_token._UpdateTime)), Nothing, dr(_token._UpdateTime))
        Me._UserID = IIf(IsDBNull(dr(_token._UserID)), Nothing, dr(_token._UserID))
        Me._Advance = IIf(IsDBNull(dr(_token._Advance)), Nothing, dr(_token._Advance))
    End Sub

    Public Sub New(ByVal dr As DataRowView)
        ' Uses the same field mapping as the DataRow constructor. Both must be kept in step when
        ' columns change.
        Me._ID = IIf(IsDBNull(dr(_token._ID)), Nothing, dr(_token._ID))
        Me._TimeSheetID = IIf(IsDBNull(dr(_token._TimeSheetID)), Nothing, dr(_token._TimeSheetID))
        Me._EmployeeID = IIf(IsDBNull(dr(_token._EmployeeID)), Nothing, dr(_token._EmployeeID))
        Me._PositionName = IIf(IsDBNull(dr(_token._PositionName)), Nothing, dr(_token._PositionName))
        Me._Note = IIf(IsDBNull(dr(_token._Note)), Nothing, dr(_token._Note))
        Me._Quantity = IIf(IsDBNull(dr(_token._Quantity)), Nothing, dr(_token._Quantity))
        Me._Allowance2 = IIf(IsDBNull(dr(_token._Allowance2)), Nothing, dr(_token._Allowance2))
        Me._CheckIn = IIf(IsDBNull(dr(_token._Checkin)), Nothing, dr(_token._Checkin))
        Me._CheckOut = IIf(IsDBNull(dr(_token._CheckOut)), Nothing, dr(_token._CheckOut))
        Me._UpdateTime = IIf(IsDBNull(dr(_token._UpdateTime)), Nothing, dr(_token._UpdateTime))
        Me._UserID = IIf(IsDBNull(dr(_token._UserID)), Nothing, dr(_token._UserID))
        Me._Advance = IIf(IsDBNull(dr(_token._Advance)), Nothing, dr(_token._Advance))
    End Sub

#End Region

#Region "Properties"

    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(value As String)
            Me._ID = value
        End Set
    End Property

    Public Property TimeSheetID() As String
        Get
            Return Me._TimeSheetID
        End Get
        Set(value As String)
            Me._TimeSheetID = value
        End Set
    End Property

    Public Property EmployeeID() As String
        Get
            Return Me._EmployeeID
        End Get
        Set(value As String)
            Me._EmployeeID = value
        End Set
    End Property

    Public Property PositionName() As String
        Get
            Return Me._PositionName
        End Get
        Set(value As String)
            Me._PositionName = value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(value As String)
            Me._Note = value
        End Set
    End Property

    ''' <summary>
    ''' The value is returned as it was stored, so the caller must convert it to a number and handle
    ''' Nothing for a null column.
    ''' </summary>
    Public Property Quantity() As Object
        Get
            Return Me._Quantity
        End Get
        Set(value As Object)
            Me._Quantity = value
        End Set
    End Property

    Public Property Allowance2() As Object
        Get
            Return Me._Allowance2
        End Get
        Set(value As Object)
            Me._Allowance2 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Date.MinValue when the row had no check-in time or the object was created empty.
    ''' </summary>
    Public Property CheckIn() As Date
        Get
            Return Me._CheckIn
        End Get
        Set(value As Date)
            Me._CheckIn = value
        End Set
    End Property

    Public Property CheckOut() As Date
        Get
            Return Me._CheckOut
        End Get
        Set(value As Date)
            Me._CheckOut = value
        End Set
    End Property

    Public Property UpdateTime() As Date
        Get
            Return Me._UpdateTime
        End Get
        Set(value As Date)
            Me._UpdateTime = value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return Me._UserID
        End Get
        Set(value As String)
            Me._UserID = value
        End Set
    End Property

    ''' <summary>
    ''' Like Quantity, Advance is Nothing when the column was null, so arithmetic on it needs a null
    ''' check first.
    ''' </summary>
    Public Property Advance() As Object
        Get
            Return Me._Advance
        End Get
        Set(value As Object)
            Me._Advance = value
        End Set
    End Property

#End Region

#End Region

End Class
