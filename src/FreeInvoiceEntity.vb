''' <summary>
''' Carries one invoice record between a data table and the rest of the program as eighteen private
''' fields, each exposed by a same-named read/write property with no validation. An instance can be
''' built empty, from explicit values, or from a DataRow or DataRowView whose column names match the
''' property names. Both row constructors use the same mapping: each column is read, DBNull becomes
''' Nothing, and the value is converted to the field's type. The setters then overwrite fields one
''' by one.
''' </summary>
Public Class FreeInvoiceEntity
    Private _ID As String
    ''' <summary>
    ''' Declared without a type, so this field is Object and keeps the value in whatever type the
    ''' source column or caller supplies, with no conversion.
    ''' </summary>
    Private _declareItemID
    Private _seriNumber As String
    Private _invoiceNumber As String
    Private _invoiceDate As Date
    Private _dueDate As Date
    Private _buyerName As String
    Private _objectID As String
    Private _objectName As String
    Private _objectAddress As String
    Private _objectTaxCode As String
    Private _bankAccountNumber As String
    Private _paymentMethod As String
    Private _note As String
    Private _updateTime As Date
    Private _userID As String
    ''' <summary>
    ''' Like _declareItemID, this field is untyped and therefore Object, so Status hands back the
    ''' cell value unconverted and callers must know its runtime type before comparing it.
    ''' </summary>
    Private _status
    Private _rootID As String
    ''' <summary>
    ''' Leaves the string fields as Nothing and the Date fields at Date's default value until
    ''' properties are set.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The parameters share the field names, so each assignment needs Me to reach the field rather
    ''' than the argument; values are stored as given, without checks.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _declareItemID As Object, ByVal _seriNumber As String, ByVal _invoiceNumber As String, ByVal _invoiceDate As Date, ByVal _dueDate As Date, ByVal _buyerName As String, ByVal _objectID As String, ByVal _objectName As String, ByVal _objectAddress As String, ByVal _objectTaxCode As String, ByVal _bankAccountNumber As String, ByVal _paymentMethod As String, ByVal _note As String, ByVal _updateTime As Date, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String)
        Me._ID = _ID
        Me._declareItemID = _declareItemID
        Me._seriNumber = _seriNumber
        Me._invoiceNumber = _invoiceNumber
        Me._invoiceDate = _invoiceDate
        Me._dueDate = _dueDate
        Me._buyerName = _buyerName
        Me._objectID = _objectID
        Me._objectName = _objectName
        Me._objectAddress = _objectAddress
        Me._objectTaxCode = _objectTaxCode
        Me._bankAccountNumber = _bankAccountNumber
        Me._paymentMethod = _paymentMethod
        Me._note = _note
        Me._updateTime = _updateTime
        Me._userID = _userID
        Me._status = _status
        Me._rootID = _rootID
    End Sub
    ''' <summary>
    ''' Every one of the eighteen column names must exist in the row's table, because each is read
    ''' through dr(...) even when the cell is null; an absent name raises an exception and no
    ''' instance is produced.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf returns Object, so the cell value is converted to String at run time; a numeric ID
        ' cell holding 42 would arrive as "42".
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._declareItemID = IIf(IsDBNull(dr("DeclareItemID")), Nothing, dr("DeclareItemID"))
        Me._seriNumber = IIf(IsDBNull(dr("SeriNumber")), Nothing, dr("SeriNumber"))
        Me._invoiceNumber = IIf(IsDBNull(dr("InvoiceNumber")), Nothing, dr("InvoiceNumber"))
        ' A DBNull date becomes Nothing, which turns into Date's default value when stored in a
        ' Date field, so an empty date cell cannot later be told apart from a stored default.
        Me._invoiceDate = IIf(IsDBNull(dr("InvoiceDate")), Nothing, dr("InvoiceDate"))
        Me._dueDate = IIf(IsDBNull(dr("DueDate")), Nothing, dr("DueDate"))
        Me._buyerName = IIf(IsDBNull(dr("BuyerName")), Nothing, dr("BuyerName"))
        Me._objectID = IIf(IsDBNull(dr("ObjectID")), Nothing, dr("ObjectID"))
        Me._objectName = IIf(IsDBNull(dr("ObjectName")), Nothing, dr("ObjectName"))
        Me._objectAddress = IIf(IsDBNull(dr("ObjectAddress")), Nothing, dr("ObjectAddress"))
        Me._objectTaxCode = IIf(IsDBNull(dr("ObjectTaxCode")), Nothing, dr("ObjectTaxCode"))
        Me._bankAccountNumber = IIf(IsDBNull(dr("BankAccountNumber")), Nothing, dr("BankAccountNumber"))
        Me._paymentMethod = IIf(IsDBNull(dr("PaymentMethod")), Nothing, dr("PaymentMethod"))
        Me._note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        Me._updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        ' Status and DeclareItemID keep the raw cell object, so a null cell leaves Nothing here
        ' rather than a converted default.
        Me._status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        Me._rootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
    End Sub
    ''' <summary>
    ''' Uses the same column mapping as the DataRow constructor, but reads through the view's
    ''' indexer, which returns the row version the view exposes; a change to one constructor's
    ''' column list must be repeated in the other.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._declareItemID = IIf(IsDBNull(dr("DeclareItemID")), Nothing, dr("DeclareItemID"))
        Me._seriNumber = IIf(IsDBNull(dr("SeriNumber")), Nothing, dr("SeriNumber"))
        Me._invoiceNumber = IIf(IsDBNull(dr("InvoiceNumber")), Nothing, dr("InvoiceNumber"))
        Me._invoiceDate = IIf(IsDBNull(dr("InvoiceDate")), Nothing, dr("InvoiceDate"))
        Me._dueDate = IIf(IsDBNull(dr("DueDate")), Nothing, dr("DueDate"))
        Me._buyerName = IIf(IsDBNull(dr("BuyerName")), Nothing, dr("BuyerName"))
        Me._objectID = IIf(IsDBNull(dr("ObjectID")), Nothing, dr("ObjectID"))
        Me._objectName = IIf(IsDBNull(dr("ObjectName")), Nothing, dr("ObjectName"))
        Me._objectAddress = IIf(IsDBNull(dr("ObjectAddress")), Nothing, dr("ObjectAddress"))
        Me._objectTaxCode = IIf(IsDBNull(dr("ObjectTaxCode")), Nothing, dr("ObjectTaxCode"))
        Me._bankAccountNumber = IIf(IsDBNull(dr("BankAccountNumber")), Nothing, dr("BankAccountNumber"))
        Me._paymentMethod = IIf(IsDBNull(dr("PaymentMethod")), Nothing, dr("PaymentMethod"))
        Me._note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        Me._updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        Me._status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        Me._rootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
    End Sub
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal Value As String)
            _ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Untyped, so the getter returns Object and the setter accepts any value unchanged.
    ''' </summary>
    Public Property DeclareItemID()
        Get
            Return _declareItemID
        End Get
        Set(ByVal Value)
            _declareItemID = Value
        End Set
    End Property
    Public Property SeriNumber() As String
        Get
            Return _seriNumber
        End Get
        Set(ByVal Value As String)
            _seriNumber = Value
        End Set
    End Property
    Public Property InvoiceNumber() As String
        Get
            Return _invoiceNumber
        End Get
        Set(ByVal Value As String)
            _invoiceNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds Date's default value when the instance was built from a row whose InvoiceDate cell was
    ''' null; DueDate and UpdateTime behave the same way.
    ''' </summary>
    Public Property InvoiceDate() As Date
        Get
            Return _invoiceDate
        End Get
        Set(ByVal Value As Date)
            _invoiceDate = Value
        End Set
    End Property
    Public Property DueDate() As Date
        Get
            Return _dueDate
        End Get
        Set(ByVal Value As Date)
            _dueDate = Value
        End Set
    End Property
    Public Property BuyerName() As String
        Get
            Return _buyerName
        End Get
        Set(ByVal Value As String)
            _buyerName = Value
        End Set
    End Property
    Public Property ObjectID() As String
        Get
            Return _objectID
        End Get
        Set(ByVal Value As String)
            _objectID = Value
        End Set
    End Property
    Public Property ObjectName() As String
        Get
            Return _objectName
        End Get
        Set(ByVal Value As String)
            _objectName = Value
        End Set
    End Property
    Public Property ObjectAddress() As String
        Get
            Return _objectAddress
        End Get
        Set(ByVal Value As String)
            _objectAddress = Value
        End Set
    End Property
    Public Property ObjectTaxCode() As String
        Get
            Return _objectTaxCode
        End Get
        Set(ByVal Value As String)
            _objectTaxCode = Value
        End Set
    End Property
    Public Property BankAccountNumber() As String
        Get
            Return _bankAccountNumber
        End Get
        Set(ByVal Value As String)
            _bankAccountNumber = Value
        End Set
    End Property
    Public Property PaymentMethod() As String
        Get
            Return _paymentMethod
        End Get
        Set(ByVal Value As String)
            _paymentMethod = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal Value As String)
            _note = Value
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
    ''' Returns Object, so comparisons against it are late-bound and their outcome depends on the
    ''' runtime type read from the Status column.
    ''' </summary>
    Public Property Status()
        Get
            Return _status
        End Get
        Set(ByVal Value)
            _status = Value
        End Set
    End Property
    Public Property RootID() As String
        Get
            Return _rootID
        End Get
        Set(ByVal Value As String)
            _rootID = Value
        End Set
    End Property
End Class
