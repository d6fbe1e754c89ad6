''' <summary>
''' Holds one detail line of a record keyed by FreeInvoiceID: description, alternate product name,
''' two amounts, a tax rate, two tax amounts, and a debit and a credit account, each with two detail
''' codes, plus an update time and a user ID. The class has no behaviour beyond storage. It is
''' filled property by property, through one positional constructor taking every field, or from a
''' DataRow or DataRowView whose column names match the property names. The monetary fields are
''' untyped, so a database null survives as Nothing rather than becoming zero.
''' </summary>
Public Class FreeInvoiceDetailEntity

#Region "Property"

    ''' <summary>
    ''' Kept as text exactly as supplied. Nothing here generates it or checks that it is unique.
    ''' </summary>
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
    ''' Only stored. Nothing in this class checks it against any other record.
    ''' </summary>
    Private _freeInvoiceID As String
    Public Property FreeInvoiceID() As String
        Get
            Return _freeInvoiceID
        End Get
        Set(ByVal value As String)
            _freeInvoiceID = value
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

    Private _alterProName As String
    Public Property AlterProName() As String
        Get
            Return _alterProName
        End Get
        Set(ByVal value As String)
            _alterProName = value
        End Set
    End Property

    ''' <summary>
    ''' Untyped, so it is Object. Because of this, a null column stays Nothing and can be told apart
    ''' from a real 0, which an Integer or Decimal field could not do.
    ''' </summary>
    Private _amount
    Public Property Amount() As Object
        Get
            Return _amount
        End Get
        Set(ByVal value As Object)
            _amount = value
        End Set
    End Property

    ''' <summary>
    ''' Also Object, stored independently of Amount. No code here derives one amount from the other.
    ''' </summary>
    Private _amount2
    Public Property Amount2() As Object
        Get
            Return _amount2
        End Get
        Set(ByVal value As Object)
            _amount2 = value
        End Set
    End Property

    ''' <summary>
    ''' Object like the amounts. No code here applies the rate to compute TaxAmount or TaxAmount2;
    ''' both are stored only as given.
    ''' </summary>
    Private _taxRate
    Public Property TaxRate() As Object
        Get
            Return _taxRate
        End Get
        Set(ByVal value As Object)
            _taxRate = value
        End Set
    End Property

    Private _taxAmount
    Public Property TaxAmount() As Object
        Get
            Return _taxAmount
        End Get
        Set(ByVal value As Object)
            _taxAmount = value
        End Set
    End Property


    Private _taxAmount2
    Public Property TaxAmount2() As Object
        Get
            Return _taxAmount2
        End Get
        Set(ByVal value As Object)
            _taxAmount2 = value
        End Set
    End Property

    ''' <summary>
    ''' The debit and credit sides each hold an account plus two detail strings, all plain text with
    ''' no validation or pairing enforced here.
    ''' </summary>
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

    ''' <summary>
    ''' The parameterless constructor leaves this at the default DateTime value, so a caller wanting
    ''' a real stamp must set it.
    ''' </summary>
    Private _updateTime As DateTime
    Public Property UpdateTime() As DateTime
        Get
            Return _updateTime
        End Get
        Set(ByVal value As DateTime)
            _updateTime = value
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

#End Region


    ''' <summary>
    ''' FreeInvoiceDetailEntity的建構式
    ''' </summary>
    Sub New()
    End Sub

    ''' <summary>
    ''' Takes all 17 fields positionally in property order, with UpdateTime before UserID. Many
    ''' neighbouring parameters share a type (String or Object), so swapping two arguments still
    ''' compiles and silently stores values in the wrong fields.
    ''' </summary>
    Sub New(ByVal _ID As String, ByVal _freeInvoiceID As String, ByVal _description As String, _
        ByVal _alterProName As String, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _taxRate As Object, ByVal _taxAmount As Object, _
        ByVal _taxAmount2 As Object, ByVal _debitAccount As String, ByVal _debitDetail1 As String, ByVal _debitDetail2 As String, _
        ByVal _creditAccount As String, ByVal _creditDetail1 As String, ByVal _creditDetail2 As String, _
        ByVal _updateTime As DateTime, ByVal _userID As String)
        ' The parameters shadow the same-named fields, so Me. is required to assign the field.
        ' Dropping it would leave the field unset.
        Me._ID = _ID
        Me._freeInvoiceID = _freeInvoiceID
        Me._description = _description
        Me._alterProName = _alterProName
        ' The Object values are stored as passed, with no conversion or rounding, so whatever
        ' numeric type the caller uses is kept.
        Me._amount = _amount
        Me._amount2 = _amount2
        Me._taxRate = _taxRate
        Me._taxAmount = _taxAmount
        Me._taxAmount2 = _taxAmount2
        Me._debitAccount = _debitAccount
        Me._debitDetail1 = _debitDetail1
        Me._debitDetail2 = _debitDetail2
        Me._creditAccount = _creditAccount
        Me._creditDetail1 = _creditDetail1
        Me._creditDetail2 = _creditDetail2
        Me._updateTime = _updateTime
        Me._userID = _userID
    End Sub

    ''' <summary>
    ''' FreeInvoiceDetailEntity的建構式
    ''' </summary>
    Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so each column is read even when it is null, and every
        ' listed column must exist in the row's table or the indexer throws.
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _freeInvoiceID = IIf(IsDBNull(dr("FreeInvoiceID")), Nothing, dr("FreeInvoiceID"))
        _description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        _alterProName = IIf(IsDBNull(dr("AlterProName")), Nothing, dr("AlterProName"))
        ' These Object fields receive Nothing for a null column and otherwise the column's boxed
        ' value unchanged. For example, a null TaxRate reads back as Nothing, not 0.
        _amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        _amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        _taxRate = IIf(IsDBNull(dr("TaxRate")), Nothing, dr("TaxRate"))
        _taxAmount = IIf(IsDBNull(dr("TaxAmount")), Nothing, dr("TaxAmount"))
        _taxAmount2 = IIf(IsDBNull(dr("TaxAmount2")), Nothing, dr("TaxAmount2"))
        _debitAccount = IIf(IsDBNull(dr("DebitAccount")), Nothing, dr("DebitAccount"))
        _debitDetail1 = IIf(IsDBNull(dr("DebitDetail1")), Nothing, dr("DebitDetail1"))
        _debitDetail2 = IIf(IsDBNull(dr("DebitDetail2")), Nothing, dr("DebitDetail2"))
        _creditAccount = IIf(IsDBNull(dr("CreditAccount")), Nothing, dr("CreditAccount"))
        _creditDetail1 = IIf(IsDBNull(dr("CreditDetail1")), Nothing, dr("CreditDetail1"))
        _creditDetail2 = IIf(IsDBNull(dr("CreditDetail2")), Nothing, dr("CreditDetail2"))
        ' A null UpdateTime becomes Nothing, which converts to the default DateTime value rather
        ' than leaving the field empty.
        _updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        _userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))

    End Sub

    ''' <summary>
    ''' FreeInvoiceDetailEntity的建構式
    ''' </summary>
    Sub New(ByVal dr As DataRowView)
        ' Same column-to-field mapping as the DataRow constructor. Any edit to one list must be
        ' repeated here.
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _freeInvoiceID = IIf(IsDBNull(dr("FreeInvoiceID")), Nothing, dr("FreeInvoiceID"))
        _description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        _alterProName = IIf(IsDBNull(dr("AlterProName")), Nothing, dr("AlterProName"))
        ' As in the DataRow form, the amount and tax fields keep Nothing for null columns.
        _amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        _amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        _taxRate = IIf(IsDBNull(dr("TaxRate")), Nothing, dr("TaxRate"))
        _taxAmount = IIf(IsDBNull(dr("TaxAmount")), Nothing, dr("TaxAmount"))
        _taxAmount2 = IIf(IsDBNull(dr("TaxAmount2")), Nothing, dr("TaxAmount2"))
        _debitAccount = IIf(IsDBNull(dr("DebitAccount")), Nothing, dr("DebitAccount"))
        _debitDetail1 = IIf(IsDBNull(dr("DebitDetail1")), Nothing, dr("DebitDetail1"))
        _debitDetail2 = IIf(IsDBNull(dr("DebitDetail2")), Nothing, dr("DebitDetail2"))
        _creditAccount = IIf(IsDBNull(dr("CreditAccount")), Nothing, dr("CreditAccount"))
        _creditDetail1 = IIf(IsDBNull(dr("CreditDetail1")), Nothing, dr("CreditDetail1"))
        _creditDetail2 = IIf(IsDBNull(dr("CreditDetail2")), Nothing, dr("CreditDetail2"))
        ' Null here likewise lands as the default DateTime.
        _updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        _userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))

    End Sub

End Class
