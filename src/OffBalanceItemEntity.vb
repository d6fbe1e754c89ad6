' Holds one off-balance item record in memory as twenty private fields, each exposed through a
' read/write property. Values come in through the positional constructor or are copied from a
' DataRow or DataRowView. When copying, the FIELD_ constants name the columns to read, and a
' database null becomes Nothing in the matching field. The properties only store and return what
' they are given. No validation happens here, and no change is written back to the row the object
' was built from.
Imports Microsoft.VisualBasic

Public Class OffBalanceItemEntity
#Region " Field Name Constants"
    ' ========================================================================
    '    Field Name Constants
    ' ========================================================================
    Public Const FIELD_ID As String = Global.Constants.FIELD_OFFBALANCEITEM_ID ' string
    ''' <summary>
    ''' Each constant takes its value from Global.Constants, so the column names used by the DataRow
    ''' and DataRowView constructors are defined there. A Const can only be initialized from another
    ''' constant, so those members must be constants as well. The trailing remarks record the
    ''' expected column type.
    ''' </summary>
    Public Const FIELD_OFFBALANCETYPEID As String = Global.Constants.FIELD_OFFBALANCEITEM_OffBalanceTypeID ' object
    Public Const FIELD_SIGN As String = Global.Constants.FIELD_OFFBALANCEITEM_Sign ' string
    Public Const FIELD_NUMBER As String = Global.Constants.FIELD_OFFBALANCEITEM_Number ' string
    Public Const FIELD_DATE As String = Global.Constants.FIELD_OFFBALANCEITEM_Date ' datetime
    Public Const FIELD_DATE2 As String = Global.Constants.FIELD_OFFBALANCEITEM_Date2 ' datetime
    Public Const FIELD_CURRENCYID As String = Global.Constants.FIELD_OFFBALANCEITEM_CurrencyID ' string
    Public Const FIELD_EXCHANGERATE As String = Global.Constants.FIELD_OFFBALANCEITEM_ExRate ' object
    Public Const FIELD_OBJECTID As String = Global.Constants.FIELD_OFFBALANCEITEM_ObjectID ' string
    Public Const FIELD_OBJECTNAME As String = Global.Constants.FIELD_OFFBALANCEITEM_ObjectName ' string
    Public Const FIELD_OBJECTADDRESS As String = Global.Constants.FIELD_OFFBALANCEITEM_ObjectAddress ' string
    Public Const FIELD_OBJECTTAXCODE As String = Global.Constants.FIELD_OFFBALANCEITEM_ObjectTaxCode ' string
    Public Const FIELD_REPRESENTATIVE As String = Global.Constants.FIELD_OFFBALANCEITEM_Representative ' string
    Public Const FIELD_DESCRIPTION As String = Global.Constants.FIELD_OFFBALANCEITEM_Description ' string
    Public Const FIELD_DOCUMMENT As String = Global.Constants.FIELD_OFFBALANCEITEM_Doccument ' string
    Public Const FIELD_IMPORTCONSIGMENTID As String = Global.Constants.FIELD_OFFBALANCEITEM_ImportConsignmentID ' string
    Public Const FIELD_UPDATETIME As String = Global.Constants.FIELD_OFFBALANCEITEM_UpdateTime ' datetime
    Public Const FIELD_USERID As String = Global.Constants.FIELD_OFFBALANCEITEM_UserID ' string
    Public Const FIELD_STATUS As String = Global.Constants.FIELD_OFFBALANCEITEM_Status ' object
    Public Const FIELD_ROOTID As String = Global.Constants.FIELD_OFFBALANCEITEM_RootID ' string

#End Region

    ''' <summary>
    ''' Backing fields for the properties below. The three Object-typed fields (type ID, exchange
    ''' rate, status) keep whatever boxed value the column supplied, so their runtime type depends
    ''' on the data source.
    ''' </summary>
    Private m_ID As String
    Private m_OffBalanceTypeID As Object
    Private m_Sign As String
    Private m_Number As String
    ''' <summary>
    ''' DateTime is a value type, so these date fields can never hold Nothing. An unset or null date
    ''' shows up as the default value, DateTime.MinValue.
    ''' </summary>
    Private m_Date As DateTime
    Private m_Date2 As DateTime
    Private m_CurrencyID As String
    Private m_ExRate As Object
    Private m_ObjectID As String
    Private m_ObjectName As String
    Private m_ObjectAddress As String
    Private m_ObjectTaxCode As String
    Private m_Representative As String
    Private m_Description As String
    Private m_Doccument As String
    Private m_ImportConsignmentID As String
    Private m_UpdateTime As DateTime
    Private m_UserID As String
    Private m_Status As Object
    Private m_RootID As String

    ''' <summary>
    ''' Leaves every field at its default: the String and Object fields are Nothing and the three
    ''' DateTime fields are DateTime.MinValue. Callers then fill the object through the properties.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies each argument into its field without any checks, in the order the fields are
    ''' declared. Passing Nothing for a DateTime parameter stores DateTime.MinValue.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _offBalanceTypeID As Object, ByVal _sign As String, ByVal _number As String, ByVal _date As DateTime, ByVal _date2 As DateTime, ByVal _currencyID As String, ByVal _exRate As Object, ByVal _objectID As String, ByVal _objectName As String, ByVal _objectAddress As String, ByVal _objectTaxCode As String, ByVal _representative As String, ByVal _description As String, ByVal _doccument As String, ByVal _importConsignmentID As String, ByVal _updateTime As DateTime, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String)
        m_ID = _ID
        m_OffBalanceTypeID = _offBalanceTypeID
        m_Sign = _sign
        m_Number = _number
        m_Date = _date
        m_Date2 = _date2
        m_CurrencyID = _currencyID
        m_ExRate = _exRate
        m_ObjectID = _objectID
        m_ObjectName = _objectName
        m_ObjectAddress = _objectAddress
        m_ObjectTaxCode = _objectTaxCode
        m_Representative = _representative
        m_Description = _description
        m_Doccument = _doccument
        m_ImportConsignmentID = _importConsignmentID
        m_UpdateTime = _updateTime
        m_UserID = _userID
        m_Status = _status
        m_RootID = _rootID
    End Sub

    ''' <summary>
    ''' Reads every column by its FIELD_ name. IIf is an ordinary function, so both branches are
    ''' evaluated and each column is read twice. A missing column name throws from the indexer
    ''' instead of being treated as null. IIf returns Object, so each assignment relies on implicit
    ''' late-bound conversion to the field's type, which requires Option Strict Off.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' A non-string column value, such as an integer key, is converted to its string form here.
        ' A DBNull becomes Nothing.
        m_ID = IIf(IsDBNull(dr(FIELD_ID)), Nothing, dr(FIELD_ID))
        ' An Object-typed target takes the value unconverted, so a null column leaves Nothing
        ' rather than DBNull.Value in the field.
        m_OffBalanceTypeID = IIf(IsDBNull(dr(FIELD_OFFBALANCETYPEID)), Nothing, dr(FIELD_OFFBALANCETYPEID))
        m_Sign = IIf(IsDBNull(dr(FIELD_SIGN)), Nothing, dr(FIELD_SIGN))
        m_Number = IIf(IsDBNull(dr(FIELD_NUMBER)), Nothing, dr(FIELD_NUMBER))
        ' For a DBNull date, IIf yields Nothing, which converts to DateTime.MinValue. A non-null
        ' value that cannot be converted to a date throws on this line. For example, a null date
        ' column leaves Date at DateTime.MinValue, so a caller cannot tell it apart from a stored
        ' MinValue.
        m_Date = IIf(IsDBNull(dr(FIELD_DATE)), Nothing, dr(FIELD_DATE))
        m_Date2 = IIf(IsDBNull(dr(FIELD_DATE2)), Nothing, dr(FIELD_DATE2))
        m_CurrencyID = IIf(IsDBNull(dr(FIELD_CURRENCYID)), Nothing, dr(FIELD_CURRENCYID))
        ' The exchange rate keeps the column's own numeric type, boxed, so convert it explicitly
        ' before doing arithmetic with it.
        m_ExRate = IIf(IsDBNull(dr(FIELD_EXCHANGERATE)), Nothing, dr(FIELD_EXCHANGERATE))
        m_ObjectID = IIf(IsDBNull(dr(FIELD_OBJECTID)), Nothing, dr(FIELD_OBJECTID))
        m_ObjectName = IIf(IsDBNull(dr(FIELD_OBJECTNAME)), Nothing, dr(FIELD_OBJECTNAME))
        m_ObjectAddress = IIf(IsDBNull(dr(FIELD_OBJECTADDRESS)), Nothing, dr(FIELD_OBJECTADDRESS))
        m_ObjectTaxCode = IIf(IsDBNull(dr(FIELD_OBJECTTAXCODE)), Nothing, dr(FIELD_OBJECTTAXCODE))
        m_Representative = IIf(IsDBNull(dr(FIELD_REPRESENTATIVE)), Nothing, dr(FIELD_REPRESENTATIVE))
        m_Description = IIf(IsDBNull(dr(FIELD_DESCRIPTION)), Nothing, dr(FIELD_DESCRIPTION))
        m_Doccument = IIf(IsDBNull(dr(FIELD_DOCUMMENT)), Nothing, dr(FIELD_DOCUMMENT))
        m_ImportConsignmentID = IIf(IsDBNull(dr(FIELD_IMPORTCONSIGMENTID)), Nothing, dr(FIELD_IMPORTCONSIGMENTID))
        ' A null update time also ends up as DateTime.MinValue, by the same conversion as the
        ' other dates.
        m_UpdateTime = IIf(IsDBNull(dr(FIELD_UPDATETIME)), Nothing, dr(FIELD_UPDATETIME))
        m_UserID = IIf(IsDBNull(dr(FIELD_USERID)), Nothing, dr(FIELD_USERID))
        m_Status = IIf(IsDBNull(dr(FIELD_STATUS)), Nothing, dr(FIELD_STATUS))
        m_RootID = IIf(IsDBNull(dr(FIELD_ROOTID)), Nothing, dr(FIELD_ROOTID))
    End Sub

    ''' <summary>
    ''' Same mapping as the DataRow constructor, but values are read through the view. What gets
    ''' copied is the row version the view presents, for instance a proposed value during an edit.
    ''' Keep this constructor and the DataRow one in step when a column is added.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        m_ID = IIf(IsDBNull(dr(FIELD_ID)), Nothing, dr(FIELD_ID))
        m_OffBalanceTypeID = IIf(IsDBNull(dr(FIELD_OFFBALANCETYPEID)), Nothing, dr(FIELD_OFFBALANCETYPEID))
        m_Sign = IIf(IsDBNull(dr(FIELD_SIGN)), Nothing, dr(FIELD_SIGN))
        m_Number = IIf(IsDBNull(dr(FIELD_NUMBER)), Nothing, dr(FIELD_NUMBER))
        m_Date = IIf(IsDBNull(dr(FIELD_DATE)), Nothing, dr(FIELD_DATE))
        m_Date2 = IIf(IsDBNull(dr(FIELD_DATE2)), Nothing, dr(FIELD_DATE2))
        m_CurrencyID = IIf(IsDBNull(dr(FIELD_CURRENCYID)), Nothing, dr(FIELD_CURRENCYID))
        m_ExRate = IIf(IsDBNull(dr(FIELD_EXCHANGERATE)), Nothing, dr(FIELD_EXCHANGERATE))
        m_ObjectID = IIf(IsDBNull(dr(FIELD_OBJECTID)), Nothing, dr(FIELD_OBJECTID))
        m_ObjectName = IIf(IsDBNull(dr(FIELD_OBJECTNAME)), Nothing, dr(FIELD_OBJECTNAME))
        m_ObjectAddress = IIf(IsDBNull(dr(FIELD_OBJECTADDRESS)), Nothing, dr(FIELD_OBJECTADDRESS))
        m_ObjectTaxCode = IIf(IsDBNull(dr(FIELD_OBJECTTAXCODE)), Nothing, dr(FIELD_OBJECTTAXCODE))
        m_Representative = IIf(IsDBNull(dr(FIELD_REPRESENTATIVE)), Nothing, dr(FIELD_REPRESENTATIVE))
        m_Description = IIf(IsDBNull(dr(FIELD_DESCRIPTION)), Nothing, dr(FIELD_DESCRIPTION))
        m_Doccument = IIf(IsDBNull(dr(FIELD_DOCUMMENT)), Nothing, dr(FIELD_DOCUMMENT))
        m_ImportConsignmentID = IIf(IsDBNull(dr(FIELD_IMPORTCONSIGMENTID)), Nothing, dr(FIELD_IMPORTCONSIGMENTID))
        m_UpdateTime = IIf(IsDBNull(dr(FIELD_UPDATETIME)), Nothing, dr(FIELD_UPDATETIME))
        m_UserID = IIf(IsDBNull(dr(FIELD_USERID)), Nothing, dr(FIELD_USERID))
        m_Status = IIf(IsDBNull(dr(FIELD_STATUS)), Nothing, dr(FIELD_STATUS))
        m_RootID = IIf(IsDBNull(dr(FIELD_ROOTID)), Nothing, dr(FIELD_ROOTID))
    End Sub

    ''' <summary>
    ''' Every property below is a plain pass-through to its backing field, with no validation,
    ''' trimming or change notification. Assigning a property leaves any DataRow the object was
    ''' built from unchanged.
    ''' </summary>
    Public Property ID() As String
        Get
            Return m_ID
        End Get
        Set(ByVal Value As String)
            m_ID = Value
        End Set
    End Property

    Public Property OffBalanceTypeID() As Object
        Get
            Return m_OffBalanceTypeID
        End Get
        Set(ByVal Value As Object)
            m_OffBalanceTypeID = Value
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

    Public Property Number() As String
        Get
            Return m_Number
        End Get
        Set(ByVal Value As String)
            m_Number = Value
        End Set
    End Property

    ''' <summary>
    ''' The brackets are needed because Date is a Visual Basic keyword. Callers can still write
    ''' item.Date without them.
    ''' </summary>
    Public Property [Date]() As DateTime
        Get
            Return m_Date
        End Get
        Set(ByVal Value As DateTime)
            m_Date = Value
        End Set
    End Property

    Public Property Date2() As DateTime
        Get
            Return m_Date2
        End Get
        Set(ByVal Value As DateTime)
            m_Date2 = Value
        End Set
    End Property

    Public Property CurrencyID() As String
        Get
            Return m_CurrencyID
        End Get
        Set(ByVal Value As String)
            m_CurrencyID = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Object, so it may hold Nothing or a boxed number of whatever type the source column
    ''' used.
    ''' </summary>
    Public Property ExRate() As Object
        Get
            Return m_ExRate
        End Get
        Set(ByVal Value As Object)
            m_ExRate = Value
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

    Public Property ObjectAddress() As String
        Get
            Return m_ObjectAddress
        End Get
        Set(ByVal Value As String)
            m_ObjectAddress = Value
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

    Public Property Representative() As String
        Get
            Return m_Representative
        End Get
        Set(ByVal Value As String)
            m_Representative = Value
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

    Public Property Doccument() As String
        Get
            Return m_Doccument
        End Get
        Set(ByVal Value As String)
            m_Doccument = Value
        End Set
    End Property

    Public Property ImportConsignmentID() As String
        Get
            Return m_ImportConsignmentID
        End Get
        Set(ByVal Value As String)
            m_ImportConsignmentID = Value
        End Set
    End Property

    ''' <summary>
    ''' When loaded from a row whose column was null, this holds DateTime.MinValue. Nothing in this
    ''' class sets it when other properties change.
    ''' </summary>
    Public Property UpdateTime() As DateTime
        Get
            Return m_UpdateTime
        End Get
        Set(ByVal Value As DateTime)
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
    ''' Returns Nothing, not DBNull.Value, when the loaded column was null, so tests for a missing
    ''' status should compare with Nothing.
    ''' </summary>
    Public Property Status() As Object
        Get
            Return m_Status
        End Get
        Set(ByVal Value As Object)
            m_Status = Value
        End Set
    End Property

    Public Property RootID() As String
        Get
            Return m_RootID
        End Get
        Set(ByVal Value As String)
            m_RootID = Value
        End Set
    End Property


End Class
