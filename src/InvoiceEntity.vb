' Holds one invoice record as a flat set of fields, filled either from explicit arguments or from
' a DataRow or DataRowView. The two row constructors read the same twenty columns with the same
' g.ar keys and turn DBNull into Nothing, so they must be changed together. Object-typed fields
' keep the value exactly as read, while String and Date fields are converted on assignment at run
' time. After construction every field is exposed through a plain read/write property with no
' validation, so the object holds whatever the row or caller supplied.
Imports System.Data

Public Class InvoiceEntity
    Private _ID As String
    ''' <summary>
    ''' _DeclareItem, _UseCaseID and _Status are Object, so they hold Nothing or the source value in
    ''' its own type with no conversion.
    ''' </summary>
    Private _DeclareItem As Object
    Private _UseCaseID As Object
    Private _SeriNumber As String
    Private _InvoiceNumber As String
    ''' <summary>
    ''' The Date fields are value types and cannot be Nothing, so a missing value is stored as
    ''' Date.MinValue (1/1/0001 12:00:00 AM).
    ''' </summary>
    Private _InvoiceDate As Date
    Private _DueDate As Date
    Private _TaxRate As String
    Private _BankAccount As String
    Private _PaymentMethod As String
    Private _Description As String
    Private _BuyerName As String
    Private _ObjectID As String
    Private _ObjectName As String
    Private _ObjectAddress As String
    Private _ObjectTaxCode As String
    Private _UpdateTime As Date
    Private _UserID As String
    Private _Status As Object
    Private _RootID As String

    ''' <summary>
    ''' Leaves every String and Object field as Nothing and every Date at Date.MinValue, for callers
    ''' that fill the object through the properties.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Arguments are positional, and their order differs from the field order: objectID through
    ''' objectTaxCode come between taxRate and bankAccount, and updateTime and userID come before
    ''' status and rootID.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _declareItem As Object, ByVal _useCaseID As Object, ByVal _seriNumber As String, ByVal _invoiceNumber As String, ByVal _invoiceDate As Date, ByVal _dueDate As Date, ByVal _taxRate As String, ByVal _objectID As String, ByVal _objectName As String, ByVal _objectAddress As String, ByVal _objectTaxCode As String, ByVal _bankAccount As String, ByVal _paymentMethod As String, ByVal _description As String, ByVal _buyerName As String, ByVal _updateTime As Date, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String)
        ' Visual Basic names ignore case, so each parameter hides the field of the same name; Me.
        ' makes the left side the field, and without it the parameter would be assigned to itself
        ' and the field left unset.
        Me._ID = _ID
        Me._DeclareItem = _declareItem
        Me._UseCaseID = _useCaseID
        Me._SeriNumber = _seriNumber
        Me._InvoiceNumber = _invoiceNumber
        Me._InvoiceDate = _invoiceDate
        Me._DueDate = _dueDate
        Me._TaxRate = _taxRate
        Me._ObjectID = _objectID
        Me._ObjectName = _objectName
        Me._ObjectAddress = _objectAddress
        Me._ObjectTaxCode = _objectTaxCode
        Me._BankAccount = _bankAccount
        Me._PaymentMethod = _paymentMethod
        Me._Description = _description
        Me._BuyerName = _buyerName
        Me._UpdateTime = _updateTime
        Me._UserID = _userID
        Me._Status = _status
        Me._RootID = _rootID

    End Sub

    ''' <summary>
    ''' Each line reads one column and stores Nothing when it holds DBNull. Because IIf evaluates
    ''' both branches, the item is read twice even when it is DBNull. If dr.Item cannot resolve a
    ''' key it throws, so construction fails instead of skipping that field.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        _ID = IIf(IsDBNull(dr.Item(g.ar(1581549708))), Nothing, dr.Item(g.ar(1581549708)))
        _DeclareItem = IIf(IsDBNull(dr.Item(g.ar(1581549098))), Nothing, dr.Item(g.ar(1581549098)))
        _UseCaseID = IIf(IsDBNull(dr.Item(g.ar(1581553687))), Nothing, dr.Item(g.ar(1581553687)))
        _SeriNumber = IIf(IsDBNull(dr.Item(g.ar(1581549150))), Nothing, dr.Item(g.ar(1581549150)))
        _InvoiceNumber = IIf(IsDBNull(dr.Item(g.ar(1581549135))), Nothing, dr.Item(g.ar(1581549135)))
        ' For a DBNull date IIf yields Nothing, which becomes Date.MinValue; a row with no due
        ' date therefore gives DueDate = 1/1/0001, and callers must test for MinValue rather than
        ' Nothing.
        _InvoiceDate = IIf(IsDBNull(dr.Item(g.ar(1581549171))), Nothing, dr.Item(g.ar(1581549171)))
        _DueDate = IIf(IsDBNull(dr.Item(g.ar(1581547878))), Nothing, dr.Item(g.ar(1581547878)))
        ' _TaxRate is a String, so a non-string column value is converted to text on assignment; a
        ' numeric 10 becomes "10".
        _TaxRate = IIf(IsDBNull(dr.Item(g.ar(1581547550))), Nothing, dr.Item(g.ar(1581547550)))
        _ObjectID = IIf(IsDBNull(dr.Item(g.ar(1581549523))), Nothing, dr.Item(g.ar(1581549523)))
        _ObjectName = IIf(IsDBNull(dr.Item(g.ar(1581549506))), Nothing, dr.Item(g.ar(1581549506)))
        _ObjectAddress = IIf(IsDBNull(dr.Item(g.ar(1581549555))), Nothing, dr.Item(g.ar(1581549555)))
        _ObjectTaxCode = IIf(IsDBNull(dr.Item(g.ar(1581549543))), Nothing, dr.Item(g.ar(1581549543)))
        _BankAccount = IIf(IsDBNull(dr.Item(g.ar(1581548051))), Nothing, dr.Item(g.ar(1581548051)))
        _PaymentMethod = IIf(IsDBNull(dr.Item(g.ar(1581549216))), Nothing, dr.Item(g.ar(1581549216)))
        _Description = IIf(IsDBNull(dr.Item(g.ar(1581550932))), Nothing, dr.Item(g.ar(1581550932)))
        _BuyerName = IIf(IsDBNull(dr.Item(g.ar(1581554301))), Nothing, dr.Item(g.ar(1581554301)))
        _UpdateTime = IIf(IsDBNull(dr.Item(g.ar(1581549770))), Nothing, dr.Item(g.ar(1581549770)))
        _UserID = IIf(IsDBNull(dr.Item(g.ar(1581549819))), Nothing, dr.Item(g.ar(1581549819)))
        ' Unlike the String and Date fields above, _Status keeps the column's own type, or
        ' Nothing.
        _Status = IIf(IsDBNull(dr.Item(g.ar(1581551572))), Nothing, dr.Item(g.ar(1581551572)))
        _RootID = IIf(IsDBNull(dr.Item(g.ar(1581549235))), Nothing, dr.Item(g.ar(1581549235)))
    End Sub

    ''' <summary>
    ''' Same mapping and keys as the DataRow constructor, but values come from the row version the
    ''' view exposes.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        _ID = IIf(IsDBNull(dr.Item(g.ar(1581549708))), Nothing, dr.Item(g.ar(1581549708)))
        _DeclareItem = IIf(IsDBNull(dr.Item(g.ar(1581549098))), Nothing, dr.Item(g.ar(1581549098)))
        _UseCaseID = IIf(IsDBNull(dr.Item(g.ar(1581553687))), Nothing, dr.Item(g.ar(1581553687)))
        _SeriNumber = IIf(IsDBNull(dr.Item(g.ar(1581549150))), Nothing, dr.Item(g.ar(1581549150)))
        _InvoiceNumber = IIf(IsDBNull(dr.Item(g.ar(1581549135))), Nothing, dr.Item(g.ar(1581549135)))
        _InvoiceDate = IIf(IsDBNull(dr.Item(g.ar(1581549171))), Nothing, dr.Item(g.ar(1581549171)))
        _DueDate = IIf(IsDBNull(dr.Item(g.ar(1581547878))), Nothing, dr.Item(g.ar(1581547878)))
        _TaxRate = IIf(IsDBNull(dr.Item(g.ar(1581547550))), Nothing, dr.Item(g.ar(1581547550)))
        _ObjectID = IIf(IsDBNull(dr.Item(g.ar(1581549523))), Nothing, dr.Item(g.ar(1581549523)))
        _ObjectName = IIf(IsDBNull(dr.Item(g.ar(1581549506))), Nothing, dr.Item(g.ar(1581549506)))
        _ObjectAddress = IIf(IsDBNull(dr.Item(g.ar(1581549555))), Nothing, dr.Item(g.ar(1581549555)))
        _ObjectTaxCode = IIf(IsDBNull(dr.Item(g.ar(1581549543))), Nothing, dr.Item(g.ar(1581549543)))
        _BankAccount = IIf(IsDBNull(dr.Item(g.ar(1581548051))), Nothing, dr.Item(g.ar(1581548051)))
        _PaymentMethod = IIf(IsDBNull(dr.Item(g.ar(1581549216))), Nothing, dr.Item(g.ar(1581549216)))
        _Description = IIf(IsDBNull(dr.Item(g.ar(1581550932))), Nothing, dr.Item(g.ar(1581550932)))
        _BuyerName = IIf(IsDBNull(dr.Item(g.ar(1581554301))), Nothing, dr.Item(g.ar(1581554301)))
        _UpdateTime = IIf(IsDBNull(dr.Item(g.ar(1581549770))), Nothing, dr.Item(g.ar(1581549770)))
        _UserID = IIf(IsDBNull(dr.Item(g.ar(1581549819))), Nothing, dr.Item(g.ar(1581549819)))
        _Status = IIf(IsDBNull(dr.Item(g.ar(1581551572))), Nothing, dr.Item(g.ar(1581551572)))
        _RootID = IIf(IsDBNull(dr.Item(g.ar(1581549235))), Nothing, dr.Item(g.ar(1581549235)))
    End Sub

    ''' <summary>
    ''' Every property stores and returns values as given, with no validation, so Nothing is
    ''' accepted for any reference-typed field.
    ''' </summary>
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal Value As String)
            _ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads Nothing, not DBNull.Value, when the source column was DBNull, because the row
    ''' constructors convert it.
    ''' </summary>
    Public Property DeclareItem() As Object
        Get
            Return _DeclareItem
        End Get
        Set(ByVal Value As Object)
            _DeclareItem = Value
        End Set
    End Property
    Public Property UseCaseID() As Object
        Get
            Return _UseCaseID
        End Get
        Set(ByVal Value As Object)
            _UseCaseID = Value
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
    Public Property InvoiceDate() As Date
        Get
            Return _InvoiceDate
        End Get
        Set(ByVal Value As Date)
            _InvoiceDate = Value
        End Set
    End Property
    Public Property DueDate() As Date
        Get
            Return _DueDate
        End Get
        Set(ByVal Value As Date)
            _DueDate = Value
        End Set
    End Property
    Public Property TaxRate() As String
        Get
            Return _TaxRate
        End Get
        Set(ByVal Value As String)
            _TaxRate = Value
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
    Public Property BankAccount() As String
        Get
            Return _BankAccount
        End Get
        Set(ByVal Value As String)
            _BankAccount = Value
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
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal Value As String)
            _Description = Value
        End Set
    End Property
    Public Property BuyerName() As String
        Get
            Return _BuyerName
        End Get
        Set(ByVal Value As String)
            _BuyerName = Value
        End Set
    End Property
    Public Property UpdateTime() As Date
        Get
            Return _UpdateTime
        End Get
        Set(ByVal Value As Date)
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
    ''' Callers comparing Status depend on the type the source column stored, since no conversion is
    ''' applied.
    ''' </summary>
    Public Property Status() As Object
        Get
            Return _Status
        End Get
        Set(ByVal Value As Object)
            _Status = Value
        End Set
    End Property
    Public Property RootID() As String
        Get
            Return _RootID
        End Get
        Set(ByVal Value As String)
            _RootID = Value
        End Set
    End Property
End Class
