''' <summary>
''' Holds one payroll record for an employee and month. A record is built empty, from explicit
''' arguments, or by copying columns from a DataRow or DataRowView whose column names match the
''' property names. Every property is a plain get/set over a private field with no validation or
''' calculation, so values only change type when they are assigned. Amounts and insurance figures
''' are kept as Object so a database null survives as Nothing, while Month, Year, Status and
''' UpdateTime are value types and turn a null into 0 or the zero date. The two row constructors
''' repeat the same 27 reads line for line, so a column added to one is not seen by the other.
''' </summary>
Public Class PayrollEntity
    Sub New()
        ' Now.Date drops the time part, so a new empty record is stamped with today at midnight;
        ' all other fields keep their defaults (Nothing, or 0 for Month, Year and Status).
        _updateTime = Now.Date
    End Sub
    ''' <summary>
    ''' Assigns through the properties, so late-bound conversions apply: Month and Year become
    ''' Integer (a string "07" becomes 7, a non-numeric string throws InvalidCastException), Status
    ''' is converted to Integer, and the Date given for NumberOfWorkDay is kept as a boxed Date.
    ''' TimeSalary, HealthInsurance, UnemploymentInsurance, PersonalInsurance, PersonalIncomeTax,
    ''' Payroll, Advance and ReceivedAmount are not set here and stay Nothing.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _Month As Object, ByVal _Year As String, ByVal _EmployeeID As String, ByVal _Note As String, ByVal _PositionName As String, ByVal _date As Date, ByVal _NumberOfWorkDay As Date, ByVal _QuantityProduct As String, ByVal _ProductSalary As Object, ByVal _BasicSalary As String, ByVal _Allowance1 As String, ByVal _Allowance2 As String, ByVal _Allowance3 As String, ByVal _Allowance4 As String, ByVal _updateTime As Date, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String, ByVal _SocialInsurance As Boolean)
        ID = _ID
        Month = _Month
        Year = _Year
        EmployeeID = _EmployeeID
        Note = _Note
        PositionName = _PositionName
        NumberOfWorkDay = _NumberOfWorkDay
        QuantityProduct = _QuantityProduct
        ProductSalary = _ProductSalary
        BasicSalary = _BasicSalary
        Allowance1 = _Allowance1
        Allowance2 = _Allowance2
        Allowance3 = _Allowance3
        Allowance4 = _Allowance4
        UpdateTime = _updateTime
        UserID = _userID
        Status = _status
        RootID = _rootID
        ' The Boolean argument is boxed into an Object field, so readers get True or False here
        ' rather than an amount.
        SocialInsurance = _SocialInsurance
    End Sub
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so dr("ID") is read even when the value is null, and each
        ' listed column must exist in the row's table or the indexer throws. DBNull becomes
        ' Nothing, which then converts by property type: Nothing for String and Object, 0 for
        ' Integer.
        ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        ' Because Month is Integer, a null column gives 0, so a stored null and month zero look
        ' the same afterwards; a value such as 3 held as a String or Decimal is converted to
        ' Integer 3.
        Month = IIf(IsDBNull(dr("Month")), Nothing, dr("Month"))
        Year = IIf(IsDBNull(dr("Year")), Nothing, dr("Year"))
        EmployeeID = IIf(IsDBNull(dr("EmployeeID")), Nothing, dr("EmployeeID"))
        Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        PositionName = IIf(IsDBNull(dr("PositionName")), Nothing, dr("PositionName"))
        NumberOfWorkDay = IIf(IsDBNull(dr("NumberOfWorkDay")), Nothing, dr("NumberOfWorkDay"))
        QuantityProduct = IIf(IsDBNull(dr("QuantityProduct")), Nothing, dr("QuantityProduct"))
        ProductSalary = IIf(IsDBNull(dr("ProductSalary")), Nothing, dr("ProductSalary"))
        BasicSalary = IIf(IsDBNull(dr("BasicSalary")), Nothing, dr("BasicSalary"))
        ' TimeSalary and the insurance, tax, payroll, advance and received columns are filled only
        ' by the two row constructors.
        TimeSalary = IIf(IsDBNull(dr("TimeSalary")), Nothing, dr("TimeSalary"))
        SocialInsurance = IIf(IsDBNull(dr("SocialInsurance")), Nothing, dr("SocialInsurance"))
        HealthInsurance = IIf(IsDBNull(dr("HealthInsurance")), Nothing, dr("HealthInsurance"))
        UnemploymentInsurance = IIf(IsDBNull(dr("UnemploymentInsurance")), Nothing, dr("UnemploymentInsurance"))
        PersonalInsurance = IIf(IsDBNull(dr("PersonalInsurance")), Nothing, dr("PersonalInsurance"))
        PersonalIncomeTax = IIf(IsDBNull(dr("PersonalIncomeTax")), Nothing, dr("PersonalIncomeTax"))
        Payroll = IIf(IsDBNull(dr("Payroll")), Nothing, dr("Payroll"))
        Advance = IIf(IsDBNull(dr("Advance")), Nothing, dr("Advance"))
        ReceivedAmount = IIf(IsDBNull(dr("ReceivedAmount")), Nothing, dr("ReceivedAmount"))
        Allowance1 = IIf(IsDBNull(dr("Allowance1")), Nothing, dr("Allowance1"))
        Allowance2 = IIf(IsDBNull(dr("Allowance2")), Nothing, dr("Allowance2"))
        Allowance3 = IIf(IsDBNull(dr("Allowance3")), Nothing, dr("Allowance3"))
        Allowance4 = IIf(IsDBNull(dr("Allowance4")), Nothing, dr("Allowance4"))
        ' A null UpdateTime becomes the zero Date (1/1/0001 at midnight), not today as in the
        ' parameterless constructor.
        UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        ' Status is Integer, so a null status reads back as 0.
        Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        ' RootID passes through an Object property into a String field, so a numeric key such as
        ' 12 is stored as "12".
        RootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        ' Same reads as the DataRow version, but through the view's indexer, which returns the row
        ' version the view exposes, for example the proposed value while the row is being edited;
        ' a missing column throws here too.
        ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Month = IIf(IsDBNull(dr("Month")), Nothing, dr("Month"))
        Year = IIf(IsDBNull(dr("Year")), Nothing, dr("Year"))
        EmployeeID = IIf(IsDBNull(dr("EmployeeID")), Nothing, dr("EmployeeID"))
        Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        PositionName = IIf(IsDBNull(dr("PositionName")), Nothing, dr("PositionName"))
        NumberOfWorkDay = IIf(IsDBNull(dr("NumberOfWorkDay")), Nothing, dr("NumberOfWorkDay"))
        QuantityProduct = IIf(IsDBNull(dr("QuantityProduct")), Nothing, dr("QuantityProduct"))
        ProductSalary = IIf(IsDBNull(dr("ProductSalary")), Nothing, dr("ProductSalary"))
        BasicSalary = IIf(IsDBNull(dr("BasicSalary")), Nothing, dr("BasicSalary"))
        TimeSalary = IIf(IsDBNull(dr("TimeSalary")), Nothing, dr("TimeSalary"))
        SocialInsurance = IIf(IsDBNull(dr("SocialInsurance")), Nothing, dr("SocialInsurance"))
        HealthInsurance = IIf(IsDBNull(dr("HealthInsurance")), Nothing, dr("HealthInsurance"))
        UnemploymentInsurance = IIf(IsDBNull(dr("UnemploymentInsurance")), Nothing, dr("UnemploymentInsurance"))
        PersonalInsurance = IIf(IsDBNull(dr("PersonalInsurance")), Nothing, dr("PersonalInsurance"))
        PersonalIncomeTax = IIf(IsDBNull(dr("PersonalIncomeTax")), Nothing, dr("PersonalIncomeTax"))
        Payroll = IIf(IsDBNull(dr("Payroll")), Nothing, dr("Payroll"))
        Advance = IIf(IsDBNull(dr("Advance")), Nothing, dr("Advance"))
        ReceivedAmount = IIf(IsDBNull(dr("ReceivedAmount")), Nothing, dr("ReceivedAmount"))
        Allowance1 = IIf(IsDBNull(dr("Allowance1")), Nothing, dr("Allowance1"))
        Allowance2 = IIf(IsDBNull(dr("Allowance2")), Nothing, dr("Allowance2"))
        Allowance3 = IIf(IsDBNull(dr("Allowance3")), Nothing, dr("Allowance3"))
        Allowance4 = IIf(IsDBNull(dr("Allowance4")), Nothing, dr("Allowance4"))
        UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        RootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
    End Sub
    Private _ID As String
    Private _Month As Integer
    Private _Year As Integer
    Private _EmployeeID As String
    Private _Note As String
    Private _PositionName As String
    ''' <summary>
    ''' The Object fields from here down to _PersonalIncomeTax keep whatever the caller or row
    ''' supplies, boxed and unconverted, so readers must cast them themselves and treat Nothing as a
    ''' missing value.
    ''' </summary>
    Private _NumberOfWorkDay As Object
    Private _QuantityProduct As Object
    Private _ProductSalary As Object
    Private _BasicSalary As Object
    Private _TimeSalary As Object
    Private _Allowance1 As Object
    Private _Allowance2 As Object
    Private _Allowance3 As Object
    Private _Allowance4 As Object
    Private _SocialInsurance As Object
    Private _HealthInsurance As Object
    Private _UnemploymentInsurance As Object
    Private _PersonalInsurance As Object
    Private _Payroll As Object
    Private _Advance As Object
    Private _ReceivedAmount As Object
    Private _PersonalIncomeTax As Object
    ''' <summary>
    ''' Stays at the zero Date unless the parameterless constructor or a setter replaces it.
    ''' </summary>
    Private _updateTime As Date
    Private _userID As String
    Private _status As Integer
    ''' <summary>
    ''' Declared String while its property is Object, so the conversion to String happens on each
    ''' set.
    ''' </summary>
    Private _rootID As String

    'Get/set for master table varible
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal Value As String)
            _ID = Value
        End Set
    End Property
    ''' <summary>
    ''' No range check: any Integer, including 0 or 13, is accepted.
    ''' </summary>
    Public Property Month() As Integer
        Get
            Return _Month
        End Get
        Set(ByVal Value As Integer)
            _Month = Value
        End Set
    End Property
    Public Property Year() As Integer
        Get
            Return _Year
        End Get
        Set(ByVal Value As Integer)
            _Year = Value
        End Set
    End Property
    Public Property EmployeeID() As String
        Get
            Return _EmployeeID
        End Get
        Set(ByVal Value As String)
            _EmployeeID = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return _Note
        End Get
        Set(ByVal Value As String)
            _Note = Value
        End Set
    End Property
    Public Property PositionName() As String
        Get
            Return _PositionName
        End Get
        Set(ByVal Value As String)
            _PositionName = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds whatever is assigned: a Date from the argument constructor, or the column's own type
    ''' when built from a row.
    ''' </summary>
    Public Property NumberOfWorkDay() As Object
        Get
            Return _NumberOfWorkDay
        End Get
        Set(ByVal Value As Object)
            _NumberOfWorkDay = Value
        End Set
    End Property
    Public Property QuantityProduct() As Object
        Get
            Return _QuantityProduct
        End Get
        Set(ByVal Value As Object)
            _QuantityProduct = Value
        End Set
    End Property
    Public Property ProductSalary() As Object
        Get
            Return _ProductSalary
        End Get
        Set(ByVal Value As Object)
            _ProductSalary = Value
        End Set
    End Property
    Public Property BasicSalary() As Object
        Get
            Return _BasicSalary
        End Get
        Set(ByVal Value As Object)
            _BasicSalary = Value
        End Set
    End Property
    Public Property TimeSalary() As Object
        Get
            Return _TimeSalary
        End Get
        Set(ByVal Value As Object)
            _TimeSalary = Value
        End Set
    End Property
    Public Property Allowance1() As Object
        Get
            Return _Allowance1
        End Get
        Set(ByVal Value As Object)
            _Allowance1 = Value
        End Set
    End Property
    Public Property Allowance2() As Object
        Get
            Return _Allowance2
        End Get
        Set(ByVal Value As Object)
            _Allowance2 = Value
        End Set
    End Property
    Public Property Allowance3() As Object
        Get
            Return _Allowance3
        End Get
        Set(ByVal Value As Object)
            _Allowance3 = Value
        End Set
    End Property
    Public Property Allowance4() As Object
        Get
            Return _Allowance4
        End Get
        Set(ByVal Value As Object)
            _Allowance4 = Value
        End Set
    End Property
    Public Property HealthInsurance() As Object
        Get
            Return _HealthInsurance
        End Get
        Set(ByVal Value As Object)
            _HealthInsurance = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds a Boolean when built from arguments but the column's value, or Nothing, when built
    ''' from a row, so the stored type depends on the constructor used.
    ''' </summary>
    Public Property SocialInsurance() As Object
        Get
            Return _SocialInsurance
        End Get
        Set(ByVal Value As Object)
            _SocialInsurance = Value
        End Set
    End Property
    Public Property UnemploymentInsurance() As Object
        Get
            Return _UnemploymentInsurance
        End Get
        Set(ByVal Value As Object)
            _UnemploymentInsurance = Value
        End Set
    End Property
    Public Property PersonalInsurance() As Object
        Get
            Return _PersonalInsurance
        End Get
        Set(ByVal Value As Object)
            _PersonalInsurance = Value
        End Set
    End Property
    Public Property Payroll() As Object
        Get
            Return _Payroll
        End Get
        Set(ByVal Value As Object)
            _Payroll = Value
        End Set
    End Property
    Public Property Advance() As Object
        Get
            Return _Advance
        End Get
        Set(ByVal Value As Object)
            _Advance = Value
        End Set
    End Property
    Public Property ReceivedAmount() As Object
        Get
            Return _ReceivedAmount
        End Get
        Set(ByVal Value As Object)
            _ReceivedAmount = Value
        End Set
    End Property
    Public Property PersonalIncomeTax() As Object
        Get
            Return _PersonalIncomeTax
        End Get
        Set(ByVal Value As Object)
            _PersonalIncomeTax = Value
        End Set
    End Property
    Public Property UpdateTime() As Date
        Get
            Return _updateTime
        End Get
        Set(ByVal Value As Date)
            _updateTime = Value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return _userID
        End Get
        Set(ByVal Value As String)
            _userID = Value
        End Set
    End Property
    ''' <summary>
    ''' No check on the value; a null status read from a row arrives here as 0.
    ''' </summary>
    Public Property Status() As Integer
        Get
            Return _status
        End Get
        Set(ByVal Value As Integer)
            _status = Value
        End Set
    End Property
    ''' <summary>
    ''' Get returns the String field boxed as Object, so callers receive a String or Nothing
    ''' whatever type they assigned.
    ''' </summary>
    Public Property RootID() As Object
        Get
            Return _rootID
        End Get
        Set(ByVal Value As Object)
            _rootID = Value
        End Set
    End Property
End Class
