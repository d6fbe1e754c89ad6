' Holds one bonus record for an employee in a given year as a plain data object, with a public
' property for each private field. It can be filled in three ways: left mostly empty, given
' explicit values, or loaded from a DataRow or DataRowView whose columns are looked up by the
' names held in _token. When loading from a row, a database null becomes Nothing. Fields typed as
' Integer or Date turn that Nothing into a default value, while the fields typed as Object keep it
' as Nothing.
Imports System
Imports System.Data
Imports Microsoft.VisualBasic

Public Class TetBonusEntity

#Region " Entity "

#Region "Local mem"

    Private _ID As String
    Private _Year As Integer
    Private _EmployeeID As String
    Private _Note As String
    Private _PositionName As String
    ''' <summary>
    ''' These four amounts and periods are typed Object so they can hold whatever value the row
    ''' column has, and can stay Nothing when the column is null.
    ''' </summary>
    Private _PeriodTestWork As Object
    Private _PeriodRealWork As Object
    Private _MonthlyBonus As Object
    Private _TotalBonus As Object
    ''' <summary>
    ''' Because a Date cannot be null, a missing value shows up as Date.MinValue, not Nothing.
    ''' </summary>
    Private _UpdateTime As Date
    Private _UserID As String
    ''' <summary>
    ''' Status is an Integer, so a null or missing status reads as 0 and cannot be told apart from a
    ''' stored 0.
    ''' </summary>
    Private _Status As Integer
    Private _RootID As String
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Only UpdateTime gets a value here: today's date with the time part cut off. Every other
    ''' field keeps its type default (Nothing, or 0 for Year and Status).
    ''' </summary>
    Public Sub New()
        Me._UpdateTime = Now.Date
    End Sub

    ''' <summary>
    ''' Only the arguments whose names match fields are stored. _Year comes in as a String and
    ''' _status as an Object; both are converted to Integer when assigned, so a value that is not
    ''' numeric throws InvalidCastException here.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _Month As Object, ByVal _Year As String, ByVal _EmployeeID As String, ByVal _Note As String, ByVal _PositionName As String,
                   ByVal _date As Date, ByVal _PeriodTestWork As Date, ByVal _PeriodRealWork As String, ByVal _MonthlyBonus As Object, ByVal _TotalBonus As String, _Allowance1 As String, ByVal _Allowance2 As String, _Allowance3 As String, _Allowance4 As String,
                   ByVal _updateTime As Date, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String, ByVal _SocialInsurance As Boolean)
        Me._ID = _ID
        Me._Year = _Year
        Me._EmployeeID = _EmployeeID
        Me._Note = _Note
        Me._PositionName = _PositionName
        ' The Date argument is boxed into the Object field, so a later reader of PeriodTestWork
        ' gets a boxed Date back, not a String.
        Me._PeriodTestWork = _PeriodTestWork
        Me._PeriodRealWork = _PeriodRealWork
        Me._MonthlyBonus = _MonthlyBonus
        Me._TotalBonus = _TotalBonus
        Me._UpdateTime = _updateTime
        Me._UserID = _userID
        Me._Status = _status
        Me._RootID = _rootID
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' IIf is a function, so both branches are evaluated before the null test. Because of that,
        ' each dr(...) lookup runs even when the column is null, and a column name the row does
        ' not contain throws ArgumentException.
        Me._ID = IIf(IsDBNull(dr(_token._ID)), Nothing, dr(_token._ID))
        ' A null Year column gives Nothing, which becomes 0 when assigned to the Integer field.
        Me._Year = IIf(IsDBNull(dr(_token._Year)), Nothing, dr(_token._Year))
        Me._EmployeeID = IIf(IsDBNull(dr(_token._EmployeeID)), Nothing, dr(_token._EmployeeID))
        Me._Note = IIf(IsDBNull(dr(_token._Note)), Nothing, dr(_token._Note))
        Me._PositionName = IIf(IsDBNull(dr(_token._PositionName)), Nothing, dr(_token._PositionName))
        Me._PeriodTestWork = IIf(IsDBNull(dr(_token._PeriodTestWork)), Nothing, dr(_token._PeriodTestWork))
        Me._PeriodRealWork = IIf(IsDBNull(dr(_token._PeriodRealWork)), Nothing, dr(_token._PeriodRealWork))
        Me._MonthlyBonus = IIf(IsDBNull(dr(_token._MonthlyBonus)), Nothing, dr(_token._MonthlyBonus))
        Me._TotalBonus = IIf(IsDBNull(dr(_token._TotalBonus)), Nothing, dr(_token._TotalBonus))
        ' A null UpdateTime column gives Date.MinValue. The parameterless constructor gives
        ' today's date instead, so the two paths disagree on an empty time.
        Me._UpdateTime = IIf(IsDBNull(dr(_token._UpdateTime)), Nothing, dr(_token._UpdateTime))
        Me._UserID = IIf(IsDBNull(dr(_token._UserID)), Nothing, dr(_token._UserID))
        Me._Status = IIf(IsDBNull(dr(_token._Status)), Nothing, dr(_token._Status))
        Me._RootID = IIf(IsDBNull(dr(_token._RootID)), Nothing, dr(_token._RootID))
    End Sub

    ''' <summary>
    ''' Uses the same column-to-field mapping as the DataRow constructor. If a column is added or
    ''' renamed, both constructors must be changed together.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr(_token._ID)), Nothing, dr(_token._ID))
        Me._Year = IIf(IsDBNull(dr(_token._Year)), Nothing, dr(_token._Year))
        Me._EmployeeID = IIf(IsDBNull(dr(_token._EmployeeID)), Nothing, dr(_token._EmployeeID))
        Me._Note = IIf(IsDBNull(dr(_token._Note)), Nothing, dr(_token._Note))
        Me._PositionName = IIf(IsDBNull(dr(_token._PositionName)), Nothing, dr(_token._PositionName))
        Me._PeriodTestWork = IIf(IsDBNull(dr(_token._PeriodTestWork)), Nothing, dr(_token._PeriodTestWork))
        Me._PeriodRealWork = IIf(IsDBNull(dr(_token._PeriodRealWork)), Nothing, dr(_token._PeriodRealWork))
        Me._MonthlyBonus = IIf(IsDBNull(dr(_token._MonthlyBonus)), Nothing, dr(_token._MonthlyBonus))
        Me._TotalBonus = IIf(IsDBNull(dr(_token._TotalBonus)), Nothing, dr(_token._TotalBonus))
        Me._UpdateTime = IIf(IsDBNull(dr(_token._UpdateTime)), Nothing, dr(_token._UpdateTime))
        Me._UserID = IIf(IsDBNull(dr(_token._UserID)), Nothing, dr(_token._UserID))
        Me._Status = IIf(IsDBNull(dr(_token._Status)), Nothing, dr(_token._Status))
        Me._RootID = IIf(IsDBNull(dr(_token._RootID)), Nothing, dr(_token._RootID))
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

    ''' <summary>
    ''' A Year of 0 can mean a null column or an object that was never filled in.
    ''' </summary>
    Public Property Year() As Integer
        Get
            Return Me._Year
        End Get
        Set(value As Integer)
            Me._Year = value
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

    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(value As String)
            Me._Note = value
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

    ''' <summary>
    ''' Returns the stored object unchanged. Callers must convert it themselves and check for
    ''' Nothing, because a null column is stored as Nothing.
    ''' </summary>
    Public Property PeriodTestWork() As Object
        Get
            Return Me._PeriodTestWork
        End Get
        Set(value As Object)
            Me._PeriodTestWork = value
        End Set
    End Property

    Public Property PeriodRealWork() As Object
        Get
            Return Me._PeriodRealWork
        End Get
        Set(value As Object)
            Me._PeriodRealWork = value
        End Set
    End Property

    Public Property MonthlyBonus() As Object
        Get
            Return Me._MonthlyBonus
        End Get
        Set(value As Object)
            Me._MonthlyBonus = value
        End Set
    End Property

    Public Property TotalBonus() As Object
        Get
            Return Me._TotalBonus
        End Get
        Set(value As Object)
            Me._TotalBonus = value
        End Set
    End Property

    ''' <summary>
    ''' When the record was loaded from a row, UpdateTime reflects that row; otherwise it is the
    ''' value set by whichever constructor built the object.
    ''' </summary>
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

    Public Property Status() As Integer
        Get
            Return Me._Status
        End Get
        Set(value As Integer)
            Me._Status = value
        End Set
    End Property

    ''' <summary>
    ''' Although the property is exposed as Object, the setter stores into a String field, so any
    ''' value assigned is converted to its String form and the getter returns that String.
    ''' </summary>
    Public Property RootID() As Object
        Get
            Return Me._RootID
        End Get
        Set(value As Object)
            Me._RootID = value
        End Set
    End Property

#End Region

#End Region

End Class
