''' <summary>
''' Holds one currency's exchange rate for a given year and month, together with a note, a user ID
''' and an update time, as a plain data carrier with no logic of its own. It can be filled property
''' by property, through the full-argument constructor, or straight from a DataRow or DataRowView
''' whose columns carry the property names. In the row forms a database null becomes Nothing, which
''' the implicit conversion turns into 0 for Year and Month and into the default DateTime for
''' UpdateTime.
''' </summary>
Public Class ForeignExchangeEntity

#Region "Property"

    Private _currencyID As String
    Public Property CurrencyID() As String
        Get
            Return _currencyID
        End Get
        Set(ByVal value As String)
            _currencyID = value
        End Set
    End Property

    Private _year As Integer
    Public Property Year() As Integer
        Get
            Return _year
        End Get
        Set(ByVal value As Integer)
            _year = value
        End Set
    End Property

    Private _month As Integer
    Public Property Month() As Integer
        Get
            Return _month
        End Get
        Set(ByVal value As Integer)
            _month = value
        End Set
    End Property

    ''' <summary>
    ''' Declared without a type, so it is Object and keeps whatever the Exrate column or caller
    ''' supplies, such as a Decimal, a Double or Nothing, without conversion.
    ''' </summary>
    Private _exrate
    Public Property Exrate() As Object
        Get
            Return _exrate
        End Get
        Set(ByVal value As Object)
            _exrate = value
        End Set
    End Property

    Private _note As String
    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            _note = value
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

    Private _updateTime As DateTime
    Public Property UpdateTime() As DateTime
        Get
            Return _updateTime
        End Get
        Set(ByVal value As DateTime)
            _updateTime = value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' ForeignExchangeEntity的建構式
    ''' </summary>
    Sub New()

        ' Stamps today's local date at midnight. The clock part is dropped, so two objects created
        ' on the same day compare equal here.
        _updateTime = Now.Date

    End Sub

    Sub New(ByVal _currencyID As String, ByVal _year As Integer, ByVal _month As Integer, ByVal _exrate As Object, _
            ByVal _note As String, ByVal _userID As String, ByVal _updateTime As DateTime)

        ' The parameters share the field names and shadow them, so Me. is what routes each value
        ' to the field. Without it, each line would just assign the parameter to itself.
        Me._currencyID = _currencyID
        Me._year = _year
        Me._month = _month
        Me._exrate = _exrate
        Me._note = _note
        Me._userID = _userID
        Me._updateTime = _updateTime

    End Sub

    Sub New(ByVal dr As DataRow)

        ' IIf evaluates both branches, so the column is read even when it is null, and every named
        ' column must exist or the indexer throws. For example, a null Year yields Nothing, which
        ' becomes 0 in the Integer field.
        _currencyID = IIf(IsDBNull(dr("CurrencyID")), Nothing, dr("CurrencyID"))
        _year = IIf(IsDBNull(dr("Year")), Nothing, dr("Year"))
        _month = IIf(IsDBNull(dr("Month")), Nothing, dr("Month"))
        _exrate = IIf(IsDBNull(dr("Exrate")), Nothing, dr("Exrate"))
        _note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        _userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        _updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))

    End Sub

    ''' <summary>
    ''' ForeignExchangeEntity的建構式
    ''' </summary>
    Sub New(ByVal dr As DataRowView)

        ' Mirrors the DataRow constructor column for column. Any change to one mapping needs the
        ' same change here.
        _currencyID = IIf(IsDBNull(dr("CurrencyID")), Nothing, dr("CurrencyID"))
        _year = IIf(IsDBNull(dr("Year")), Nothing, dr("Year"))
        _month = IIf(IsDBNull(dr("Month")), Nothing, dr("Month"))
        _exrate = IIf(IsDBNull(dr("Exrate")), Nothing, dr("Exrate"))
        _note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        _userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        _updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))

    End Sub

End Class
