''' <summary>
''' Holds a single record of 26 values, filled in one of three ways: field by field through the long
''' constructor, from a DataRow, or from a DataRowView. The two row constructors read every column
''' by a fixed name and turn DBNull into Nothing, so the source table must carry all 26 columns; the
''' first one it lacks raises an error. Date fields cannot hold Nothing, so a null date arrives as
''' Date.MinValue. ExRate and Status, typed Object, keep the column's raw value or Nothing. The
''' properties only pass values through with no checks, so any rule about which fields must be set
''' lies with the callers.
''' </summary>
Public Class SaleReturnEntity
    Private _ID As String
    Private _sign As String
    Private _sign2 As String
    Private _number As String
    Private _number2 As String
    ''' <summary>
    ''' _date, _date2, _invoiceDate and _updateTime are value types, so a record with no date holds
    ''' Date.MinValue. This is true both after the empty constructor and when the column is DBNull.
    ''' </summary>
    Private _date As Date
    Private _date2 As Date
    Private _currencyID As String
    ''' <summary>
    ''' Typed Object rather than a number, so it keeps whatever boxed type the ExRate column
    ''' supplies, or Nothing; callers must convert it before doing arithmetic.
    ''' </summary>
    Private _exRate As Object
    Private _objectID As String
    Private _objectName As String
    Private _objectAddress As String
    Private _objectTaxCode As String
    Private _deliverer As String
    Private _seriNumber As String
    Private _invoiceNumber As String
    Private _invoiceDate As Date
    Private _orderID As String
    Private _contractID As String
    Private _exportID As String
    Private _description As String
    Private _doccument As String
    Private _updateTime As Date
    Private _userID As String
    ''' <summary>
    ''' Object like _exRate: after the row constructors it holds the raw Status column value or
    ''' Nothing, so comparing it needs a conversion that matches that column's type.
    ''' </summary>
    Private _status As Object
    Private _rootID As String

    ''' <summary>
    ''' Leaves every String and Object field as Nothing and every Date field as Date.MinValue;
    ''' callers then fill the record through the properties.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Each parameter has the same name as the field it fills, so the Me. prefix is what selects
    ''' the field. Written as _ID = _ID, the line would assign the parameter to itself and the field
    ''' would stay Nothing. Arguments are stored as given, with no checks.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _sign As String, ByVal _sign2 As String, ByVal _number As String, ByVal _number2 As String, ByVal _date As Date, ByVal _date2 As Date, ByVal _currencyID As String, ByVal _exRate As Object, ByVal _objectID As String, ByVal _objectName As String, ByVal _objectAddress As String, ByVal _objectTaxCode As String, ByVal _deliverer As String, ByVal _seriNumber As String, ByVal _invoiceNumber As String, ByVal _invoiceDate As Date, ByVal _orderID As String, ByVal _contractID As String, ByVal _exportID As String, ByVal _description As String, ByVal _doccument As String, ByVal _updateTime As Date, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String)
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
        Me._objectTaxCode = _objectTaxCode
        Me._deliverer = _deliverer
        Me._seriNumber = _seriNumber
        Me._invoiceNumber = _invoiceNumber
        Me._invoiceDate = _invoiceDate
        Me._orderID = _orderID
        Me._contractID = _contractID
        Me._exportID = _exportID
        Me._description = _description
        Me._doccument = _doccument
        Me._updateTime = _updateTime
        Me._userID = _userID
        Me._status = _status
        Me._rootID = _rootID
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' IIf is a function, so both branches are evaluated and dr("ID") is read even when the
        ' test is true. Reading a column the table lacks throws ArgumentException. The result
        ' comes back as Object and is converted on assignment, so a numeric column value such as
        ' 42 is stored as the text "42".
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._sign = IIf(IsDBNull(dr("Sign")), Nothing, dr("Sign"))
        Me._sign2 = IIf(IsDBNull(dr("Sign2")), Nothing, dr("Sign2"))
        Me._number = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        Me._number2 = IIf(IsDBNull(dr("Number2")), Nothing, dr("Number2"))
        ' Nothing converted to Date yields Date.MinValue, so after this line a DBNull Date column
        ' and a stored minimum date look the same; a missing date can only be detected by
        ' comparing with Date.MinValue.
        Me._date = IIf(IsDBNull(dr("Date")), Nothing, dr("Date"))
        Me._date2 = IIf(IsDBNull(dr("Date2")), Nothing, dr("Date2"))
        Me._currencyID = IIf(IsDBNull(dr("CurrencyID")), Nothing, dr("CurrencyID"))
        ' For the Object fields the IIf result is stored without conversion: DBNull becomes
        ' Nothing, and any other value keeps its boxed column type.
        Me._exRate = IIf(IsDBNull(dr("ExRate")), Nothing, dr("ExRate"))
        Me._objectID = IIf(IsDBNull(dr("ObjectID")), Nothing, dr("ObjectID"))
        Me._objectName = IIf(IsDBNull(dr("ObjectName")), Nothing, dr("ObjectName"))
        Me._objectAddress = IIf(IsDBNull(dr("ObjectAddress")), Nothing, dr("ObjectAddress"))
        Me._objectTaxCode = IIf(IsDBNull(dr("ObjectTaxCode")), Nothing, dr("ObjectTaxCode"))
        Me._deliverer = IIf(IsDBNull(dr("Deliverer")), Nothing, dr("Deliverer"))
        Me._seriNumber = IIf(IsDBNull(dr("SeriNumber")), Nothing, dr("SeriNumber"))
        Me._invoiceNumber = IIf(IsDBNull(dr("InvoiceNumber")), Nothing, dr("InvoiceNumber"))
        Me._invoiceDate = IIf(IsDBNull(dr("InvoiceDate")), Nothing, dr("InvoiceDate"))
        Me._orderID = IIf(IsDBNull(dr("OrderID")), Nothing, dr("OrderID"))
        Me._contractID = IIf(IsDBNull(dr("ContractID")), Nothing, dr("ContractID"))
        Me._exportID = IIf(IsDBNull(dr("ExportID")), Nothing, dr("ExportID"))
        Me._description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._doccument = IIf(IsDBNull(dr("Doccument")), Nothing, dr("Doccument"))
        Me._updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        Me._status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        Me._rootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
    End Sub

    Public Sub New(ByVal dr As DataRowView)
        ' Reset runs before any column is read, and whatever it puts in these 26 fields is
        ' overwritten by the assignments that follow.
        Reset()
        ' Uses the same mapping as the DataRow constructor, read through the view's column
        ' indexer. The two constructors list the same column names, so adding or renaming a column
        ' means changing both.
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._sign = IIf(IsDBNull(dr("Sign")), Nothing, dr("Sign"))
        Me._sign2 = IIf(IsDBNull(dr("Sign2")), Nothing, dr("Sign2"))
        Me._number = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        Me._number2 = IIf(IsDBNull(dr("Number2")), Nothing, dr("Number2"))
        Me._date = IIf(IsDBNull(dr("Date")), Nothing, dr("Date"))
        Me._date2 = IIf(IsDBNull(dr("Date2")), Nothing, dr("Date2"))
        Me._currencyID = IIf(IsDBNull(dr("CurrencyID")), Nothing, dr("CurrencyID"))
        Me._exRate = IIf(IsDBNull(dr("ExRate")), Nothing, dr("ExRate"))
        Me._objectID = IIf(IsDBNull(dr("ObjectID")), Nothing, dr("ObjectID"))
        Me._objectName = IIf(IsDBNull(dr("ObjectName")), Nothing, dr("ObjectName"))
        Me._objectAddress = IIf(IsDBNull(dr("ObjectAddress")), Nothing, dr("ObjectAddress"))
        Me._objectTaxCode = IIf(IsDBNull(dr("ObjectTaxCode")), Nothing, dr("ObjectTaxCode"))
        Me._deliverer = IIf(IsDBNull(dr("Deliverer")), Nothing, dr("Deliverer"))
        Me._seriNumber = IIf(IsDBNull(dr("SeriNumber")), Nothing, dr("SeriNumber"))
        Me._invoiceNumber = IIf(IsDBNull(dr("InvoiceNumber")), Nothing, dr("InvoiceNumber"))
        Me._invoiceDate = IIf(IsDBNull(dr("InvoiceDate")), Nothing, dr("InvoiceDate"))
        Me._orderID = IIf(IsDBNull(dr("OrderID")), Nothing, dr("OrderID"))
        Me._contractID = IIf(IsDBNull(dr("ContractID")), Nothing, dr("ContractID"))
        Me._exportID = IIf(IsDBNull(dr("ExportID")), Nothing, dr("ExportID"))
        Me._description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        ' The column and the property are both spelled Doccument, and this lookup name has to
        ' match the table's column.
        Me._doccument = IIf(IsDBNull(dr("Doccument")), Nothing, dr("Doccument"))
        Me._updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        Me._status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        Me._rootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
    End Sub

    ''' <summary>
    ''' Each property reads or writes its field directly, with no validation or change notification,
    ''' so a value set here is exactly what the next reader gets.
    ''' </summary>
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal value As String)
            Me._ID = value
        End Set
    End Property
    Public Property Sign() As String
        Get
            Return Me._sign
        End Get
        Set(ByVal value As String)
            Me._sign = value
        End Set
    End Property
    Public Property Sign2() As String
        Get
            Return Me._sign2
        End Get
        Set(ByVal value As String)
            Me._sign2 = value
        End Set
    End Property
    Public Property Number() As String
        Get
            Return Me._number
        End Get
        Set(ByVal value As String)
            Me._number = value
        End Set
    End Property
    Public Property Number2() As String
        Get
            Return Me._number2
        End Get
        Set(ByVal value As String)
            Me._number2 = value
        End Set
    End Property
    ''' <summary>
    ''' Date is a Visual Basic keyword, so the declaration brackets the name; callers still write
    ''' entity.Date without brackets.
    ''' </summary>
    Public Property [Date]() As Date
        Get
            Return Me._date
        End Get
        Set(ByVal value As Date)
            Me._date = value
        End Set
    End Property
    Public Property Date2() As Date
        Get
            Return Me._date2
        End Get
        Set(ByVal value As Date)
            Me._date2 = value
        End Set
    End Property
    Public Property CurrencyID() As String
        Get
            Return Me._currencyID
        End Get
        Set(ByVal value As String)
            Me._currencyID = value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored Object as is. After the row constructors that is the ExRate column's
    ''' boxed value or Nothing, never DBNull.
    ''' </summary>
    Public Property ExRate() As Object
        Get
            Return Me._exRate
        End Get
        Set(ByVal value As Object)
            Me._exRate = value
        End Set
    End Property
    Public Property ObjectID() As String
        Get
            Return Me._objectID
        End Get
        Set(ByVal value As String)
            Me._objectID = value
        End Set
    End Property
    Public Property ObjectName() As String
        Get
            Return Me._objectName
        End Get
        Set(ByVal value As String)
            Me._objectName = value
        End Set
    End Property
    Public Property ObjectAddress() As String
        Get
            Return Me._objectAddress
        End Get
        Set(ByVal value As String)
            Me._objectAddress = value
        End Set
    End Property
    Public Property ObjectTaxCode() As String
        Get
            Return Me._objectTaxCode
        End Get
        Set(ByVal value As String)
            Me._objectTaxCode = value
        End Set
    End Property
    Public Property Deliverer() As String
        Get
            Return Me._deliverer
        End Get
        Set(ByVal value As String)
            Me._deliverer = value
        End Set
    End Property
    Public Property SeriNumber() As String
        Get
            Return Me._seriNumber
        End Get
        Set(ByVal value As String)
            Me._seriNumber = value
        End Set
    End Property
    Public Property InvoiceNumber() As String
        Get
            Return Me._invoiceNumber
        End Get
        Set(ByVal value As String)
            Me._invoiceNumber = value
        End Set
    End Property
    Public Property InvoiceDate() As Date
        Get
            Return Me._invoiceDate
        End Get
        Set(ByVal value As Date)
            Me._invoiceDate = value
        End Set
    End Property
    Public Property OrderID() As String
        Get
            Return Me._orderID
        End Get
        Set(ByVal value As String)
            Me._orderID = value
        End Set
    End Property
    Public Property ContractID() As String
        Get
            Return Me._contractID
        End Get
        Set(ByVal value As String)
            Me._contractID = value
        End Set
    End Property
    Public Property ExportID() As String
        Get
            Return Me._exportID
        End Get
        Set(ByVal value As String)
            Me._exportID = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return Me._description
        End Get
        Set(ByVal value As String)
            Me._description = value
        End Set
    End Property
    Public Property Doccument() As String
        Get
            Return Me._doccument
        End Get
        Set(ByVal value As String)
            Me._doccument = value
        End Set
    End Property
    ''' <summary>
    ''' Follows the same rule as the other date properties: it returns Date.MinValue when the value
    ''' was never set or when the column was DBNull.
    ''' </summary>
    Public Property UpdateTime() As Date
        Get
            Return Me._updateTime
        End Get
        Set(ByVal value As Date)
            Me._updateTime = value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return Me._userID
        End Get
        Set(ByVal value As String)
            Me._userID = value
        End Set
    End Property
    ''' <summary>
    ''' Like ExRate, this is typed Object and has no conversion on get or set, so the caller decides
    ''' how to compare it.
    ''' </summary>
    Public Property Status() As Object
        Get
            Return Me._status
        End Get
        Set(ByVal value As Object)
            Me._status = value
        End Set
    End Property
    ''' <summary>
    ''' Read from the RootID column in the same way as ID and stored as text; nothing in this class
    ''' links the two values.
    ''' </summary>
    Public Property RootID() As String
        Get
            Return Me._rootID
        End Get
        Set(ByVal value As String)
            Me._rootID = value
        End Set
    End Property
End Class
