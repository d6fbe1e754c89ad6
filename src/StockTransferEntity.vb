''' <summary>
''' Holds one stock transfer record as fields with matching read/write properties. The fields are
''' filled either through the full constructor or from a data row whose column names match the
''' property names. Both row-based constructors apply the same rule to every column: a database null
''' becomes Nothing. That leaves the strings and the two Object fields empty but turns the three
''' Date fields into Date.MinValue. No property validates or derives anything, so the entity holds
''' only its nineteen values and needs no particular order of calls.
''' </summary>
Public Class StockTransferEntity
#Region "Constructors"
    ''' <summary>
    ''' Leaves every string and both Object fields as Nothing and the three Date fields at
    ''' Date.MinValue until the properties are set.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Copies each argument straight into its field without checks. Parameters are positional and
    ''' most are String, so swapping two of them (say _number and _number2) still compiles but
    ''' stores the values in the wrong fields; the order matches the column order read by the row
    ''' constructors below.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _sign As String, ByVal _sign2 As String, ByVal _number As String, ByVal _number2 As String, ByVal _date As Date, ByVal _date2 As Date, ByVal _currencyID As String, ByVal _exRate As Object, ByVal _objectID As String, ByVal _objectName As String, ByVal _objectAddress As String, ByVal _description As String, ByVal _doccument As String, ByVal _receiver As String, ByVal _updateTime As Date, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String)
        ' Me. is required because each parameter has the same name as its field and would
        ' otherwise be assigned to itself.
        Me._ID = _ID
        Me._sign = _sign
        Me._sign2 = _sign2
        Me._number = _number
        Me._number2 = _number2
        Me._date = _date
        Me._date2 = _date2
        Me._currencyID = _currencyID
        Me._exRate = _exRate
        Me._objectID = _objectID
        Me._objectName = _objectName
        Me._objectAddress = _objectAddress
        Me._description = _description
        Me._doccument = _doccument
        Me._receiver = _receiver
        Me._updateTime = _updateTime
        Me._userID = _userID
        Me._status = _status
        Me._rootID = _rootID
    End Sub
    ''' <summary>
    ''' Maps a DataRow by column name, so every listed column must exist in the row's table or Item
    ''' throws, even when the value would be null. IIf is a function, so both branches are evaluated
    ''' and each column is read twice. The Object result is then converted late-bound to the field
    ''' type: a numeric ID of 42 is stored as "42", and a value that cannot convert to Date throws
    ''' InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._sign = IIf(IsDBNull(dr.Item("Sign")), Nothing, dr.Item("Sign"))
        Me._sign2 = IIf(IsDBNull(dr.Item("Sign2")), Nothing, dr.Item("Sign2"))
        Me._number = IIf(IsDBNull(dr.Item("Number")), Nothing, dr.Item("Number"))
        Me._number2 = IIf(IsDBNull(dr.Item("Number2")), Nothing, dr.Item("Number2"))
        ' A null Date column yields Nothing, which converts to Date.MinValue (1/1/0001), so
        ' callers cannot tell a missing date from that value; the same holds for Date2 and
        ' UpdateTime.
        Me._date = IIf(IsDBNull(dr.Item("Date")), Nothing, dr.Item("Date"))
        Me._date2 = IIf(IsDBNull(dr.Item("Date2")), Nothing, dr.Item("Date2"))
        Me._currencyID = IIf(IsDBNull(dr.Item("CurrencyID")), Nothing, dr.Item("CurrencyID"))
        ' ExRate is kept as Object, so a null stays Nothing and a present value keeps whatever
        ' boxed type the data provider returned instead of being converted.
        Me._exRate = IIf(IsDBNull(dr.Item("ExRate")), Nothing, dr.Item("ExRate"))
        Me._objectID = IIf(IsDBNull(dr.Item("ObjectID")), Nothing, dr.Item("ObjectID"))
        Me._objectName = IIf(IsDBNull(dr.Item("ObjectName")), Nothing, dr.Item("ObjectName"))
        Me._objectAddress = IIf(IsDBNull(dr.Item("ObjectAddress")), Nothing, dr.Item("ObjectAddress"))
        Me._description = IIf(IsDBNull(dr.Item("Description")), Nothing, dr.Item("Description"))
        Me._doccument = IIf(IsDBNull(dr.Item("Doccument")), Nothing, dr.Item("Doccument"))
        Me._receiver = IIf(IsDBNull(dr.Item("Receiver")), Nothing, dr.Item("Receiver"))
        Me._updateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
        Me._userID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        ' Like ExRate, Status is stored exactly as the row returns it, with a null left as
        ' Nothing.
        Me._status = IIf(IsDBNull(dr.Item("Status")), Nothing, dr.Item("Status"))
        Me._rootID = IIf(IsDBNull(dr.Item("RootID")), Nothing, dr.Item("RootID"))
    End Sub
    ''' <summary>
    ''' Performs the same mapping as the DataRow constructor but reads through a DataRowView, such
    ''' as an item of a DataView or a bound grid; any column rename must be made in both
    ''' constructors.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._sign = IIf(IsDBNull(dr.Item("Sign")), Nothing, dr.Item("Sign"))
        Me._sign2 = IIf(IsDBNull(dr.Item("Sign2")), Nothing, dr.Item("Sign2"))
        Me._number = IIf(IsDBNull(dr.Item("Number")), Nothing, dr.Item("Number"))
        Me._number2 = IIf(IsDBNull(dr.Item("Number2")), Nothing, dr.Item("Number2"))
        Me._date = IIf(IsDBNull(dr.Item("Date")), Nothing, dr.Item("Date"))
        Me._date2 = IIf(IsDBNull(dr.Item("Date2")), Nothing, dr.Item("Date2"))
        Me._currencyID = IIf(IsDBNull(dr.Item("CurrencyID")), Nothing, dr.Item("CurrencyID"))
        Me._exRate = IIf(IsDBNull(dr.Item("ExRate")), Nothing, dr.Item("ExRate"))
        Me._objectID = IIf(IsDBNull(dr.Item("ObjectID")), Nothing, dr.Item("ObjectID"))
        Me._objectName = IIf(IsDBNull(dr.Item("ObjectName")), Nothing, dr.Item("ObjectName"))
        Me._objectAddress = IIf(IsDBNull(dr.Item("ObjectAddress")), Nothing, dr.Item("ObjectAddress"))
        Me._description = IIf(IsDBNull(dr.Item("Description")), Nothing, dr.Item("Description"))
        Me._doccument = IIf(IsDBNull(dr.Item("Doccument")), Nothing, dr.Item("Doccument"))
        Me._receiver = IIf(IsDBNull(dr.Item("Receiver")), Nothing, dr.Item("Receiver"))
        Me._updateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
        Me._userID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        Me._status = IIf(IsDBNull(dr.Item("Status")), Nothing, dr.Item("Status"))
        Me._rootID = IIf(IsDBNull(dr.Item("RootID")), Nothing, dr.Item("RootID"))
    End Sub
#End Region

#Region "Properties"
    Dim _ID As String
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal Value As String)
            _ID = Value
        End Set
    End Property

    Dim _sign As String
    Public Property Sign() As String
        Get
            Return _sign
        End Get
        Set(ByVal Value As String)
            _sign = Value
        End Set
    End Property

    Dim _sign2 As String
    Public Property Sign2() As String
        Get
            Return _sign2
        End Get
        Set(ByVal Value As String)
            _sign2 = Value
        End Set
    End Property

    Dim _number As String
    Public Property Number() As String
        Get
            Return _number
        End Get
        Set(ByVal Value As String)
            _number = Value
        End Set
    End Property

    Dim _number2 As String
    Public Property Number2() As String
        Get
            Return _number2
        End Get
        Set(ByVal Value As String)
            _number2 = Value
        End Set
    End Property

    Dim _date As Date
    ''' <summary>
    ''' Bracketed because Date is a Visual Basic keyword; callers still use it as entity.Date.
    ''' </summary>
    Public Property [Date]() As Date
        Get
            Return _date
        End Get
        Set(ByVal Value As Date)
            _date = Value
        End Set
    End Property

    Dim _date2 As Date
    Public Property Date2() As Date
        Get
            Return _date2
        End Get
        Set(ByVal Value As Date)
            _date2 = Value
        End Set
    End Property

    Dim _currencyID As String
    Public Property CurrencyID() As String
        Get
            Return _currencyID
        End Get
        Set(ByVal Value As String)
            _currencyID = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Object rather than a number so the row constructors can leave it as Nothing when
    ''' the column is null; readers must convert it themselves.
    ''' </summary>
    Dim _exRate As Object
    Public Property ExRate() As Object
        Get
            Return _exRate
        End Get
        Set(ByVal Value As Object)
            _exRate = Value
        End Set
    End Property

    Dim _objectID As String
    Public Property ObjectID() As String
        Get
            Return _objectID
        End Get
        Set(ByVal Value As String)
            _objectID = Value
        End Set
    End Property

    Dim _objectName As String
    Public Property ObjectName() As String
        Get
            Return _objectName
        End Get
        Set(ByVal Value As String)
            _objectName = Value
        End Set
    End Property

    Dim _objectAddress As String
    Public Property ObjectAddress() As String
        Get
            Return _objectAddress
        End Get
        Set(ByVal Value As String)
            _objectAddress = Value
        End Set
    End Property

    Dim _description As String
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
        End Set
    End Property

    Dim _doccument As String
    Public Property Doccument() As String
        Get
            Return _doccument
        End Get
        Set(ByVal Value As String)
            _doccument = Value
        End Set
    End Property

    Dim _receiver As String
    Public Property Receiver() As String
        Get
            Return _receiver
        End Get
        Set(ByVal Value As String)
            _receiver = Value
        End Set
    End Property

    Dim _updateTime As Date
    Public Property UpdateTime() As Date
        Get
            Return _updateTime
        End Get
        Set(ByVal Value As Date)
            _updateTime = Value
        End Set
    End Property

    Dim _userID As String
    Public Property UserID() As String
        Get
            Return _userID
        End Get
        Set(ByVal Value As String)
            _userID = Value
        End Set
    End Property

    ''' <summary>
    ''' Object like ExRate, so a null status from a row remains Nothing.
    ''' </summary>
    Dim _status As Object
    Public Property Status() As Object
        Get
            Return _status
        End Get
        Set(ByVal Value As Object)
            _status = Value
        End Set
    End Property

    Dim _rootID As String
    Public Property RootID() As String
        Get
            Return _rootID
        End Get
        Set(ByVal Value As String)
            _rootID = Value
        End Set
    End Property
#End Region

End Class
