''' <summary>
''' Holds one export record as a flat set of fields. Each field has a property that reads and writes
''' it directly, with no checking. An instance is filled in one of four ways: left empty, given
''' today's date as due and update date, built from a full argument list, or copied column by column
''' from a DataRow or a DataRowView. Both row-based constructors follow one rule: a database null
''' becomes Nothing, so string fields end up null and DateTime fields end up at DateTime.MinValue.
''' Fields typed Object keep whatever boxed value the row held, so callers must convert those values
''' themselves.
''' </summary>
Public Class ExportEntity
   Private _ID As String
''' <summary>
''' Typed Object rather than a fixed type, so it holds the boxed column value unchanged, or Nothing.
''' The same applies to _ExRate, _declareItemID and _Status.
''' </summary>
Private _ExportTypeID As [Object]
Private _Sign As String
Private _Number As String
Private _Sign2 As String
Private _Number2 As String
''' <summary>
''' DateTime is a value type and cannot be null. A missing date is therefore stored as
''' DateTime.MinValue, both by the row constructors and by the parameterless constructor.
''' </summary>
Private _Date As DateTime
Private _Date2 As DateTime
Private _CurrencyID As String
Private _ExRate As [Object]
Private _ObjectID As String
Private _ObjectName As String
Private _ObjectAddress As String
Private _ObjectTaxCode As String
Private _Receiver As String
Private _Description As String
Private _Doccument As String
Private _declareItemID As System.Object
Private _SeriNumber As String
Private _InvoiceNumber As String
Private _InvoiceDate As System.DateTime
Private _DueDate As System.DateTime
Private _ImportID As String
Private _OrderID As String
Private _ContractID As String
Private _UpdateTime As System.DateTime
Private _UserID As String
Private _Status As System.Object
Private _RootID As String
Private _PaymentMethod As String

''' <summary>
''' Leaves every String and Object field as Nothing and every DateTime field at DateTime.MinValue.
''' </summary>
Sub New()
End Sub
   ''' <summary>
   ''' Sets only the due date and the update time, both to today's local date with the time part at
   ''' midnight. Date, Date2 and InvoiceDate stay at DateTime.MinValue.
   ''' </summary>
   Sub New(ByVal _LanguageId As String, ByVal _UserId As Integer)
        _DueDate = Now.[Date]
        _UpdateTime = Now.[Date]
    End Sub
    ''' <summary>
    ''' The parameter order differs from the field order. After updateTime come userID, then
    ''' importID, then status, rootID and paymentMethod. A caller who passes values positionally in
    ''' field order would put the import ID into OrderID and shift the following arguments. Values
    ''' are stored as given, with no null or range checks.
    ''' </summary>
    Sub New(ByVal _ID As String, ByVal _exportTypeID As [Object], ByVal _sign As String, ByVal _number As String _
            , ByVal _sign2 As String, ByVal _number2 As String, ByVal _date As Date, ByVal _date2 As Date _
            , ByVal _currencyID As String, ByVal _exRate As [Object], ByVal _objectID As String _
            , ByVal _objectName As String, ByVal _objectAddress As String, ByVal _objectTaxCode As String _
            , ByVal _receiver As String, ByVal _description As String, ByVal _doccument As String _
            , ByVal _declareItemID As System.Object, ByVal _seriNumber As String, ByVal _invoiceNumber As String _
            , ByVal _invoiceDate As Date, ByVal _dueDate As Date, ByVal _orderID As String _
            , ByVal _contractID As String, ByVal _updateTime As Date, ByVal _userID As String _
            , ByVal _importID As String, ByVal _status As System.Object, ByVal _rootID As String _
            , ByVal _paymentMethod As String)
        ' Me. is required on the left. VB names are case-insensitive, so each parameter (for
        ' example _exportTypeID) is the same identifier as its field and hides it. Without Me. the
        ' parameter would be assigned to itself.
        Me._ID = _ID
        Me._ExportTypeID = _exportTypeID
        Me._Sign = _sign
        Me._Number = _number
        Me._Sign2 = _sign2
        Me._Number2 = _number2
        Me._Date = _date
        Me._Date2 = _date2
        Me._CurrencyID = _currencyID
        Me._ExRate = _exRate
        Me._ObjectID = _objectID
        Me._ObjectName = _objectName
        Me._ObjectAddress = _objectAddress
        Me._ObjectTaxCode = _objectTaxCode
        Me._Receiver = _receiver
        Me._Description = _description
        Me._Doccument = _doccument
        Me._declareItemID = _declareItemID
        Me._SeriNumber = _seriNumber
        Me._InvoiceNumber = _invoiceNumber
        Me._InvoiceDate = _invoiceDate
        Me._DueDate = _dueDate
        Me._ImportID = _importID
        Me._OrderID = _orderID
        Me._ContractID = _contractID
        Me._UpdateTime = _updateTime
        Me._UserID = _userID
        Me._Status = _status
        Me._RootID = _rootID
        Me._PaymentMethod = _paymentMethod
    End Sub
    ''' <summary>
    ''' Copies 30 named columns, one per field. Every column name must exist in the row's table;
    ''' otherwise the DataRow indexer throws ArgumentException partway through, leaving the object
    ''' incomplete.
    ''' </summary>
    Sub New(ByVal dr As System.Data.DataRow)
        ' IIf is an ordinary function, so both branches are evaluated and its result is typed
        ' Object. The assignment then converts that result implicitly to the field's type. For
        ' example, an integer 42 in the ID column is stored as the string "42".
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._ExportTypeID = IIf(IsDBNull(dr("ExportTypeID")), Nothing, dr("ExportTypeID"))
        Me._Sign = IIf(IsDBNull(dr("Sign")), Nothing, dr("Sign"))
        Me._Number = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        Me._Sign2 = IIf(IsDBNull(dr("Sign2")), Nothing, dr("Sign2"))
        Me._Number2 = IIf(IsDBNull(dr("Number2")), Nothing, dr("Number2"))
        ' A DBNull date yields Nothing, which a DateTime field stores as DateTime.MinValue. A
        ' value that is neither a DateTime nor a string that converts to a date makes this
        ' assignment throw InvalidCastException.
        Me._Date = IIf(IsDBNull(dr("Date")), Nothing, dr("Date"))
        Me._Date2 = IIf(IsDBNull(dr("Date2")), Nothing, dr("Date2"))
        Me._CurrencyID = IIf(IsDBNull(dr("CurrencyID")), Nothing, dr("CurrencyID"))
        ' ExRate keeps the raw boxed value; for example, a Decimal 23.5 stays a boxed Decimal,
        ' with no parsing or rounding.
        Me._ExRate = IIf(IsDBNull(dr("ExRate")), Nothing, dr("ExRate"))
        Me._ObjectID = IIf(IsDBNull(dr("ObjectID")), Nothing, dr("ObjectID"))
        Me._ObjectName = IIf(IsDBNull(dr("ObjectName")), Nothing, dr("ObjectName"))
        Me._ObjectAddress = IIf(IsDBNull(dr("ObjectAddress")), Nothing, dr("ObjectAddress"))
        Me._ObjectTaxCode = IIf(IsDBNull(dr("ObjectTaxCode")), Nothing, dr("ObjectTaxCode"))
        Me._Receiver = IIf(IsDBNull(dr("Receiver")), Nothing, dr("Receiver"))
        Me._Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._Doccument = IIf(IsDBNull(dr("Doccument")), Nothing, dr("Doccument"))
        ' The field name starts with a lower-case letter, but that does not matter here, because
        ' the column is found by the name string. DataTable column lookup by name falls back to a
        ' case-insensitive match when there is no exact one.
        Me._declareItemID = IIf(IsDBNull(dr("declareItemID")), Nothing, dr("declareItemID"))
        Me._SeriNumber = IIf(IsDBNull(dr("SeriNumber")), Nothing, dr("SeriNumber"))
        Me._InvoiceNumber = IIf(IsDBNull(dr("InvoiceNumber")), Nothing, dr("InvoiceNumber"))
        Me._InvoiceDate = IIf(IsDBNull(dr("InvoiceDate")), Nothing, dr("InvoiceDate"))
        ' When DueDate is null in the row, the result is DateTime.MinValue, not today's date. Only
        ' the two-argument constructor sets today's date.
        Me._DueDate = IIf(IsDBNull(dr("DueDate")), Nothing, dr("DueDate"))
        Me._ImportID = IIf(IsDBNull(dr("ImportID")), Nothing, dr("ImportID"))
        Me._OrderID = IIf(IsDBNull(dr("OrderID")), Nothing, dr("OrderID"))
        Me._ContractID = IIf(IsDBNull(dr("ContractID")), Nothing, dr("ContractID"))
        Me._UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        ' Status is likewise stored unconverted, so code that reads it sees either Nothing or the
        ' column's own .NET type.
        Me._Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        Me._RootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
        Me._PaymentMethod = IIf(IsDBNull(dr("PaymentMethod")), Nothing, dr("PaymentMethod"))
    End Sub
    ''' <summary>
    ''' Uses the same mapping as the DataRow constructor, but each value is read through the view,
    ''' which returns the row version the view exposes. When a column is added or renamed, both
    ''' constructor bodies must be changed together.
    ''' </summary>
    Sub New(ByVal dr As System.Data.DataRowView)
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._ExportTypeID = IIf(IsDBNull(dr("ExportTypeID")), Nothing, dr("ExportTypeID"))
        Me._Sign = IIf(IsDBNull(dr("Sign")), Nothing, dr("Sign"))
        Me._Number = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        Me._Sign2 = IIf(IsDBNull(dr("Sign2")), Nothing, dr("Sign2"))
        Me._Number2 = IIf(IsDBNull(dr("Number2")), Nothing, dr("Number2"))
        Me._Date = IIf(IsDBNull(dr("Date")), Nothing, dr("Date"))
        Me._Date2 = IIf(IsDBNull(dr("Date2")), Nothing, dr("Date2"))
        Me._CurrencyID = IIf(IsDBNull(dr("CurrencyID")), Nothing, dr("CurrencyID"))
        Me._ExRate = IIf(IsDBNull(dr("ExRate")), Nothing, dr("ExRate"))
        Me._ObjectID = IIf(IsDBNull(dr("ObjectID")), Nothing, dr("ObjectID"))
        Me._ObjectName = IIf(IsDBNull(dr("ObjectName")), Nothing, dr("ObjectName"))
        Me._ObjectAddress = IIf(IsDBNull(dr("ObjectAddress")), Nothing, dr("ObjectAddress"))
        Me._ObjectTaxCode = IIf(IsDBNull(dr("ObjectTaxCode")), Nothing, dr("ObjectTaxCode"))
        Me._Receiver = IIf(IsDBNull(dr("Receiver")), Nothing, dr("Receiver"))
        Me._Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._Doccument = IIf(IsDBNull(dr("Doccument")), Nothing, dr("Doccument"))
        Me._declareItemID = IIf(IsDBNull(dr("declareItemID")), Nothing, dr("declareItemID"))
        Me._SeriNumber = IIf(IsDBNull(dr("SeriNumber")), Nothing, dr("SeriNumber"))
        Me._InvoiceNumber = IIf(IsDBNull(dr("InvoiceNumber")), Nothing, dr("InvoiceNumber"))
        Me._InvoiceDate = IIf(IsDBNull(dr("InvoiceDate")), Nothing, dr("InvoiceDate"))
        Me._DueDate = IIf(IsDBNull(dr("DueDate")), Nothing, dr("DueDate"))
        Me._ImportID = IIf(IsDBNull(dr("ImportID")), Nothing, dr("ImportID"))
        Me._OrderID = IIf(IsDBNull(dr("OrderID")), Nothing, dr("OrderID"))
        Me._ContractID = IIf(IsDBNull(dr("ContractID")), Nothing, dr("ContractID"))
        Me._UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        Me._Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        Me._RootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
        Me._PaymentMethod = IIf(IsDBNull(dr("PaymentMethod")), Nothing, dr("PaymentMethod"))
    End Sub
    ''' <summary>
    ''' ID is a String even when the source column is not, because the row constructors convert
    ''' values on assignment.
    ''' </summary>
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal Value As String)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing when the column was null. Callers must test for Nothing before converting
    ''' the value.
    ''' </summary>
    Public Property ExportTypeID() As [Object]
        Get
            Return _ExportTypeID
        End Get
        Set(ByVal Value As [Object])
            _ExportTypeID = value
        End Set
    End Property
    Public Property Sign() As String
        Get
            Return _Sign
        End Get
        Set(ByVal Value As String)
            _Sign = Value
        End Set
    End Property
    Public Property Number() As String
        Get
            Return _Number
        End Get
        Set(ByVal Value As String)
            _Number = Value
        End Set
    End Property
    Public Property Sign2() As String
        Get
            Return _Sign2
        End Get
        Set(ByVal Value As String)
            _Sign2 = Value
        End Set
    End Property
    Public Property Number2() As String
        Get
            Return _Number2
        End Get
        Set(ByVal Value As String)
            _Number2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Bracketed because Date is a VB keyword and type name; without the brackets the declaration
    ''' would not compile.
    ''' </summary>
    Public Property [Date]() As DateTime
        Get
            Return _Date
        End Get
        Set(ByVal Value As DateTime)
            _Date = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads DateTime.MinValue unless a constructor or this setter supplied a value.
    ''' </summary>
    Public Property [Date2]() As DateTime
        Get
            Return _Date2
        End Get
        Set(ByVal Value As DateTime)
            _Date2 = Value
        End Set
    End Property
    Public Property CurrencyID() As String
        Get
            Return _CurrencyID
        End Get
        Set(ByVal Value As String)
            _CurrencyID = Value
        End Set
    End Property
    ''' <summary>
    ''' Object-typed, so any value can be assigned, including a string. No numeric check is made.
    ''' </summary>
    Public Property ExRate() As [Object]
        Get
            Return _ExRate
        End Get
        Set(ByVal Value As [Object])
            _ExRate = Value
        End Set
    End Property
    Public Property ObjectID() As String
        Get
            Return _ObjectID
        End Get
        Set(ByVal Value As String)
            _ObjectID = Value
        End Set
    End Property
    Public Property ObjectName() As String
        Get
            Return _ObjectName
        End Get
        Set(ByVal Value As String)
            _ObjectName = Value
        End Set
    End Property
    Public Property ObjectAddress() As String
        Get
            Return _ObjectAddress
        End Get
        Set(ByVal Value As String)
            _ObjectAddress = Value
        End Set
    End Property
    Public Property ObjectTaxCode() As String
        Get
            Return _ObjectTaxCode
        End Get
        Set(ByVal Value As String)
            _ObjectTaxCode = Value
        End Set
    End Property
    Public Property Receiver() As String
        Get
            Return _Receiver
        End Get
        Set(ByVal Value As String)
            _Receiver = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    Public Property Doccument() As String
        Get
            Return _Doccument
        End Get
        Set(ByVal Value As String)
            _Doccument = Value
        End Set
    End Property
    ''' <summary>
    ''' Can return Nothing, or the boxed value from the row in its original type.
    ''' </summary>
    Public Property declareItemID() As System.Object
        Get
            Return _declareItemID
        End Get
        Set(ByVal value As System.Object)
            _declareItemID = value
        End Set
    End Property

    Public Property SeriNumber() As String
        Get
            Return _SeriNumber
        End Get
        Set(ByVal Value As String)
            _SeriNumber = Value
        End Set
    End Property
    Public Property InvoiceNumber() As String
        Get
            Return _InvoiceNumber
        End Get
        Set(ByVal Value As String)
            _InvoiceNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads DateTime.MinValue after the parameterless constructor, after the two-argument
    ''' constructor, and when the row held null.
    ''' </summary>
    Public Property InvoiceDate() As System.DateTime
        Get
            Return _InvoiceDate
        End Get
        Set(ByVal Value As System.DateTime)
            _InvoiceDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads DateTime.MinValue when the source row had no due date, and today's date at midnight
    ''' after the two-argument constructor.
    ''' </summary>
    Public Property DueDate() As System.DateTime
        Get
            Return _DueDate
        End Get
        Set(ByVal Value As System.DateTime)
            _DueDate = Value
        End Set
    End Property
    Public Property ImportID() As String
        Get
            Return _ImportID
        End Get
        Set(ByVal Value As String)
            _ImportID = Value
        End Set
    End Property
    Public Property OrderID() As String
        Get
            Return _OrderID
        End Get
        Set(ByVal Value As String)
            _OrderID = Value
        End Set
    End Property
    Public Property ContractID() As String
        Get
            Return _ContractID
        End Get
        Set(ByVal Value As String)
            _ContractID = Value
        End Set
    End Property
    ''' <summary>
    ''' No setter in this class refreshes this value automatically. It changes only when assigned
    ''' here or in a constructor.
    ''' </summary>
    Public Property UpdateTime() As System.DateTime
        Get
            Return _UpdateTime
        End Get
        Set(ByVal Value As System.DateTime)
            _UpdateTime = Value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return _UserID
        End Get
        Set(ByVal Value As String)
            _UserID = Value
        End Set
    End Property
    ''' <summary>
    ''' Object-typed: it holds Nothing or whatever value was assigned or read from the row, so
    ''' comparisons need an explicit conversion first.
    ''' </summary>
    Public Property Status() As System.Object
        Get
            Return _Status
        End Get
        Set(ByVal value As System.Object)
            _Status = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given. Nothing in this class links it to ID or checks that it refers to another
    ''' record.
    ''' </summary>
    Public Property RootID() As String
        Get
            Return _RootID
        End Get
        Set(ByVal Value As String)
            _RootID = Value
        End Set
    End Property
    Public Property PaymentMethod() As String
        Get
            Return _PaymentMethod
        End Get
        Set(ByVal Value As String)
            _PaymentMethod = Value
        End Set
    End Property
End Class
