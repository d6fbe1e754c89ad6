'''<summary>
''' Các trường thông tin thêm khi in tờ khai
''' </summary>
Public Class OtherTransVatInvoiceEntity
    ''' <summary>
    ''' Fields map one to one onto the public properties below. Nothing here validates or derives
    ''' them, so a getter returns exactly what a constructor or setter stored.
    ''' </summary>
    Private m_id As String
    Private m_OtherTransID As String
    Private m_Description As String
    ''' <summary>
    ''' Amount, Amount2, TaxRate, TaxAmount, TaxAmount2, DeclareItemID and Status are typed Object
    ''' so they can hold Nothing for a database null as well as whatever value type the column
    ''' delivers. Callers must test for Nothing before doing arithmetic, and nothing here keeps
    ''' TaxAmount consistent with Amount and TaxRate.
    ''' </summary>
    Private m_Amount As Object
    Private m_Amount2 As Object
    Private m_TaxRate As Object
    Private m_TaxAmount As Object
    Private m_TaxAmount2 As Object
    Private m_DeclareItemID As Object
    ''' <summary>
    ''' This is stored as String, although the BuyerName property and the long constructor's
    ''' parameter are Object. Each assignment converts the incoming value to String, so a number is
    ''' kept as its string form, and a value with no string conversion fails at the assignment.
    ''' </summary>
    Private m_BuyerName As String
    Private m_SeriNumber As String
    Private m_InvoiceNumber As String
    ''' <summary>
    ''' Date is a value type, so InvoiceDate and UpdateTime can never be Nothing. A value that was
    ''' never set or was null reads back as Date.MinValue.
    ''' </summary>
    Private m_InvoiceDate As Date
    Private m_ObjectID As String
    Private m_ObjectName As String
    Private m_ObjectTaxCode As String
    Private m_Note As String
    Private m_UpdateTime As Date
    Private m_UserID As String
    Private m_Status As Object
    Private m_BankAccount As String
    Private m_BankName As String
    Private m_PaymentMethod As String
    ''' <summary>
    ''' Every reference field starts as Nothing, and both dates are set to today's date at midnight.
    ''' A freshly created blank entity therefore has usable dates rather than Date.MinValue.
    ''' </summary>
    Public Sub New()
        m_UpdateTime = Now.Date()
        m_InvoiceDate = Now.Date()
    End Sub
    ''' <summary>
    ''' Copies the supplied values straight into the fields with no checks. An Object argument
    ''' passed as Nothing stays Nothing, and the BuyerName argument goes through the String
    ''' conversion described on its field.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _otherTransID As String, ByVal _description As String, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _taxRate As Object, ByVal _taxAmount As Object, ByVal _taxAmount2 As Object, ByVal _debitAccount As String, ByVal _debitDetail1 As String, ByVal _debitDetail2 As String, ByVal _creditAccount As String, ByVal _creditDetail1 As String, ByVal _creditDetail2 As String, ByVal _taxAccount As String, ByVal _taxDetail1 As String, ByVal _taxDetail2 As String, ByVal _declareItemID As Object, ByVal _BuyerName As Object, ByVal _seriNumber As String, ByVal _invoiceNumber As String, ByVal _invoiceDate As DateTime, ByVal _objectID As String, ByVal _objectName As String, ByVal _objectAddress As String, ByVal _objectTaxCode As String, ByVal _note As String, ByVal _updateTime As DateTime, ByVal _userID As String, ByVal _status As Object, ByVal _BankAccount As String, ByVal _BankName As String, ByVal _paymentMethod As String)
        m_id = _ID
        m_OtherTransID = _otherTransID
        m_Description = _description
        m_Amount = _amount
        m_Amount2 = _amount2
        m_TaxRate = _taxRate
        m_TaxAmount = _taxAmount
        m_TaxAmount2 = _taxAmount2
        m_DeclareItemID = _declareItemID
        m_BuyerName = _BuyerName
        m_SeriNumber = _seriNumber
        m_InvoiceNumber = _invoiceNumber
        m_InvoiceDate = _invoiceDate
        m_ObjectID = _objectID
        m_ObjectName = _objectName
        m_ObjectTaxCode = _objectTaxCode
        m_Note = _note
        m_UpdateTime = _updateTime
        m_UserID = _userID
        m_Status = _status
        m_BankAccount = _BankAccount
        m_BankName = _BankName
        m_PaymentMethod = _paymentMethod
    End Sub
    ''' <summary>
    ''' Fills each field from the row column of the same name. Every listed column must exist in the
    ''' row's table, or the indexer throws. A DBNull value is replaced by Nothing before being
    ''' stored.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so the column is read even when it is null. The Object
        ' result is then converted to the field's type: a null string column becomes Nothing,
        ' while a null date column becomes Date.MinValue.
        m_id = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        m_OtherTransID = IIf(IsDBNull(dr("OtherTransID")), Nothing, dr("OtherTransID"))
        m_Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        ' Amount columns keep whatever boxed type the column holds; for example, a Decimal column
        ' value of 1500 stays a boxed Decimal 1500. Only DBNull is replaced.
        m_Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        m_Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        m_TaxRate = IIf(IsDBNull(dr("TaxRate")), Nothing, dr("TaxRate"))
        m_TaxAmount = IIf(IsDBNull(dr("TaxAmount")), Nothing, dr("TaxAmount"))
        m_TaxAmount2 = IIf(IsDBNull(dr("TaxAmount2")), Nothing, dr("TaxAmount2"))
        m_DeclareItemID = IIf(IsDBNull(dr("DeclareItemID")), Nothing, dr("DeclareItemID"))
        m_BuyerName = IIf(IsDBNull(dr("BuyerName")), Nothing, dr("BuyerName"))
        m_SeriNumber = IIf(IsDBNull(dr("SeriNumber")), Nothing, dr("SeriNumber"))
        m_InvoiceNumber = IIf(IsDBNull(dr("InvoiceNumber")), Nothing, dr("InvoiceNumber"))
        ' Worked case: a DBNull InvoiceDate makes IIf return Nothing, and assigning Nothing to the
        ' Date field stores Date.MinValue. Afterwards a missing invoice date cannot be told apart
        ' from a real minimum date.
        m_InvoiceDate = IIf(IsDBNull(dr("InvoiceDate")), Nothing, dr("InvoiceDate"))
        m_ObjectID = IIf(IsDBNull(dr("ObjectID")), Nothing, dr("ObjectID"))
        m_ObjectName = IIf(IsDBNull(dr("ObjectName")), Nothing, dr("ObjectName"))
        m_ObjectTaxCode = IIf(IsDBNull(dr("ObjectTaxCode")), Nothing, dr("ObjectTaxCode"))
        m_Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        m_UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        m_UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        m_Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        m_BankAccount = IIf(IsDBNull(dr("BankAccount")), Nothing, dr("BankAccount"))
        m_BankName = IIf(IsDBNull(dr("BankName")), Nothing, dr("BankName"))
        m_PaymentMethod = IIf(IsDBNull(dr("PaymentMethod")), Nothing, dr("PaymentMethod"))

    End Sub
    ''' <summary>
    ''' Uses the same column-by-column mapping as the DataRow constructor. Values come through the
    ''' view, so they reflect the row version the view exposes, such as a pending edit, not
    ''' necessarily the row's current values.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        FileSystem.Reset()
        ' Same IIf and conversion rules as the DataRow constructor: null strings and Objects
        ' become Nothing, and null dates become Date.MinValue.
        m_id = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        m_OtherTransID = IIf(IsDBNull(dr("OtherTransID")), Nothing, dr("OtherTransID"))
        m_Description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        m_Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        m_Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        m_TaxRate = IIf(IsDBNull(dr("TaxRate")), Nothing, dr("TaxRate"))
        m_TaxAmount = IIf(IsDBNull(dr("TaxAmount")), Nothing, dr("TaxAmount"))
        m_TaxAmount2 = IIf(IsDBNull(dr("TaxAmount2")), Nothing, dr("TaxAmount2"))
        m_DeclareItemID = IIf(IsDBNull(dr("DeclareItemID")), Nothing, dr("DeclareItemID"))
        m_BuyerName = IIf(IsDBNull(dr("BuyerName")), Nothing, dr("BuyerName"))
        m_SeriNumber = IIf(IsDBNull(dr("SeriNumber")), Nothing, dr("SeriNumber"))
        m_InvoiceNumber = IIf(IsDBNull(dr("InvoiceNumber")), Nothing, dr("InvoiceNumber"))
        m_InvoiceDate = IIf(IsDBNull(dr("InvoiceDate")), Nothing, dr("InvoiceDate"))
        m_ObjectID = IIf(IsDBNull(dr("ObjectID")), Nothing, dr("ObjectID"))
        m_ObjectName = IIf(IsDBNull(dr("ObjectName")), Nothing, dr("ObjectName"))
        m_ObjectTaxCode = IIf(IsDBNull(dr("ObjectTaxCode")), Nothing, dr("ObjectTaxCode"))
        m_Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        m_UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        m_UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        m_Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        m_BankAccount = IIf(IsDBNull(dr("BankAccount")), Nothing, dr("BankAccount"))
        m_BankName = IIf(IsDBNull(dr("BankName")), Nothing, dr("BankName"))
        m_PaymentMethod = IIf(IsDBNull(dr("PaymentMethod")), Nothing, dr("PaymentMethod"))
    End Sub
    ''' <summary>
    ''' Record key read from the ID column. Nothing here checks that it is set or unique.
    ''' </summary>
    Public Property [ID]() As String
        Get
            Return m_id
        End Get
        Set(ByVal Value As String)
            m_id = Value
        End Set
    End Property
    Public Property OtherTransID() As String
        Get
            Return m_OtherTransID
        End Get
        Set(ByVal Value As String)
            m_OtherTransID = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the stored value untouched, which may be Nothing, a boxed number from a row, or
    ''' anything a caller assigned. No numeric conversion happens here.
    ''' </summary>
    Public Property Amount() As Object
        Get
            Return m_Amount
        End Get
        Set(ByVal Value As Object)
            m_Amount = Value
        End Set
    End Property
    Public Property Amount2() As Object
        Get
            Return m_Amount2
        End Get
        Set(ByVal Value As Object)
            m_Amount2 = Value
        End Set
    End Property
    Public Property TaxRate() As Object
        Get
            Return m_TaxRate
        End Get
        Set(ByVal Value As Object)
            m_TaxRate = Value
        End Set
    End Property
    Public Property TaxAmount() As Object
        Get
            Return m_TaxAmount
        End Get
        Set(ByVal Value As Object)
            m_TaxAmount = Value
        End Set
    End Property
    Public Property TaxAmount2() As Object
        Get
            Return m_TaxAmount2
        End Get
        Set(ByVal Value As Object)
            m_TaxAmount2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the column's raw value or Nothing, without conversion to any particular key type.
    ''' </summary>
    Public Property DeclareItemID() As Object
        Get
            Return m_DeclareItemID
        End Get
        Set(ByVal Value As Object)
            m_DeclareItemID = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposed as Object but backed by a String field. Setting a number stores its string form, and
    ''' the getter always returns a String or Nothing, so a value does not round-trip with its
    ''' original type.
    ''' </summary>
    Public Property BuyerName() As Object
        Get
            Return m_BuyerName
        End Get
        Set(ByVal Value As Object)
            m_BuyerName = Value
        End Set
    End Property
    Public Property SeriNumber() As String
        Get
            Return m_SeriNumber
        End Get
        Set(ByVal Value As String)
            m_SeriNumber = Value
        End Set
    End Property
    Public Property InvoiceNumber() As String
        Get
            Return m_InvoiceNumber
        End Get
        Set(ByVal Value As String)
            m_InvoiceNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter never returns Nothing. Compare with Date.MinValue to detect an invoice date that
    ''' was null in the source row.
    ''' </summary>
    Public Property InvoiceDate() As Date
        Get
            Return m_InvoiceDate
        End Get
        Set(ByVal Value As Date)
            m_InvoiceDate = Value
        End Set
    End Property
    Public Property ObjectID() As String
        Get
            Return m_ObjectID
        End Get
        Set(ByVal Value As String)
            m_ObjectID = Value
        End Set
    End Property
    Public Property ObjectName() As String
        Get
            Return m_ObjectName
        End Get
        Set(ByVal Value As String)
            m_ObjectName = Value
        End Set
    End Property
    Public Property ObjectTaxCode() As String
        Get
            Return m_ObjectTaxCode
        End Get

        Set(ByVal Value As String)
            m_ObjectTaxCode = Value
        End Set

    End Property
    Public Property Note() As String
        Get
            Return m_Note
        End Get
        Set(ByVal Value As String)
            m_Note = Value
        End Set
    End Property
    ''' <summary>
    ''' Not refreshed automatically when other properties change. It holds only what a constructor
    ''' or caller assigned, or today's date from the parameterless constructor.
    ''' </summary>
    Public Property UpdateTime() As Date
        Get
            Return m_UpdateTime
        End Get
        Set(ByVal Value As Date)
            m_UpdateTime = Value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return m_UserID
        End Get
        Set(ByVal Value As String)
            m_UserID = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the column's raw value or Nothing. Nothing here restricts which values are allowed.
    ''' </summary>
    Public Property Status() As Object
        Get
            Return m_Status
        End Get
        Set(ByVal Value As Object)
            m_Status = Value
        End Set
    End Property
    ''' <summary>
    ''' BankAccount, BankName and PaymentMethod are plain strings copied from columns of the same
    ''' names. A DBNull in any of them reads back as Nothing, not an empty string.
    ''' </summary>
    Public Property BankAccount() As String
        Get
            Return m_BankAccount
        End Get
        Set(ByVal Value As String)
            m_BankAccount = Value
        End Set
    End Property
    Public Property BankName() As String
        Get
            Return m_BankName
        End Get
        Set(ByVal Value As String)
            m_BankName = Value
        End Set
    End Property
    Public Property PaymentMethod() As String
        Get
            Return m_PaymentMethod
        End Get
        Set(ByVal Value As String)
            m_PaymentMethod = Value
        End Set
    End Property
End Class
