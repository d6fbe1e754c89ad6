''' <summary>
''' Holds one record with a debit side and a credit side (an account and two detail fields each), a
''' rate, two amounts, and the user and time of the last change. It can be built empty, from
''' explicit values, or from a DataRow or DataRowView whose column names match the property names.
''' Both row-based constructors turn each database null into Nothing, so the Object-typed fields
''' report a missing value as Nothing rather than zero, while the Date field falls back to its
''' default. Every property passes straight through to its backing field with no validation.
''' </summary>
Public Class DE_depEntriesEntity
    Private _ID As String
    ''' <summary>
    ''' Month and Year are typed Object rather than numeric so that a null column can be kept as
    ''' Nothing and told apart from a real value such as 0.
    ''' </summary>
    Private _Month, _Year As Object
    Private _Description As String
    Private _DebitAccount As String
    Private _DebitDetail1 As String
    Private _DebitDetail2 As String
    Private _CreditAccount As String
    Private _CreditDetail1 As String
    Private _CreditDetail2 As String
    ''' <summary>
    ''' Rate is Object for the same reason: a row with a null Rate leaves Nothing here instead of 0.
    ''' </summary>
    Private _Rate As Object
    ''' <summary>
    ''' Amount and Amount2 hold whatever type the source column delivers, such as a Decimal, or
    ''' Nothing for a null, so callers must convert them before doing arithmetic.
    ''' </summary>
    Private _Amount, _Amount2 As Object
    Private _UserID As String
    ''' <summary>
    ''' As a value type, UpdateTime cannot hold Nothing; when it is assigned Nothing it becomes
    ''' Date's default (Date.MinValue).
    ''' </summary>
    Private _UpdateTime As Date

    ''' <summary>
    ''' Leaves every reference field Nothing and UpdateTime at Date.MinValue, for callers that fill
    ''' the properties one by one.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Parameters come in the same order as the fields are declared, and because Visual Basic names
    ''' are case-insensitive, each parameter such as _month has the same name as its field _Month.
    ''' </summary>
    Public Sub New(_ID As String, _month As Object, _year As Object, _description As String, _debitAccount As String, _debitDetail1 As String, _debitDetail2 As String, _creditAccount As String, _creditDetail1 As String, _creditDetail2 As String, _rate As Object, _amount As Object, _amount2 As Object, _userID As String, _updateTime As Date)
        ' The Me qualifier is what selects the field; without it, each line would assign the
        ' parameter to itself and the object would stay empty.
        Me._ID = _ID
        Me._Month = _month
        Me._Year = _year
        Me._Description = _description
        Me._DebitAccount = _debitAccount
        Me._DebitDetail1 = _debitDetail1
        Me._DebitDetail2 = _debitDetail2
        Me._CreditAccount = _creditAccount
        Me._CreditDetail1 = _creditDetail1
        Me._CreditDetail2 = _creditDetail2
        Me._Rate = _rate
        Me._Amount = _amount
        Me._Amount2 = _amount2
        Me._UserID = _userID
        Me._UpdateTime = _updateTime
    End Sub

    ''' <summary>
    ''' Expects columns named exactly ID, Month, Year, Description, DebitAccount, DebitDetail1,
    ''' DebitDetail2, CreditAccount, CreditDetail1, CreditDetail2, Rate, Amount, Amount2, UserID and
    ''' UpdateTime; a missing column makes the DataRow indexer throw ArgumentException.
    ''' </summary>
    Public Sub New(dr As DataRow)
        ' IIf evaluates both branches before choosing, so dr("ID") is read even when it is null,
        ' which does not throw because reading DBNull is allowed. The Object result is converted
        ' implicitly to String, so a numeric ID of 42 is stored as "42".
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _Month = IIf(IsDBNull(dr("Month")), Nothing, dr("Month"))
        _Year = IIf(IsDBNull(dr("Year")), Nothing, dr("Year"))
        _Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        _DebitAccount = IIf(IsDBNull(dr("DebitAccount")), Nothing, dr("DebitAccount"))
        _DebitDetail1 = IIf(IsDBNull(dr("DebitDetail1")), Nothing, dr("DebitDetail1"))
        _DebitDetail2 = IIf(IsDBNull(dr("DebitDetail2")), Nothing, dr("DebitDetail2"))
        _CreditAccount = IIf(IsDBNull(dr("CreditAccount")), Nothing, dr("CreditAccount"))
        _CreditDetail1 = IIf(IsDBNull(dr("CreditDetail1")), Nothing, dr("CreditDetail1"))
        _CreditDetail2 = IIf(IsDBNull(dr("CreditDetail2")), Nothing, dr("CreditDetail2"))
        _Rate = IIf(IsDBNull(dr("Rate")), Nothing, dr("Rate"))
        _Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        _Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        _UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        ' A null UpdateTime becomes Nothing, which converts to Date.MinValue rather than staying
        ' empty.
        _UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
    End Sub

    ''' <summary>
    ''' Uses the same column mapping as the DataRow constructor but reads through a DataRowView, so
    ''' it can take a row straight from a DataView.
    ''' </summary>
    Public Sub New(dr As DataRowView)
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _Month = IIf(IsDBNull(dr("Month")), Nothing, dr("Month"))
        _Year = IIf(IsDBNull(dr("Year")), Nothing, dr("Year"))
        _Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        _DebitAccount = IIf(IsDBNull(dr("DebitAccount")), Nothing, dr("DebitAccount"))
        _DebitDetail1 = IIf(IsDBNull(dr("DebitDetail1")), Nothing, dr("DebitDetail1"))
        _DebitDetail2 = IIf(IsDBNull(dr("DebitDetail2")), Nothing, dr("DebitDetail2"))
        _CreditAccount = IIf(IsDBNull(dr("CreditAccount")), Nothing, dr("CreditAccount"))
        _CreditDetail1 = IIf(IsDBNull(dr("CreditDetail1")), Nothing, dr("CreditDetail1"))
        _CreditDetail2 = IIf(IsDBNull(dr("CreditDetail2")), Nothing, dr("CreditDetail2"))
        _Rate = IIf(IsDBNull(dr("Rate")), Nothing, dr("Rate"))
        _Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        _Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        _UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        _UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
    End Sub

    Public Property ID As String
        Get
            Return _ID
        End Get
        Set(value As String)
            _ID = value
        End Set
    End Property

    Public Property Month As Object
        Get
            Return _Month
        End Get
        Set(value As Object)
            _Month = value
        End Set
    End Property

    Public Property Year As Object
        Get
            Return _Year
        End Get
        Set(value As Object)
            _Year = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return _Description
        End Get
        Set(value As String)
            _Description = value
        End Set
    End Property

    Public Property DebitAccount As String
        Get
            Return _DebitAccount
        End Get
        Set(value As String)
            _DebitAccount = value
        End Set
    End Property

    Public Property DebitDetail1 As String
        Get
            Return _DebitDetail1
        End Get
        Set(value As String)
            _DebitDetail1 = value
        End Set
    End Property

    Public Property DebitDetail2 As String
        Get
            Return _DebitDetail2
        End Get
        Set(value As String)
            _DebitDetail2 = value
        End Set
    End Property

    Public Property CreditAccount As String
        Get
            Return _CreditAccount
        End Get
        Set(value As String)
            _CreditAccount = value
        End Set
    End Property

    Public Property CreditDetail1 As String
        Get
            Return _CreditDetail1
        End Get
        Set(value As String)
            _CreditDetail1 = value
        End Set
    End Property

    Public Property CreditDetail2 As String
        Get
            Return _CreditDetail2
        End Get
        Set(value As String)
            _CreditDetail2 = value
        End Set
    End Property

    Public Property Rate As Object
        Get
            Return _Rate
        End Get
        Set(value As Object)
            _Rate = value
        End Set
    End Property

    Public Property Amount As Object
        Get
            Return _Amount
        End Get
        Set(value As Object)
            _Amount = value
        End Set
    End Property

    Public Property Amount2 As Object
        Get
            Return _Amount2
        End Get
        Set(value As Object)
            _Amount2 = value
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
End Class
