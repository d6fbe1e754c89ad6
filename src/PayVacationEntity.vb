' Holds one record of an employee's year, position name, day quantity, amount, note, update time,
' user, status and root ID as private fields behind plain read/write properties, which do no
' validation. Instances come from a parameterless constructor that stamps today's date, from a
' constructor that takes the values as arguments, or from constructors that copy a DataRow or
' DataRowView column by column and turn database nulls into Nothing.
Partial Public Class PayVacationEntity


#Region " Field Members "

    Private _ID As String
    Private _Year As Integer
    Private _EmployeeID As String
    Private _Note As String
    Private _PositionName As String
    ''' <summary>
    ''' Typed Object rather than a number, so a null column stays Nothing instead of becoming 0;
    ''' _Amount follows the same pattern.
    ''' </summary>
    Private _QuantityDay As Object
    Private _Amount As Object
    Private _UpdateTime As Date
    Private _UserID As String
    Private _Status As Integer
    Private _RootID As String

#End Region

#Region " Constructors "


    ''' <summary>
    ''' Only _UpdateTime is set here, and Now.Date drops the time part, so a record made at 14:30
    ''' gets today at 00:00; every other field keeps its default of Nothing or 0.
    ''' </summary>
    Public Sub New()
        _UpdateTime = Now.Date
    End Sub

    ''' <summary>
    ''' Copies ten of the arguments into fields and leaves _Amount at Nothing; _Year arrives as a
    ''' String and _status as Object, so both pass through Visual Basic's implicit conversion to
    ''' Integer, which throws for text such as "abc".
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _Month As Object, ByVal _Year As String, ByVal _EmployeeID As String, ByVal _Note As String, ByVal _PositionName As String, ByVal _date As Date, ByVal _QuantityDay As Date, ByVal _QuantityProduct As String, ByVal _ProductSalary As Object, ByVal _BasicSalary As String, ByVal _Allowance1 As String, ByVal _Allowance2 As String, ByVal _Allowance3 As String, ByVal _Allowance4 As String, ByVal _updateTime As Date, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String, ByVal _SocialInsurance As Boolean)
        Me._ID = _ID
        Me._Year = _Year
        Me._EmployeeID = _EmployeeID
        Me._Note = _Note
        Me._PositionName = _PositionName
        Me._QuantityDay = _QuantityDay
        Me._UpdateTime = _updateTime
        Me._UserID = _userID
        Me._Status = _status
        Me._RootID = _rootID
    End Sub

    Public Sub New(ByVal dr As System.Data.DataRow)
        ' IIf evaluates both branches and returns Object, so the column is read even when it is
        ' null, and Nothing is then converted to the field's type: a null FN_Year gives _Year = 0
        ' and a null FN_UpdateTime gives Date's minimum value, while String and Object fields stay
        ' Nothing.
        Me._ID = IIf(IsDBNull(dr(FN_ID)), Nothing, dr(FN_ID))
        Me._Year = IIf(IsDBNull(dr(FN_Year)), Nothing, dr(FN_Year))
        Me._EmployeeID = IIf(IsDBNull(dr(FN_EmployeeID)), Nothing, dr(FN_EmployeeID))
        Me._Note = IIf(IsDBNull(dr(FN_Note)), Nothing, dr(FN_Note))
        Me._PositionName = IIf(IsDBNull(dr(FN_PositionName)), Nothing, dr(FN_PositionName))
        Me._QuantityDay = IIf(IsDBNull(dr(FN_QuantityDay)), Nothing, dr(FN_QuantityDay))
        Me._Amount = IIf(IsDBNull(dr(FN_Amount)), Nothing, dr(FN_Amount))
        Me._UpdateTime = IIf(IsDBNull(dr(FN_UpdateTime)), Nothing, dr(FN_UpdateTime))
        Me._UserID = IIf(IsDBNull(dr(FN_UserID)), Nothing, dr(FN_UserID))
        Me._Status = IIf(IsDBNull(dr(FN_Status)), Nothing, dr(FN_Status))
        Me._RootID = IIf(IsDBNull(dr(FN_RootID)), Nothing, dr(FN_RootID))
    End Sub

    ''' <summary>
    ''' Does the same column-by-column copy as the DataRow constructor, reading the view by the same
    ''' column names.
    ''' </summary>
    Public Sub New(ByVal dr As System.Data.DataRowView)
        Me._ID = IIf(IsDBNull(dr(FN_ID)), Nothing, dr(FN_ID))
        Me._Year = IIf(IsDBNull(dr(FN_Year)), Nothing, dr(FN_Year))
        Me._EmployeeID = IIf(IsDBNull(dr(FN_EmployeeID)), Nothing, dr(FN_EmployeeID))
        Me._Note = IIf(IsDBNull(dr(FN_Note)), Nothing, dr(FN_Note))
        Me._PositionName = IIf(IsDBNull(dr(FN_PositionName)), Nothing, dr(FN_PositionName))
        Me._QuantityDay = IIf(IsDBNull(dr(FN_QuantityDay)), Nothing, dr(FN_QuantityDay))
        Me._Amount = IIf(IsDBNull(dr(FN_Amount)), Nothing, dr(FN_Amount))
        Me._UpdateTime = IIf(IsDBNull(dr(FN_UpdateTime)), Nothing, dr(FN_UpdateTime))
        Me._UserID = IIf(IsDBNull(dr(FN_UserID)), Nothing, dr(FN_UserID))
        Me._Status = IIf(IsDBNull(dr(FN_Status)), Nothing, dr(FN_Status))
        Me._RootID = IIf(IsDBNull(dr(FN_RootID)), Nothing, dr(FN_RootID))
    End Sub

#End Region

#Region " Properties "

    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal value As String)
            _ID = value
        End Set
    End Property

    Public Property Year() As Integer
        Get
            Return _Year
        End Get
        Set(ByVal value As Integer)
            _Year = value
        End Set
    End Property

    Public Property EmployeeID() As String
        Get
            Return _EmployeeID
        End Get
        Set(ByVal value As String)
            _EmployeeID = value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return _Note
        End Get
        Set(ByVal value As String)
            _Note = value
        End Set
    End Property

    Public Property PositionName() As String
        Get
            Return _PositionName
        End Get
        Set(ByVal value As String)
            _PositionName = value
        End Set
    End Property

    Public Property QuantityDay() As Object
        Get
            Return _QuantityDay
        End Get
        Set(ByVal value As Object)
            _QuantityDay = value
        End Set
    End Property

    Public Property Amount() As Object
        Get
            Return _Amount
        End Get
        Set(ByVal value As Object)
            _Amount = value
        End Set
    End Property

    Public Property UpdateTime() As Date
        Get
            Return _UpdateTime
        End Get
        Set(ByVal value As Date)
            _UpdateTime = value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return _UserID
        End Get
        Set(ByVal value As String)
            _UserID = value
        End Set
    End Property

    Public Property Status() As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property

    ''' <summary>
    ''' Typed Object over a String field, so a set value is converted to its string form (assigning
    ''' 5 stores "5"), and the getter hands back that String.
    ''' </summary>
    Public Property RootID() As Object
        Get
            Return _RootID
        End Get
        Set(ByVal value As Object)
            _RootID = value
        End Set
    End Property


#End Region

End Class
