' Holds one off-balance type record as four fields exposed through read/write properties. The
' fields are filled by a positional constructor or copied from a DataRow or DataRowView using the
' FIELD_ column names from Global.Constants. Database nulls become Nothing, and the properties
' store and return values without checks.
Imports Microsoft.VisualBasic

Public Class OffBalanceItemTypeEntity
#Region " Field Name Constants"
    ' ========================================================================
    '    Field Name Constants
    ' ========================================================================
    Public Const FIELD_ID As String = Global.Constants.FIELD_OFFBALANCETYPE_ID ' object
    Public Const FIELD_NAME As String = Global.Constants.FIELD_OFFBALANCETYPE_Name ' string
    Public Const FIELD_NOTE As String = Global.Constants.FIELD_OFFBALANCETYPE_Note ' string
    Public Const FIELD_ACCOUNTID As String = Global.Constants.FIELD_OFFBALANCETYPE_AccountID ' string

#End Region

    Private m_ID As Object
    Private m_Name As String
    Private m_Note As String
    Private m_AccountID As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _note As String, ByVal _accountID As String)
        m_ID = _ID
        m_Name = _name
        m_Note = _note
        m_AccountID = _accountID
    End Sub

    ''' <summary>
    ''' Each IIf evaluates both branches, so every column is read twice, and a missing column
    ''' throws. The ID keeps the column's boxed value because m_ID is Object, while the text columns
    ''' are converted to String.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        m_ID = IIf(IsDBNull(dr(FIELD_ID)), Nothing, dr(FIELD_ID))
        m_Name = IIf(IsDBNull(dr(FIELD_NAME)), Nothing, dr(FIELD_NAME))
        m_Note = IIf(IsDBNull(dr(FIELD_NOTE)), Nothing, dr(FIELD_NOTE))
        m_AccountID = IIf(IsDBNull(dr(FIELD_ACCOUNTID)), Nothing, dr(FIELD_ACCOUNTID))
    End Sub

    ''' <summary>
    ''' Reads through the view, so the values come from the row version the view presents. Keep this
    ''' mapping identical to the DataRow constructor.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        m_ID = IIf(IsDBNull(dr(FIELD_ID)), Nothing, dr(FIELD_ID))
        m_Name = IIf(IsDBNull(dr(FIELD_NAME)), Nothing, dr(FIELD_NAME))
        m_Note = IIf(IsDBNull(dr(FIELD_NOTE)), Nothing, dr(FIELD_NOTE))
        m_AccountID = IIf(IsDBNull(dr(FIELD_ACCOUNTID)), Nothing, dr(FIELD_ACCOUNTID))
    End Sub

    ''' <summary>
    ''' Typed as Object, so equality checks on ID depend on the boxed type from the data source. A
    ''' null key is stored as Nothing.
    ''' </summary>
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

    Public Property Note() As String
        Get
            Return m_Note
        End Get
        Set(ByVal Value As String)
            m_Note = Value
        End Set
    End Property

    Public Property AccountID() As String
        Get
            Return m_AccountID
        End Get
        Set(ByVal Value As String)
            m_AccountID = Value
        End Set
    End Property

End Class
