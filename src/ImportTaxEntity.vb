''' <summary>
''' Holds one record made of an ID, an import ID, a description, two amounts, a debit account and a
''' credit account with two detail fields each, a user ID, an update time and a status. An instance
''' is built in one of three ways: empty, from positional values, or from a DataRow or DataRowView
''' whose column names match the field names. The properties then read and write the fields
''' directly, with no validation, change tracking or conversion between calls, so any rules about
''' the values live in the callers.
''' </summary>
Public Class ImportTaxEntity
    Private _ID As String
    Private _ImportID As String
    Private _Description As String
    ''' <summary>
    ''' Kept as Object so the amount holds whatever boxed value the data source supplies, or Nothing
    ''' for a database null; callers must convert it before doing arithmetic.
    ''' </summary>
    Private _Amount As Object
    Private _Amount2 As Object
    Private _DebitAccount As String
    Private _DebitDetail1 As String
    Private _DebitDetail2 As String
    Private _CreditAccount As String
    Private _CreditDetail1 As String
    Private _CreditDetail2 As String
    Private _UserID As String
    ''' <summary>
    ''' DateTime is a value type, so this field can never be Nothing; assigning Nothing leaves it at
    ''' DateTime.MinValue.
    ''' </summary>
    Private _UpdateTime As DateTime
    ''' <summary>
    ''' Like the amounts, Status keeps the source's boxed type or Nothing, so comparing it needs a
    ''' conversion or a Nothing check first.
    ''' </summary>
    Private _Status As Object

    Public Sub New()
        ' Only this field gets a default, and every other field starts as Nothing. Now.Date drops
        ' the time of day, so a record built at 15:42 gets that day's midnight.
        Me._UpdateTime = Now.Date
    End Sub
    ''' <summary>
    ''' Copies each argument straight into its field without checks, so Nothing values and empty
    ''' strings pass through unchanged.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _importID As String, ByVal _description As String, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _debitAccount As String, ByVal _debitDetail1 As String, ByVal _debitDetail2 As String, ByVal _creditAccount As String, ByVal _creditDetail1 As String, ByVal _creditDetail2 As String, ByVal _userID As String, ByVal _updateTime As DateTime, ByVal _status As Object)
        Me._ID = _ID
        Me._ImportID = _importID
        Me._Description = _description
        Me._Amount = _amount
        Me._Amount2 = _amount2
        Me._DebitAccount = _debitAccount
        Me._DebitDetail1 = _debitDetail1
        Me._DebitDetail2 = _debitDetail2
        Me._CreditAccount = _creditAccount
        Me._CreditDetail1 = _creditDetail1
        Me._CreditDetail2 = _creditDetail2
        Me._UserID = _userID
        Me._UpdateTime = _updateTime
        Me._Status = _status
    End Sub
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so dr("ID") is always read, and a row missing any of these
        ' fourteen columns throws before the record is built. Database nulls become Nothing rather
        ' than DBNull, and the Object result is implicitly converted into each String field.
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._ImportID = IIf(IsDBNull(dr("ImportID")), Nothing, dr("ImportID"))
        Me._Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        Me._Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        Me._DebitAccount = IIf(IsDBNull(dr("DebitAccount")), Nothing, dr("DebitAccount"))
        Me._DebitDetail1 = IIf(IsDBNull(dr("DebitDetail1")), Nothing, dr("DebitDetail1"))
        Me._DebitDetail2 = IIf(IsDBNull(dr("DebitDetail2")), Nothing, dr("DebitDetail2"))
        Me._CreditAccount = IIf(IsDBNull(dr("CreditAccount")), Nothing, dr("CreditAccount"))
        Me._CreditDetail1 = IIf(IsDBNull(dr("CreditDetail1")), Nothing, dr("CreditDetail1"))
        Me._CreditDetail2 = IIf(IsDBNull(dr("CreditDetail2")), Nothing, dr("CreditDetail2"))
        Me._UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        ' A null UpdateTime yields DateTime.MinValue here, because Nothing converts to the
        ' DateTime default. This differs from the parameterless constructor, which sets today's
        ' date.
        Me._UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        ' Uses the same column-by-column mapping as the DataRow constructor but reads through the
        ' view's indexer, so rows bound from a DataView convert directly. The same fourteen
        ' columns must exist.
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._ImportID = IIf(IsDBNull(dr("ImportID")), Nothing, dr("ImportID"))
        Me._Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        Me._Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        Me._DebitAccount = IIf(IsDBNull(dr("DebitAccount")), Nothing, dr("DebitAccount"))
        Me._DebitDetail1 = IIf(IsDBNull(dr("DebitDetail1")), Nothing, dr("DebitDetail1"))
        Me._DebitDetail2 = IIf(IsDBNull(dr("DebitDetail2")), Nothing, dr("DebitDetail2"))
        Me._CreditAccount = IIf(IsDBNull(dr("CreditAccount")), Nothing, dr("CreditAccount"))
        Me._CreditDetail1 = IIf(IsDBNull(dr("CreditDetail1")), Nothing, dr("CreditDetail1"))
        Me._CreditDetail2 = IIf(IsDBNull(dr("CreditDetail2")), Nothing, dr("CreditDetail2"))
        Me._UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        Me._UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
    End Sub
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As String)
            Me._ID = Value
        End Set
    End Property
    Public Property ImportID() As String
        Get
            Return Me._ImportID
        End Get
        Set(ByVal Value As String)
            Me._ImportID = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal Value As String)
            Me._Description = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored object itself, and a database null reads back as Nothing, so check for
    ''' Nothing before converting.
    ''' </summary>
    Public Property Amount() As Object
        Get
            Return Me._Amount
        End Get
        Set(ByVal Value As Object)
            Me._Amount = Value
        End Set
    End Property
    Public Property Amount2() As Object
        Get
            Return Me._Amount2
        End Get
        Set(ByVal Value As Object)
            Me._Amount2 = Value
        End Set
    End Property
    Public Property DebitAccount() As String
        Get
            Return Me._DebitAccount
        End Get
        Set(ByVal Value As String)
            Me._DebitAccount = Value
        End Set
    End Property
    Public Property DebitDetail1() As String
        Get
            Return Me._DebitDetail1
        End Get
        Set(ByVal Value As String)
            Me._DebitDetail1 = Value
        End Set
    End Property
    Public Property DebitDetail2() As String
        Get
            Return Me._DebitDetail2
        End Get
        Set(ByVal Value As String)
            Me._DebitDetail2 = Value
        End Set
    End Property
    Public Property CreditAccount() As String
        Get
            Return Me._CreditAccount
        End Get
        Set(ByVal Value As String)
            Me._CreditAccount = Value
        End Set
    End Property
    Public Property CreditDetail1() As String
        Get
            Return Me._CreditDetail1
        End Get
        Set(ByVal Value As String)
            Me._CreditDetail1 = Value
        End Set
    End Property
    Public Property CreditDetail2() As String
        Get
            Return Me._CreditDetail2
        End Get
        Set(ByVal Value As String)
            Me._CreditDetail2 = Value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return Me._UserID
        End Get
        Set(ByVal Value As String)
            Me._UserID = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts any date without range checks; the midnight value from the parameterless
    ''' constructor stays until something overwrites it.
    ''' </summary>
    Public Property UpdateTime() As DateTime
        Get
            Return Me._UpdateTime
        End Get
        Set(ByVal Value As DateTime)
            Me._UpdateTime = Value
        End Set
    End Property
    Public Property Status() As Object
        Get
            Return Me._Status
        End Get
        Set(ByVal Value As Object)
            Me._Status = Value
        End Set
    End Property
End Class
