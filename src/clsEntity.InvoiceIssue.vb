' Holds one record of company and tax-office details as plain fields. A record can be built empty,
' from ten explicit values, or from a DataRow or DataRowView whose column names come from
' CommonConstant. The row-based constructors turn each DBNull into Nothing, so a null string
' column becomes Nothing and a null UpdateTime becomes the default Date. After construction every
' field is read and written only through its matching property, with no checks, so the object
' carries whatever the caller or row supplied.
Imports System.Data.SqlClient
''' ---------------------------------------------------------------------------------------------------------------------------------
''' <summary>
''' InvoiceIssue Entity
''' </summary>
''' <remarks>
''' </remarks>
''' ---------------------------------------------------------------------------------------------------------------------------------
Public Class InvoiceIssueEntity

#Region "Member Variables "
    ''' <summary>
    ''' Kept as String. The row constructors assign it from an Object through implicit conversion,
    ''' so the ID column must hold a value convertible to String or the assignment throws.
    ''' </summary>
    Private m_ID As String
    Private m_CompanyName As String
    Private m_CompanyTaxCode As String
    Private m_HeadOfficeAddress As String
    Private m_CompanyTel As String
    Private m_ChargeName As String
    Private m_ChargeTaxCode As String
    Private m_TaxOrganName As String
    ''' <summary>
    ''' Date is a value type, so this field can never be Nothing. An absent time shows up as Date's
    ''' default value, Date.MinValue.
    ''' </summary>
    Private m_UpdateTime As Date
    Private m_UserID As String
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Leaves every string field Nothing and UpdateTime at Date.MinValue. Callers then fill the
    ''' fields through the properties.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies each argument straight into its field in parameter order, with no validation. Eight
    ''' of the parameters are String, so swapping two of them, for example the two tax codes,
    ''' compiles without any warning.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _companyName As String, ByVal _companyTaxCode As String, ByVal _headOfficeAddress As String, ByVal _companyTel As String, ByVal _chargeName As String, ByVal _chargeTaxCode As String, ByVal _taxOrganName As String, ByVal _updateTime As Date, ByVal _userID As String)
        m_ID = _ID
        m_CompanyName = _companyName
        m_CompanyTaxCode = _companyTaxCode
        m_HeadOfficeAddress = _headOfficeAddress
        m_CompanyTel = _companyTel
        m_ChargeName = _chargeName
        m_ChargeTaxCode = _chargeTaxCode
        m_TaxOrganName = _taxOrganName
        m_UpdateTime = _updateTime
        m_UserID = _userID

    End Sub

    ''' <summary>
    ''' IIf is a function, so both branches are evaluated. dr(...) is read even when the value is
    ''' DBNull, and a column missing from the row's table raises an exception rather than yielding
    ''' Nothing. Every column named here must therefore exist in the table. The Object returned by
    ''' IIf is converted to each field's type on assignment, which the language only allows with
    ''' Option Strict Off.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' The shared FIELD_ID, FIELD_UPDATE_TIME and FIELD_USER_ID names are used alongside the
        ' FIELD_INVOICE_ISSUE names, so a table feeding this entity needs both sets of columns.
        m_ID = IIf(IsDBNull(dr(CommonConstant.FIELD_ID)), Nothing, dr(CommonConstant.FIELD_ID))
        m_CompanyName = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_NAME))
        m_CompanyTaxCode = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TAX_CODE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TAX_CODE))
        m_HeadOfficeAddress = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.HEAD_OFFICE_ADDRESS)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.HEAD_OFFICE_ADDRESS))
        m_CompanyTel = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TEL)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TEL))
        m_ChargeName = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_NAME))
        m_ChargeTaxCode = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_TAX_CODE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_TAX_CODE))
        m_TaxOrganName = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.TAX_ORGAN_NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.TAX_ORGAN_NAME))
        ' For a DBNull UpdateTime, Nothing converted to Date yields Date.MinValue, so a null
        ' column and a stored minimum time look the same afterwards.
        m_UpdateTime = IIf(IsDBNull(dr(CommonConstant.FIELD_UPDATE_TIME)), Nothing, dr(CommonConstant.FIELD_UPDATE_TIME))
        m_UserID = IIf(IsDBNull(dr(CommonConstant.FIELD_USER_ID)), Nothing, dr(CommonConstant.FIELD_USER_ID))

    End Sub

    ''' <summary>
    ''' Mirrors the DataRow constructor column for column, so a column added to or removed from one
    ''' must be changed in the other too. Values come through the DataRowView indexer, so they
    ''' reflect the version of the row that view exposes.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        m_ID = IIf(IsDBNull(dr(CommonConstant.FIELD_ID)), Nothing, dr(CommonConstant.FIELD_ID))
        m_CompanyName = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_NAME))
        m_CompanyTaxCode = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TAX_CODE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TAX_CODE))
        m_HeadOfficeAddress = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.HEAD_OFFICE_ADDRESS)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.HEAD_OFFICE_ADDRESS))
        m_CompanyTel = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TEL)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TEL))
        m_ChargeName = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_NAME))
        m_ChargeTaxCode = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_TAX_CODE)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_TAX_CODE))
        m_TaxOrganName = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_ISSUE.TAX_ORGAN_NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_ISSUE.TAX_ORGAN_NAME))
        m_UpdateTime = IIf(IsDBNull(dr(CommonConstant.FIELD_UPDATE_TIME)), Nothing, dr(CommonConstant.FIELD_UPDATE_TIME))
        m_UserID = IIf(IsDBNull(dr(CommonConstant.FIELD_USER_ID)), Nothing, dr(CommonConstant.FIELD_USER_ID))

    End Sub

#End Region
#Region "Public Properties"

    ''' <summary>
    ''' The setters here and below store values unchanged. Nothing enforces a format, a length or a
    ''' non-empty value for the ID, the tax codes or the telephone.
    ''' </summary>
    Public Property ID() As String
        Get
            Return m_ID
        End Get
        Set(ByVal Value As String)
            m_ID = Value
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return m_CompanyName
        End Get
        Set(ByVal Value As String)
            m_CompanyName = Value
        End Set
    End Property

    Public Property CompanyTaxCode() As String
        Get
            Return m_CompanyTaxCode
        End Get
        Set(ByVal Value As String)
            m_CompanyTaxCode = Value
        End Set
    End Property

    Public Property HeadOfficeAddress() As String
        Get
            Return m_HeadOfficeAddress
        End Get
        Set(ByVal Value As String)
            m_HeadOfficeAddress = Value
        End Set
    End Property

    Public Property CompanyTel() As String
        Get
            Return m_CompanyTel
        End Get
        Set(ByVal Value As String)
            m_CompanyTel = Value
        End Set
    End Property

    Public Property ChargeName() As String
        Get
            Return m_ChargeName
        End Get
        Set(ByVal Value As String)
            m_ChargeName = Value
        End Set
    End Property

    Public Property ChargeTaxCode() As String
        Get
            Return m_ChargeTaxCode
        End Get
        Set(ByVal Value As String)
            m_ChargeTaxCode = Value
        End Set
    End Property

    Public Property TaxOrganName() As String
        Get
            Return m_TaxOrganName
        End Get
        Set(ByVal Value As String)
            m_TaxOrganName = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns Date.MinValue when the record was built with the empty constructor or from a null
    ''' column.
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


#End Region

End Class ' End Class InvoiceIssueEntity
