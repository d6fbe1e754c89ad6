''' <summary>
''' Holds one import record as plain fields behind read-write properties, with no validation or
''' logic of its own. Instances come from four constructors: the parameterless one stamps the four
''' date fields with today's date, and the long one copies caller values one to one. The DataRow and
''' DataRowView constructors read the same set of columns, named by constants on Util.Libs, and turn
''' each DBNull into Nothing. Several identifier and rate fields are typed Object, so they keep
''' whatever boxed value the source supplies, while the string, date and integer fields go through
''' Visual Basic's implicit conversion on assignment.
''' </summary>
Public Class ImportEntity

#Region "Class data: Import "

    ''' <summary>
    ''' Now.Date drops the time part, so all four dates hold today's midnight. Every other field
    ''' keeps its default: Nothing for strings and Object fields, 0 for DueDate. Two dates are set
    ''' through their fields and two through their properties, which has the same effect because the
    ''' setters only store the value.
    ''' </summary>
    Sub New()
        m_UpdateTime = Now.Date
        m_InvoiceDate = Now.Date
        ' The Me. qualifier is required because a bare Date at the start of a statement is read as
        ' the type keyword, not as the bracketed property.
        Me.Date = Now.Date
        Me.Date2 = Now.Date
    End Sub
    ''' <summary>
    ''' Copies each argument straight into its property with no checks, and Object arguments are
    ''' kept exactly as passed. TaxableExRate has no parameter here, so it stays Nothing unless set
    ''' afterwards. Many adjacent parameters share the String type, so passing two of them in the
    ''' wrong order still compiles.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _importTypeID As Object, ByVal _sign As String, ByVal _sign2 As String, ByVal _number As String, ByVal _number2 As String, ByVal _date As DateTime, ByVal _date2 As DateTime, ByVal _currencyID As String, ByVal _exRate As Object, ByVal _objectID As String, ByVal _objectName As String, ByVal _objectAddress As String, ByVal _objectTaxCode As String, ByVal _deliverer As String, ByVal _declareItemID As Object, ByVal _useCaseID As Object, ByVal _seriNumber As String, ByVal _invoiceNumber As String, ByVal _invoiceDate As DateTime, ByVal _dueDate As Integer, ByVal _contractID As String, ByVal _description As String, ByVal _doccument As String, ByVal _updateTime As DateTime, ByVal _userID As String, ByVal _status As Object, ByVal _rootID As String)
        ID = _ID
        ImportTypeID = _importTypeID
        Sign = _sign
        Sign2 = _sign2
        Number = _number
        Number2 = _number2
        Me.Date = _date
        Date2 = _date2
        CurrencyID = _currencyID
        ExRate = _exRate
        ObjectID = _objectID
        ObjectName = _objectName
        ObjectAddress = _objectAddress
        ObjectTaxCode = _objectTaxCode
        Deliverer = _deliverer
        DeclareItemID = _declareItemID
        UseCaseID = _useCaseID
        SeriNumber = _seriNumber
        InvoiceNumber = _invoiceNumber
        InvoiceDate = _invoiceDate
        DueDate = _dueDate
        ContractID = _contractID
        Description = _description
        Doccument = _doccument
        UpdateTime = _updateTime
        UserID = _userID
        Status = _status
        RootID = _rootID
    End Sub

    ''' <summary>
    ''' Each line reads one column by the name held in a Util.Libs constant, and a column missing
    ''' from the row's table raises an error. The source query must therefore return every listed
    ''' column, TaxableExRate included. IIf evaluates both branches, so each cell is read twice, and
    ''' the Object result is converted implicitly to the property's type.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ID = IIf(IsDBNull(dr(Util.Libs.CH0_ID)), Nothing, dr(Util.Libs.CH0_ID))
        ImportTypeID = IIf(IsDBNull(dr(Util.Libs.CH0_ImportTypeID)), Nothing, dr(Util.Libs.CH0_ImportTypeID))
        Sign = IIf(IsDBNull(dr(Util.Libs.CH0_Sign)), Nothing, dr(Util.Libs.CH0_Sign))
        Sign2 = IIf(IsDBNull(dr(Util.Libs.CH0_Sign2)), Nothing, dr(Util.Libs.CH0_Sign2))
        Number = IIf(IsDBNull(dr(Util.Libs.CH0_Number)), Nothing, dr(Util.Libs.CH0_Number))
        Number2 = IIf(IsDBNull(dr(Util.Libs.CH0_Number2)), Nothing, dr(Util.Libs.CH0_Number2))
        ' A null date becomes Nothing, which converts to Date's default of midnight on 1 January
        ' of year 1, not to today as in the parameterless constructor.
        Me.Date = IIf(IsDBNull(dr(Util.Libs.CH0_Date)), Nothing, dr(Util.Libs.CH0_Date))
        Date2 = IIf(IsDBNull(dr(Util.Libs.CH0_Date2)), Nothing, dr(Util.Libs.CH0_Date2))
        CurrencyID = IIf(IsDBNull(dr(Util.Libs.CH0_CurrencyID)), Nothing, dr(Util.Libs.CH0_CurrencyID))
        ' ExRate and TaxableExRate are Object, so the cell's boxed value is kept untouched; a
        ' Decimal cell stays a Decimal, and Nothing stands for a database null.
        ExRate = IIf(IsDBNull(dr(Util.Libs.CH0_ExRate)), Nothing, dr(Util.Libs.CH0_ExRate))
        TaxableExRate = IIf(IsDBNull(dr(Util.Libs.CH0_TaxableExRate)), Nothing, dr(Util.Libs.CH0_TaxableExRate))
        ObjectID = IIf(IsDBNull(dr(Util.Libs.CH0_ObjectID)), Nothing, dr(Util.Libs.CH0_ObjectID))
        ObjectName = IIf(IsDBNull(dr(Util.Libs.CH0_ObjectName)), Nothing, dr(Util.Libs.CH0_ObjectName))
        ObjectAddress = IIf(IsDBNull(dr(Util.Libs.CH0_ObjectAddress)), Nothing, dr(Util.Libs.CH0_ObjectAddress))
        ObjectTaxCode = IIf(IsDBNull(dr(Util.Libs.CH0_ObjectTaxCode)), Nothing, dr(Util.Libs.CH0_ObjectTaxCode))
        Deliverer = IIf(IsDBNull(dr(Util.Libs.CH0_Deliverer)), Nothing, dr(Util.Libs.CH0_Deliverer))
        DeclareItemID = IIf(IsDBNull(dr(Util.Libs.CH0_DeclareItemID)), Nothing, dr(Util.Libs.CH0_DeclareItemID))
        UseCaseID = IIf(IsDBNull(dr(Util.Libs.CH0_UseCaseID)), Nothing, dr(Util.Libs.CH0_UseCaseID))
        SeriNumber = IIf(IsDBNull(dr(Util.Libs.CH0_SeriNumber)), Nothing, dr(Util.Libs.CH0_SeriNumber))
        InvoiceNumber = IIf(IsDBNull(dr(Util.Libs.CH0_InvoiceNumber)), Nothing, dr(Util.Libs.CH0_InvoiceNumber))
        InvoiceDate = IIf(IsDBNull(dr(Util.Libs.CH0_InvoiceDate)), Nothing, dr(Util.Libs.CH0_InvoiceDate))
        ' DueDate is an Integer, so a null cell becomes 0. A fractional numeric cell is rounded by
        ' the implicit conversion, which rounds halves to even: 2.5 gives 2 and 3.5 gives 4.
        DueDate = IIf(IsDBNull(dr(Util.Libs.CH0_DueDate)), Nothing, dr(Util.Libs.CH0_DueDate))
        ContractID = IIf(IsDBNull(dr(Util.Libs.CH0_ContractID)), Nothing, dr(Util.Libs.CH0_ContractID))
        Description = IIf(IsDBNull(dr(Util.Libs.CH0_Description)), Nothing, dr(Util.Libs.CH0_Description))
        Doccument = IIf(IsDBNull(dr(Util.Libs.CH0_Doccument)), Nothing, dr(Util.Libs.CH0_Doccument))
        ' Like the other date fields, a null UpdateTime lands on the year-1 default rather than on
        ' the current time.
        UpdateTime = IIf(IsDBNull(dr(Util.Libs.CH0_UpdateTime)), Nothing, dr(Util.Libs.CH0_UpdateTime))
        UserID = IIf(IsDBNull(dr(Util.Libs.CH0_UserID)), Nothing, dr(Util.Libs.CH0_UserID))
        Status = IIf(IsDBNull(dr(Util.Libs.CH0_Status)), Nothing, dr(Util.Libs.CH0_Status))
        RootID = IIf(IsDBNull(dr(Util.Libs.CH0_RootID)), Nothing, dr(Util.Libs.CH0_RootID))
    End Sub

    ''' <summary>
    ''' Uses the same column mapping as the DataRow overload, but reads through the view. The values
    ''' taken are therefore those of the row version the view exposes, such as a proposed value
    ''' during an edit.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        ID = IIf(IsDBNull(dr(Util.Libs.CH0_ID)), Nothing, dr(Util.Libs.CH0_ID))
        ImportTypeID = IIf(IsDBNull(dr(Util.Libs.CH0_ImportTypeID)), Nothing, dr(Util.Libs.CH0_ImportTypeID))
        Sign = IIf(IsDBNull(dr(Util.Libs.CH0_Sign)), Nothing, dr(Util.Libs.CH0_Sign))
        Sign2 = IIf(IsDBNull(dr(Util.Libs.CH0_Sign2)), Nothing, dr(Util.Libs.CH0_Sign2))
        Number = IIf(IsDBNull(dr(Util.Libs.CH0_Number)), Nothing, dr(Util.Libs.CH0_Number))
        Number2 = IIf(IsDBNull(dr(Util.Libs.CH0_Number2)), Nothing, dr(Util.Libs.CH0_Number2))
        Me.Date = IIf(IsDBNull(dr(Util.Libs.CH0_Date)), Nothing, dr(Util.Libs.CH0_Date))
        Date2 = IIf(IsDBNull(dr(Util.Libs.CH0_Date2)), Nothing, dr(Util.Libs.CH0_Date2))
        CurrencyID = IIf(IsDBNull(dr(Util.Libs.CH0_CurrencyID)), Nothing, dr(Util.Libs.CH0_CurrencyID))
        ExRate = IIf(IsDBNull(dr(Util.Libs.CH0_ExRate)), Nothing, dr(Util.Libs.CH0_ExRate))
        TaxableExRate = IIf(IsDBNull(dr(Util.Libs.CH0_TaxableExRate)), Nothing, dr(Util.Libs.CH0_TaxableExRate))
        ObjectID = IIf(IsDBNull(dr(Util.Libs.CH0_ObjectID)), Nothing, dr(Util.Libs.CH0_ObjectID))
        ObjectName = IIf(IsDBNull(dr(Util.Libs.CH0_ObjectName)), Nothing, dr(Util.Libs.CH0_ObjectName))
        ObjectAddress = IIf(IsDBNull(dr(Util.Libs.CH0_ObjectAddress)), Nothing, dr(Util.Libs.CH0_ObjectAddress))
        ObjectTaxCode = IIf(IsDBNull(dr(Util.Libs.CH0_ObjectTaxCode)), Nothing, dr(Util.Libs.CH0_ObjectTaxCode))
        Deliverer = IIf(IsDBNull(dr(Util.Libs.CH0_Deliverer)), Nothing, dr(Util.Libs.CH0_Deliverer))
        DeclareItemID = IIf(IsDBNull(dr(Util.Libs.CH0_DeclareItemID)), Nothing, dr(Util.Libs.CH0_DeclareItemID))
        UseCaseID = IIf(IsDBNull(dr(Util.Libs.CH0_UseCaseID)), Nothing, dr(Util.Libs.CH0_UseCaseID))
        SeriNumber = IIf(IsDBNull(dr(Util.Libs.CH0_SeriNumber)), Nothing, dr(Util.Libs.CH0_SeriNumber))
        InvoiceNumber = IIf(IsDBNull(dr(Util.Libs.CH0_InvoiceNumber)), Nothing, dr(Util.Libs.CH0_InvoiceNumber))
        InvoiceDate = IIf(IsDBNull(dr(Util.Libs.CH0_InvoiceDate)), Nothing, dr(Util.Libs.CH0_InvoiceDate))
        DueDate = IIf(IsDBNull(dr(Util.Libs.CH0_DueDate)), Nothing, dr(Util.Libs.CH0_DueDate))
        ContractID = IIf(IsDBNull(dr(Util.Libs.CH0_ContractID)), Nothing, dr(Util.Libs.CH0_ContractID))
        Description = IIf(IsDBNull(dr(Util.Libs.CH0_Description)), Nothing, dr(Util.Libs.CH0_Description))
        Doccument = IIf(IsDBNull(dr(Util.Libs.CH0_Doccument)), Nothing, dr(Util.Libs.CH0_Doccument))
        UpdateTime = IIf(IsDBNull(dr(Util.Libs.CH0_UpdateTime)), Nothing, dr(Util.Libs.CH0_UpdateTime))
        UserID = IIf(IsDBNull(dr(Util.Libs.CH0_UserID)), Nothing, dr(Util.Libs.CH0_UserID))
        Status = IIf(IsDBNull(dr(Util.Libs.CH0_Status)), Nothing, dr(Util.Libs.CH0_Status))
        RootID = IIf(IsDBNull(dr(Util.Libs.CH0_RootID)), Nothing, dr(Util.Libs.CH0_RootID))
    End Sub
#Region "Properties"
    ''' <summary>
    ''' Backs ID. Every property in this region is a plain get and set over its own field, so
    ''' assigning one has no side effects and performs no validation.
    ''' </summary>
    Dim m_ID As String
    Public Property ID() As String
        Get
            Return m_ID
        End Get
        Set(ByVal Value As String)
            m_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Object-typed, so it holds whatever the source supplied or Nothing; callers must cast it
    ''' before comparing or computing with it.
    ''' </summary>
    Dim m_ImportTypeID As Object
    Public Property ImportTypeID() As Object
        Get
            Return m_ImportTypeID
        End Get
        Set(ByVal Value As Object)
            m_ImportTypeID = Value
        End Set
    End Property
    Dim m_Sign As String
    Public Property Sign() As String
        Get
            Return m_Sign
        End Get
        Set(ByVal Value As String)
            m_Sign = Value
        End Set
    End Property
    Dim m_Sign2 As String
    Public Property Sign2() As String
        Get
            Return m_Sign2
        End Get
        Set(ByVal Value As String)
            m_Sign2 = Value
        End Set
    End Property
    Dim m_Number As String
    Public Property Number() As String
        Get
            Return m_Number
        End Get
        Set(ByVal Value As String)
            m_Number = Value
        End Set
    End Property
    Dim m_Number2 As String
    Public Property Number2() As String
        Get
            Return m_Number2
        End Get
        Set(ByVal Value As String)
            m_Number2 = Value
        End Set
    End Property
    ''' <summary>
    ''' Date is a value type, so this field is never Nothing. A null cell read by a row constructor
    ''' reads back as the year-1 default.
    ''' </summary>
    Dim m_Date As Date
    Public Property [Date]() As Date
        Get
            Return m_Date
        End Get
        Set(ByVal Value As Date)
            m_Date = Value
        End Set
    End Property
    ''' <summary>
    ''' Same value-type behaviour as m_Date; the parameterless constructor sets both to today.
    ''' </summary>
    Dim m_Date2 As Date
    Public Property Date2() As Date
        Get
            Return m_Date2
        End Get
        Set(ByVal Value As Date)
            m_Date2 = Value
        End Set
    End Property
    Dim m_CurrencyID As String
    Public Property CurrencyID() As String
        Get
            Return m_CurrencyID
        End Get
        Set(ByVal Value As String)
            m_CurrencyID = Value
        End Set
    End Property
    ''' <summary>
    ''' Kept as Object rather than a numeric type, so assignment does no conversion or rounding, and
    ''' a missing rate stays Nothing instead of 0.
    ''' </summary>
    Dim m_ExRate As Object
    Public Property ExRate() As Object
        Get
            Return m_ExRate
        End Get
        Set(ByVal Value As Object)
            m_ExRate = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled only by the two row constructors; the long constructor leaves it Nothing.
    ''' </summary>
    Dim m_TaxableExRate As Object
    Public Property TaxableExRate() As Object
        Get
            Return m_TaxableExRate
        End Get
        Set(ByVal Value As Object)
            m_TaxableExRate = Value
        End Set
    End Property
    Dim m_ObjectID As String
    Public Property ObjectID() As String
        Get
            Return m_ObjectID
        End Get
        Set(ByVal Value As String)
            m_ObjectID = Value
        End Set
    End Property
    Dim m_ObjectName As String
    Public Property ObjectName() As String
        Get
            Return m_ObjectName
        End Get
        Set(ByVal Value As String)
            m_ObjectName = Value
        End Set
    End Property
    Dim m_ObjectAddress As String
    Public Property ObjectAddress() As String
        Get
            Return m_ObjectAddress
        End Get
        Set(ByVal Value As String)
            m_ObjectAddress = Value
        End Set
    End Property
    Dim m_ObjectTaxCode As String
    Public Property ObjectTaxCode() As String
        Get
            Return m_ObjectTaxCode
        End Get
        Set(ByVal Value As String)
            m_ObjectTaxCode = Value
        End Set
    End Property
    Dim m_Deliverer As String
    Public Property Deliverer() As String
        Get
            Return m_Deliverer
        End Get
        Set(ByVal Value As String)
            m_Deliverer = Value
        End Set
    End Property
    ''' <summary>
    ''' Object-typed like the other IDs here, so a null cell stays Nothing and any numeric cell
    ''' keeps its original boxed type.
    ''' </summary>
    Dim m_DeclareItemID As Object
    Public Property DeclareItemID() As Object
        Get
            Return m_DeclareItemID
        End Get
        Set(ByVal Value As Object)
            m_DeclareItemID = Value
        End Set
    End Property
    ''' <summary>
    ''' Same Object handling as m_DeclareItemID; no conversion happens on assignment.
    ''' </summary>
    Dim m_UseCaseID As Object
    Public Property UseCaseID() As Object
        Get
            Return m_UseCaseID
        End Get
        Set(ByVal Value As Object)
            m_UseCaseID = Value
        End Set
    End Property
    Dim m_SeriNumber As String
    Public Property SeriNumber() As String
        Get
            Return m_SeriNumber
        End Get
        Set(ByVal Value As String)
            m_SeriNumber = Value
        End Set
    End Property
    Dim m_InvoiceNumber As String
    Public Property InvoiceNumber() As String
        Get
            Return m_InvoiceNumber
        End Get
        Set(ByVal Value As String)
            m_InvoiceNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' Value type: the parameterless constructor sets it to today, while a null cell read by a row
    ''' constructor sets the year-1 default.
    ''' </summary>
    Dim m_InvoiceDate As Date
    Public Property InvoiceDate() As Date
        Get
            Return m_InvoiceDate
        End Get
        Set(ByVal Value As Date)
            m_InvoiceDate = Value
        End Set
    End Property
    ''' <summary>
    ''' Integer, so a stored 0 cannot be told apart from a null source cell once loaded.
    ''' </summary>
    Dim m_DueDate As Integer
    Public Property DueDate() As Integer
        Get
            Return m_DueDate
        End Get
        Set(ByVal Value As Integer)
            m_DueDate = Value
        End Set
    End Property
    Dim m_ContractID As String
    Public Property ContractID() As String
        Get
            Return m_ContractID
        End Get
        Set(ByVal Value As String)
            m_ContractID = Value
        End Set
    End Property
    Dim m_Description As String
    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property
    Dim m_Doccument As String
    Public Property Doccument() As String
        Get
            Return m_Doccument
        End Get
        Set(ByVal Value As String)
            m_Doccument = Value
        End Set
    End Property
    ''' <summary>
    ''' Same date behaviour as m_InvoiceDate: today from the parameterless constructor, the year-1
    ''' default from a null cell.
    ''' </summary>
    Dim m_UpdateTime As Date
    Public Property UpdateTime() As Date
        Get
            Return m_UpdateTime
        End Get
        Set(ByVal Value As Date)
            m_UpdateTime = Value
        End Set
    End Property
    Dim m_UserID As String
    Public Property UserID() As String
        Get
            Return m_UserID
        End Get
        Set(ByVal Value As String)
            m_UserID = Value
        End Set
    End Property
    ''' <summary>
    ''' Object-typed, so whatever boxed value the row held is kept as is, and comparisons must
    ''' account for its runtime type.
    ''' </summary>
    Dim m_Status As Object
    Public Property Status() As Object
        Get
            Return m_Status
        End Get
        Set(ByVal Value As Object)
            m_Status = Value
        End Set
    End Property
    ''' <summary>
    ''' A null cell gives Nothing here, the same as for the other string fields.
    ''' </summary>
    Dim m_RootID As String
    Public Property RootID() As String
        Get
            Return m_RootID
        End Get
        Set(ByVal Value As String)
            m_RootID = Value
        End Set
    End Property
#End Region
#End Region

End Class
