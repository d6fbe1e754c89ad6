' Holds a list record: an untyped ID, a name, and two byte arrays named for top and center logos.
' It is built empty, from four values, or from a DataRow or DataRowView whose DBNull columns
' become Nothing. Its properties then read and write the fields unchanged.
Imports System.Data.SqlClient
''' ---------------------------------------------------------------------------------------------------------------------------------
''' <summary>
''' InvoiceListIssue Entity
''' </summary>
''' <remarks>
''' </remarks>
''' ---------------------------------------------------------------------------------------------------------------------------------
Public Class InvoiceListIssueEntity

#Region "Member Variables "
    ''' <summary>
    ''' Object rather than String, matching InvoiceIssueDetailEntity.InvoiceListIssueID, so the
    ''' column's runtime type is kept.
    ''' </summary>
    Private m_ID As Object
    Private m_Name As String
    ''' <summary>
    ''' The properties return and accept the array reference itself, so changing the bytes through a
    ''' returned array changes this entity's data too.
    ''' </summary>
    Private m_TopLogo As Byte()
    Private m_CenterLogo As Byte()
#End Region
#Region "Constructors"
    Public Sub New()
    End Sub

    Public Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _topLogo As Byte(), ByVal _centerLogo As Byte())
        m_ID = _ID
        m_Name = _name
        m_TopLogo = _topLogo
        m_CenterLogo = _centerLogo

    End Sub

    ''' <summary>
    ''' Both IIf branches run, so all four columns must exist in the table. A null logo column
    ''' leaves the array as Nothing rather than an empty array, so callers must check for Nothing
    ''' before reading its Length.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_ID = IIf(IsDBNull(dr(CommonConstant.FIELD_ID)), Nothing, dr(CommonConstant.FIELD_ID))
        m_Name = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.NAME))
        m_TopLogo = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.TOP_LOGO)), Nothing, dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.TOP_LOGO))
        m_CenterLogo = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.CENTER_LOGO)), Nothing, dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.CENTER_LOGO))

    End Sub

    ''' <summary>
    ''' Reads the same four columns as the DataRow constructor, through the view's indexer. Keep the
    ''' two constructors in step.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        m_ID = IIf(IsDBNull(dr(CommonConstant.FIELD_ID)), Nothing, dr(CommonConstant.FIELD_ID))
        m_Name = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.NAME)), Nothing, dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.NAME))
        m_TopLogo = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.TOP_LOGO)), Nothing, dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.TOP_LOGO))
        m_CenterLogo = IIf(IsDBNull(dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.CENTER_LOGO)), Nothing, dr(CommonConstant.FIELD_INVOICE_LIST_ISSUE.CENTER_LOGO))

    End Sub

#End Region
#Region "Public Properties"

    Public Property ID() As Object
        Get
            Return m_ID
        End Get
        Set(ByVal Value As Object)
            m_ID = Value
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

    Public Property TopLogo() As Byte()
        Get
            Return m_TopLogo
        End Get
        Set(ByVal Value As Byte())
            m_TopLogo = Value
        End Set
    End Property

    Public Property CenterLogo() As Byte()
        Get
            Return m_CenterLogo
        End Get
        Set(ByVal Value As Byte())
            m_CenterLogo = Value
        End Set
    End Property


#End Region

End Class ' End Class InvoiceListIssueEntity
