' Holds one detail record: a name, model, sign, quantity, from/to numbers, issue and use dates, a
' printing company name, a tax code and an in-use flag. It also carries links to a parent record
' by InvoiceIssueID and to a list record by InvoiceListIssueID. A record is filled empty, from
' sixteen explicit values, or from a DataRow or DataRowView read by column names in
' CommonConstant. The row-based constructors map DBNull to Nothing, which lands differently per
' field type: Nothing for strings and the Object link, 0 for Quantity, False for IsUsing, and
' Date.MinValue for the three dates. The properties then read and write the fields with no checks.
Imports System.Data.SqlClient
''' ---------------------------------------------------------------------------------------------------------------------------------
''' <summary>
''' InvoiceIssueDetail Entity
''' </summary>
''' <remarks>
''' </remarks>
''' ---------------------------------------------------------------------------------------------------------------------------------
Public Class InvoiceIssueDetailEntity

#Region "Member Variables "
    Private m_ID As String
    ''' <summary>
    ''' String, the same type as InvoiceIssueEntity.ID, so the two values can be compared directly.
    ''' </summary>
    Private m_InvoiceIssueID As String
    ''' <summary>
    ''' Declared Object, like InvoiceListIssueEntity.ID, so it keeps the column's own runtime type
    ''' without conversion. It is Nothing when the column is DBNull, and callers must cast it before
    ''' typed use.
    ''' </summary>
    Private m_InvoiceListIssueID As Object
    Private m_Name As String
    Private m_Model As String
    Private m_Sign As String
    ''' <summary>
    ''' Integer, so a null QUANTITY column reads back as 0, the same as a stored zero.
    ''' </summary>
    Private m_Quantity As Integer
    ''' <summary>
    ''' FromNumber and ToNumber are stored as text. Nothing here checks that they are numeric, that
    ''' FromNumber is not above ToNumber, or that the range agrees with Quantity.
    ''' </summary>
    Private m_FromNumber As String
    Private m_ToNumber As String
    Private m_DateIssue As Date
    Private m_DateUse As Date
    Private m_CompanyPrintName As String
    Private m_TaxCode As String
    ''' <summary>
    ''' A null IS_USING column becomes False, so a row with no flag reads as not in use.
    ''' </summary>
    Private m_IsUsing As Boolean
    Private m_UpdateTime As Date
    Private m_UserID As String
#End Region
#Region "Constructors"
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Assigns each argument to its field in parameter order, with no validation. Neighbouring
    ''' parameters of the same type, such as _fromNumber/_toNumber or _dateIssue/_dateUse, can be
    ''' swapped without a compile error.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _InvoiceIssueID As String, ByVal _invoiceListIssueID As Object, ByVal _name As String, ByVal _model As String, ByVal _sign As String, ByVal _quantity As Integer, ByVal _fromNumber As String, ByVal _toNumber As String, ByVal _dateIssue As Date, ByVal _dateUse As Date, ByVal _companyPrintName As String, ByVal _taxCode As String, ByVal _isUsing As Boolean, ByVal _updateTime As Date, ByVal _userID As String)
        m_ID = _ID
        m_InvoiceIssueID = _InvoiceIssueID
        m_InvoiceListIssueID = _invoiceListIssueID
        m_Name = _name
        m_Model = _model
        m_Sign = _sign
        m_Quantity = _quantity
        m_FromNumber = _fromNumber
        m_ToNumber = _toNumber
        m_DateIssue = _dateIssue
        m_DateUse = _dateUse
        m_CompanyPrintName = _companyPrintName
        m_TaxCode = _taxCode
        m_IsUsing = _isUsing
        m_UpdateTime = _updateTime
        m_UserID = _userID

    End Sub

    ''' <summary>
    ''' Both IIf branches are evaluated, so every listed column must exist in the row's table even
    ''' when its value is null. A missing column throws instead of giving Nothing. Each Object
    ''' result is converted to the field's type on assignment, which relies on Option Strict Off. A
    ''' value of an unconvertible type throws InvalidCastException here.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_ID = IIf(IsDBNull(dr(CommonConstant.FIELD_ID)), Nothing, dr(CommonConstant.FIELD_ID))
        m_InvoiceIssueID = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_ISSUE_ID)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_ISSUE_ID))
        ' The target is an Object, so the raw column value, or Nothing, is stored as it is, with
        ' no conversion.
        m_InvoiceListIssueID = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_LIST_ISSUE_ID)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_LIST_ISSUE_ID))
        m_Name = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.NAME))
        m_Model = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.MODEL)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.MODEL))
        m_Sign = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.SIGN)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.SIGN))
        ' A null QUANTITY converts Nothing to Integer 0. A non-null value must be convertible to
        ' Integer or the assignment throws.
        m_Quantity = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.QUANTITY)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.QUANTITY))
        m_FromNumber = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.FROM_NUMBER)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.FROM_NUMBER))
        m_ToNumber = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TO_NUMBER)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TO_NUMBER))
        ' A null DATE_ISSUE or DATE_USE becomes Date.MinValue, since a Date cannot hold Nothing.
        m_DateIssue = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_ISSUE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_ISSUE))
        m_DateUse = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_USE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_USE))
        m_CompanyPrintName = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.COMPANY_PRINT_NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.COMPANY_PRINT_NAME))
        m_TaxCode = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TAX_CODE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TAX_CODE))
        ' A null IS_USING converts Nothing to False.
        m_IsUsing = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.IS_USING)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.IS_USING))
        m_UpdateTime = IIf(IsDBNull(dr(CommonConstant.FIELD_UPDATE_TIME)), Nothing, dr(CommonConstant.FIELD_UPDATE_TIME))
        m_UserID = IIf(IsDBNull(dr(CommonConstant.FIELD_USER_ID)), Nothing, dr(CommonConstant.FIELD_USER_ID))

    End Sub

    ''' <summary>
    ''' Same mapping as the DataRow constructor, read through the view's indexer instead. Keep the
    ''' two constructors in step whenever a column name or field changes.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        m_ID = IIf(IsDBNull(dr(CommonConstant.FIELD_ID)), Nothing, dr(CommonConstant.FIELD_ID))
        m_InvoiceIssueID = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_ISSUE_ID)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_ISSUE_ID))
        m_InvoiceListIssueID = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_LIST_ISSUE_ID)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_LIST_ISSUE_ID))
        m_Name = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.NAME))
        m_Model = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.MODEL)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.MODEL))
        m_Sign = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.SIGN)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.SIGN))
        m_Quantity = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.QUANTITY)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.QUANTITY))
        m_FromNumber = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.FROM_NUMBER)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.FROM_NUMBER))
        m_ToNumber = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TO_NUMBER)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TO_NUMBER))
        m_DateIssue = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_ISSUE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_ISSUE))
        m_DateUse = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_USE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_USE))
        m_CompanyPrintName = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.COMPANY_PRINT_NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.COMPANY_PRINT_NAME))
        m_TaxCode = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TAX_CODE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TAX_CODE))
        m_IsUsing = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.IS_USING)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.IS_USING))
        m_UpdateTime = IIf(IsDBNull(dr(CommonConstant.FIELD_UPDATE_TIME)), Nothing, dr(CommonConstant.FIELD_UPDATE_TIME))
        m_UserID = IIf(IsDBNull(dr(CommonConstant.FIELD_USER_ID)), Nothing, dr(CommonConstant.FIELD_USER_ID))

    End Sub

#End Region
#Region "Public Properties"

    Public Property ID() As String
        Get
            Return m_ID
        End Get
        Set(ByVal Value As String)
            m_ID = Value
        End Set
    End Property

    Public Property InvoiceIssueID() As String
        Get
            Return m_InvoiceIssueID
        End Get
        Set(ByVal Value As String)
            m_InvoiceIssueID = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed Object, so assigning any value compiles. Nothing checks that it matches the type or
    ''' value of a list record's ID.
    ''' </summary>
    Public Property InvoiceListIssueID() As Object
        Get
            Return m_InvoiceListIssueID
        End Get
        Set(ByVal Value As Object)
            m_InvoiceListIssueID = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(ByVal Value As String)
            m_Name = Value
        End Set
    End Property

    Public Property Model() As String
        Get
            Return m_Model
        End Get
        Set(ByVal Value As String)
            m_Model = Value
        End Set
    End Property

    Public Property Sign() As String
        Get
            Return m_Sign
        End Get
        Set(ByVal Value As String)
            m_Sign = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 both for a stored zero and for a null or unset quantity.
    ''' </summary>
    Public Property Quantity() As Integer
        Get
            Return m_Quantity
        End Get
        Set(ByVal Value As Integer)
            m_Quantity = Value
        End Set
    End Property

    Public Property FromNumber() As String
        Get
            Return m_FromNumber
        End Get
        Set(ByVal Value As String)
            m_FromNumber = Value
        End Set
    End Property

    Public Property ToNumber() As String
        Get
            Return m_ToNumber
        End Get
        Set(ByVal Value As String)
            m_ToNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' DateIssue and DateUse return Date.MinValue when unset or null. Nothing orders one against
    ''' the other.
    ''' </summary>
    Public Property DateIssue() As Date
        Get
            Return m_DateIssue
        End Get
        Set(ByVal Value As Date)
            m_DateIssue = Value
        End Set
    End Property

    Public Property DateUse() As Date
        Get
            Return m_DateUse
        End Get
        Set(ByVal Value As Date)
            m_DateUse = Value
        End Set
    End Property

    Public Property CompanyPrintName() As String
        Get
            Return m_CompanyPrintName
        End Get
        Set(ByVal Value As String)
            m_CompanyPrintName = Value
        End Set
    End Property

    Public Property TaxCode() As String
        Get
            Return m_TaxCode
        End Get
        Set(ByVal Value As String)
            m_TaxCode = Value
        End Set
    End Property

    ''' <summary>
    ''' False means either a stored false, a null column, or a record never given a value.
    ''' </summary>
    Public Property IsUsing() As Boolean
        Get
            Return m_IsUsing
        End Get
        Set(ByVal Value As Boolean)
            m_IsUsing = Value
        End Set
    End Property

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


#End Region

End Class ' End Class InvoiceIssueDetailEntity
