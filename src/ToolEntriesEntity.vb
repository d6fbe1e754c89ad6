''' <summary>
''' Carries one record of fifteen values: an ID, month, year, description, a debit account and a
''' credit account each with two detail strings, a rate, two amounts, a user ID and an update time.
''' An instance is filled either field by field through the fifteen-argument constructor or by
''' reading one DataRow or DataRowView, with columns chosen by FieldName keys. Every column read
''' turns DBNull into Nothing before storing. The properties only expose the fields, so nothing is
''' validated or recalculated after construction.
''' </summary>
Public Class ToolEntriesEntity
    Private _ID As String
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal value As String)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Month, Year, Rate, Amount and Amount2 are typed Object, so each keeps whatever boxed value
    ''' its source column held, or Nothing, and callers must convert it before doing arithmetic.
    ''' </summary>
    Private _Month As Object
    Public Property Month() As Object
        Get
            Return _Month
        End Get
        Set(ByVal value As Object)
            _Month = value
        End Set
    End Property

    Private _Year As Object
    Public Property Year() As Object
        Get
            Return _Year
        End Get
        Set(ByVal value As Object)
            _Year = value
        End Set
    End Property

    Private _description As String
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property

    Private _debitAccount As String
    Public Property DebitAccount() As String
        Get
            Return _debitAccount
        End Get
        Set(ByVal value As String)
            _debitAccount = value
        End Set
    End Property

    Private _debitDetail1 As String
    Public Property DebitDetail1() As String
        Get
            Return _debitDetail1
        End Get
        Set(ByVal value As String)
            _debitDetail1 = value
        End Set
    End Property

    Private _debitDetail2 As String
    Public Property DebitDetail2() As String
        Get
            Return _debitDetail2
        End Get
        Set(ByVal value As String)
            _debitDetail2 = value
        End Set
    End Property

    Private _creditAccount As String
    Public Property CreditAccount() As String
        Get
            Return _creditAccount
        End Get
        Set(ByVal value As String)
            _creditAccount = value
        End Set
    End Property

    Private _creditDetail1 As String
    Public Property CreditDetail1() As String
        Get
            Return _creditDetail1
        End Get
        Set(ByVal value As String)
            _creditDetail1 = value
        End Set
    End Property

    Private _creditDetail2 As String
    Public Property CreditDetail2() As String
        Get
            Return _creditDetail2
        End Get
        Set(ByVal value As String)
            _creditDetail2 = value
        End Set
    End Property

    Private _Rate As Object
    Public Property Rate() As Object
        Get
            Return _Rate
        End Get
        Set(ByVal value As Object)
            _Rate = value
        End Set
    End Property

    Private _amount As Object
    Public Property Amount() As Object
        Get
            Return _amount
        End Get
        Set(ByVal value As Object)
            _amount = value
        End Set
    End Property

    Private _amount2 As Object
    Public Property Amount2() As Object
        Get
            Return _amount2
        End Get
        Set(ByVal value As Object)
            _amount2 = value
        End Set
    End Property

    Private _userID As String
    Public Property UserID() As String
        Get
            Return _userID
        End Get
        Set(ByVal value As String)
            _userID = value
        End Set
    End Property

    ''' <summary>
    ''' A Date cannot hold Nothing, so a missing source value shows up here as Date.MinValue rather
    ''' than as an empty value.
    ''' </summary>
    Private _updateTime As Date
    Public Property UpdateTime() As Date
        Get
            Return _updateTime
        End Get
        Set(ByVal value As Date)
            _updateTime = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves every field at its default, which is Nothing for the String and Object fields and
    ''' Date.MinValue for UpdateTime, for callers that set properties one by one.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Copies each argument straight into its field with no checks, so any argument may be Nothing.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _month As Object, ByVal _year As Object, ByVal _description As String, ByVal _debitAccount As String, ByVal _debitDetail1 As String, ByVal _debitDetail2 As String, ByVal _creditAccount As String, ByVal _creditDetail1 As String, ByVal _creditDetail2 As String, ByVal _rate As Object, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _userID As String, ByVal _updateTime As Date)

        ' The parameters share the fields' names, so Me is what sends each value to the field;
        ' without it the statement would assign the parameter to itself and the field would stay
        ' empty.
        Me._ID = _ID
        Me._month = _month
        Me._year = _year
        Me._description = _description
        Me._debitAccount = _debitAccount
        Me._debitDetail1 = _debitDetail1
        Me._debitDetail2 = _debitDetail2
        Me._creditAccount = _creditAccount
        Me._creditDetail1 = _creditDetail1
        Me._creditDetail2 = _creditDetail2
        Me._Rate = _rate
        Me._amount = _amount
        Me._amount2 = _amount2
        Me._userID = _userID
        Me._updateTime = _updateTime

    End Sub

    ''' <summary>
    ''' Reads one row by column key; if a requested column is absent, the indexer throws and no
    ''' entity is built. String and Date fields rely on implicit conversion of the returned value,
    ''' so a value that cannot convert raises InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)

        ' IIf always evaluates both branches, so the column is read twice; the DBNull test only
        ' decides which result is kept.
        Me._ID = IIf(IsDBNull(dr(FieldName.KeyForeign)), Nothing, dr(FieldName.KeyForeign))
        Me._month = IIf(IsDBNull(dr(FieldName.Month)), Nothing, dr(FieldName.Month))
        Me._year = IIf(IsDBNull(dr(FieldName.Year)), Nothing, dr(FieldName.Year))
        Me._description = IIf(IsDBNull(dr(FieldName.Description)), Nothing, dr(FieldName.Description))
        Me._debitAccount = IIf(IsDBNull(dr(FieldName.DebitAccount)), Nothing, dr(FieldName.DebitAccount))
        Me._debitDetail1 = IIf(IsDBNull(dr(FieldName.DebitDetail1)), Nothing, dr(FieldName.DebitDetail1))
        Me._debitDetail2 = IIf(IsDBNull(dr(FieldName.DebitDetail2)), Nothing, dr(FieldName.DebitDetail2))
        Me._creditAccount = IIf(IsDBNull(dr(FieldName.CreditAccount)), Nothing, dr(FieldName.CreditAccount))
        Me._creditDetail1 = IIf(IsDBNull(dr(FieldName.CreditDetail1)), Nothing, dr(FieldName.CreditDetail1))
        Me._creditDetail2 = IIf(IsDBNull(dr(FieldName.CreditDetail2)), Nothing, dr(FieldName.CreditDetail2))
        ' Rate is taken from the FieldName.Numeric column.
        Me._Rate = IIf(IsDBNull(dr(FieldName.Numeric)), Nothing, dr(FieldName.Numeric))
        Me._amount = IIf(IsDBNull(dr(FieldName.Amount)), Nothing, dr(FieldName.Amount))
        ' Amount2 comes from the FieldName.BeginAmount column.
        Me._amount2 = IIf(IsDBNull(dr(FieldName.BeginAmount)), Nothing, dr(FieldName.BeginAmount))
        ' UserID comes from the FieldName.Keyword column, the same key UserEntity and
        ' User_BranchEntity read for their user ID.
        Me._userID = IIf(IsDBNull(dr(FieldName.Keyword)), Nothing, dr(FieldName.Keyword))
        ' UpdateTime is read from the FieldName.RoomNumber column; DBNull yields Nothing, which
        ' converts to Date.MinValue, and any other value goes through implicit Date conversion.
        Me._updateTime = IIf(IsDBNull(dr(FieldName.RoomNumber)), Nothing, dr(FieldName.RoomNumber))

    End Sub

    ''' <summary>
    ''' Uses the same mapping and DBNull handling as the DataRow constructor but reads through the
    ''' view's indexer, so a row from a DataView can become an entity directly; a change to any
    ''' column mapping must be made in both constructors.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)

        Me._ID = IIf(IsDBNull(dr(FieldName.KeyForeign)), Nothing, dr(FieldName.KeyForeign))
        Me._month = IIf(IsDBNull(dr(FieldName.Month)), Nothing, dr(FieldName.Month))
        Me._year = IIf(IsDBNull(dr(FieldName.Year)), Nothing, dr(FieldName.Year))
        Me._description = IIf(IsDBNull(dr(FieldName.Description)), Nothing, dr(FieldName.Description))
        Me._debitAccount = IIf(IsDBNull(dr(FieldName.DebitAccount)), Nothing, dr(FieldName.DebitAccount))
        Me._debitDetail1 = IIf(IsDBNull(dr(FieldName.DebitDetail1)), Nothing, dr(FieldName.DebitDetail1))
        Me._debitDetail2 = IIf(IsDBNull(dr(FieldName.DebitDetail2)), Nothing, dr(FieldName.DebitDetail2))
        Me._creditAccount = IIf(IsDBNull(dr(FieldName.CreditAccount)), Nothing, dr(FieldName.CreditAccount))
        Me._creditDetail1 = IIf(IsDBNull(dr(FieldName.CreditDetail1)), Nothing, dr(FieldName.CreditDetail1))
        Me._creditDetail2 = IIf(IsDBNull(dr(FieldName.CreditDetail2)), Nothing, dr(FieldName.CreditDetail2))
        Me._Rate = IIf(IsDBNull(dr(FieldName.Numeric)), Nothing, dr(FieldName.Numeric))
        Me._amount = IIf(IsDBNull(dr(FieldName.Amount)), Nothing, dr(FieldName.Amount))
        Me._amount2 = IIf(IsDBNull(dr(FieldName.BeginAmount)), Nothing, dr(FieldName.BeginAmount))
        Me._userID = IIf(IsDBNull(dr(FieldName.Keyword)), Nothing, dr(FieldName.Keyword))
        Me._updateTime = IIf(IsDBNull(dr(FieldName.RoomNumber)), Nothing, dr(FieldName.RoomNumber))

    End Sub
End Class
