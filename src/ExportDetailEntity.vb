''' <summary>
''' Holds one detail line of an export document in memory: identifiers, product text, quantity and
''' price figures, five posting-account groups, and the user and time of the last change. An
''' instance is filled in one of three ways: argument by argument, from a DataRow, or from a
''' DataRowView. The two row-based constructors read the same columns in the same order and turn
''' database nulls into Nothing. After that, every property is a plain get/set over its backing
''' field, with no validation and no derived values. Adding or renaming a field therefore means
''' editing the positional constructor, both row constructors and the property region together.
''' </summary>
Public Class ExportDetailEntity

#Region "Constructor"
    ''' <summary>
    ''' Leaves the initial state to Reset, so whatever Reset assigns is the starting state. Any
    ''' field it does not assign keeps the .NET default: Nothing for the String and Object fields,
    ''' and Date.MinValue (01/01/0001 00:00:00) for the update time.
    ''' </summary>
    Public Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' Neither argument is stored, and every other field keeps its default. The only field set is
    ''' the update time, which takes Now.Date: today's date with the time cut to midnight. For
    ''' example, a call made at 15:42 records today at 00:00:00.
    ''' </summary>
    Public Sub New(ByVal _LanguageId As String, ByVal _UserId As Integer)
        m_updateTime = Now.Date
    End Sub

    ''' <summary>
    ''' Copies each argument into the field of the same name, with no conversion, trimming or null
    ''' check. The figure parameters are Object, so Nothing, DBNull.Value or a boxed number are all
    ''' stored exactly as passed. Arguments bind by position, and long runs of neighbouring
    ''' parameters share a type (the account strings, the amount objects). Swapping two of them
    ''' still compiles and silently puts values into the wrong fields, so calls are safer written
    ''' with named arguments.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _exportID As String, ByVal _storeID As String _
                   , ByVal _productID As String, ByVal _description As String, ByVal _alterProName As String, ByVal _note As String _
                   , ByVal _quantity As Object, ByVal _unitPrice As Object, ByVal _unitPrice2 As Object _
                   , ByVal _unitCostPrice As Object, ByVal _unitCostPrice2 As Object _
                   , ByVal _amount As Object, ByVal _amount2 As Object _
                   , ByVal _taxRate As Object, ByVal _taxAmount As Object, ByVal _taxAmount2 As Object _
                   , ByVal _costAmount As Object, ByVal _costAmount2 As Object _
                   , ByVal _receivableAccount As String, ByVal _receivableDetail1 As String, ByVal _receivableDetail2 As String _
                   , ByVal _saleAccount As String, ByVal _saleDetail1 As String, ByVal _saleDetail2 As String _
                   , ByVal _costAccount As String, ByVal _costDetail1 As String, ByVal _costDetail2 As String _
                   , ByVal _stockAccount As String, ByVal _stockDetail1 As String, ByVal _stockDetail2 As String _
                   , ByVal _taxAccount As String, ByVal _taxDetail1 As String, ByVal _taxDetail2 As String _
                   , ByVal _userID As String, ByVal _updateTime As Date)
        m_ID = _ID
        m_exportID = _exportID
        m_storeID = _storeID
        m_productID = _productID
        m_description = _description
        m_alterProName = _alterProName
        m_note = _note
        m_quantity = _quantity
        m_unitPrice = _unitPrice
        m_unitPrice2 = _unitPrice2
        m_unitCostPrice = _unitCostPrice
        m_unitCostPrice2 = _unitCostPrice2
        m_amount = _amount
        m_amount2 = _amount2
        m_taxRate = _taxRate
        m_taxAmount = _taxAmount
        m_taxAmount2 = _taxAmount2
        m_costAmount = _costAmount
        m_costAmount2 = _costAmount2
        m_receivableAccount = _receivableAccount
        m_receivableDetail1 = _receivableDetail1
        m_receivableDetail2 = _receivableDetail2
        m_saleAccount = _saleAccount
        m_saleDetail1 = _saleDetail1
        m_saleDetail2 = _saleDetail2
        m_costAccount = _costAccount
        m_costDetail1 = _costDetail1
        m_costDetail2 = _costDetail2
        m_stockAccount = _stockAccount
        m_stockDetail1 = _stockDetail1
        m_stockDetail2 = _stockDetail2
        m_taxAccount = _taxAccount
        m_taxDetail1 = _taxDetail1
        m_taxDetail2 = _taxDetail2
        m_userID = _userID
        ' The Date parameter cannot carry "no value"; a caller that passes Nothing here stores
        ' Date.MinValue.
        m_updateTime = _updateTime

    End Sub

    ' fetch row of DataSet to properties
    Public Sub New(ByVal dr As System.Data.DataRow)
        ' Every line follows one pattern: if the column holds DBNull the field gets Nothing,
        ' otherwise it gets the raw column value. IIf is an ordinary function, so both branches
        ' are evaluated first and dr.Item is read twice per column. Each SQLEQ constant must name
        ' a column in the row's table; DataRow.Item throws ArgumentException for an unknown name,
        ' so the source query has to select all these columns. IIf returns Object, and assigning
        ' that to the String fields relies on implicit conversion. An integer key column holding
        ' 42 is stored as the text "42".
        m_ID = IIf(IsDBNull(dr.Item(SQLEQ.CXSktq)), Nothing, dr.Item(SQLEQ.CXSktq))
        m_exportID = IIf(IsDBNull(dr.Item(SQLEQ.CXSkZt)), Nothing, dr.Item(SQLEQ.CXSkZt))
        m_storeID = IIf(IsDBNull(dr.Item(SQLEQ.CXSkFx)), Nothing, dr.Item(SQLEQ.CXSkFx))
        m_productID = IIf(IsDBNull(dr.Item(SQLEQ.CXSszQ)), Nothing, dr.Item(SQLEQ.CXSszQ))
        m_description = IIf(IsDBNull(dr.Item(SQLEQ.CXSmsx)), Nothing, dr.Item(SQLEQ.CXSmsx))
        m_alterProName = IIf(IsDBNull(dr.Item(SQLEQ.CXSbpX)), Nothing, dr.Item(SQLEQ.CXSbpX))
        m_note = IIf(IsDBNull(dr.Item(SQLEQ.CXSbzx)), Nothing, dr.Item(SQLEQ.CXSbzx))
        ' The figure columns go into Object fields, so they keep the boxed type the data provider
        ' returned, such as Decimal. A database null stays Nothing here rather than becoming 0,
        ' which lets callers tell a missing quantity from a zero one. Callers doing arithmetic on
        ' these values must convert them themselves.
        m_quantity = IIf(IsDBNull(dr.Item(SQLEQ.CXSsLZt)), Nothing, dr.Item(SQLEQ.CXSsLZt))
        m_unitPrice = IIf(IsDBNull(dr.Item(SQLEQ.CXSdjYt)), Nothing, dr.Item(SQLEQ.CXSdjYt))
        m_unitPrice2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSdj7M)), Nothing, dr.Item(SQLEQ.CXSdj7M))
        m_unitCostPrice = IIf(IsDBNull(dr.Item(SQLEQ.CXSdjnW)), Nothing, dr.Item(SQLEQ.CXSdjnW))
        m_unitCostPrice2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSdjpw)), Nothing, dr.Item(SQLEQ.CXSdjpw))
        m_amount = IIf(IsDBNull(dr.Item(SQLEQ.CXSje8M)), Nothing, dr.Item(SQLEQ.CXSje8M))
        m_amount2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSjes1)), Nothing, dr.Item(SQLEQ.CXSjes1))
        m_taxRate = IIf(IsDBNull(dr.Item(SQLEQ.CXSsZbl)), Nothing, dr.Item(SQLEQ.CXSsZbl))
        m_taxAmount = IIf(IsDBNull(dr.Item(SQLEQ.CXSsuu7)), Nothing, dr.Item(SQLEQ.CXSsuu7))
        m_taxAmount2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSsuH4)), Nothing, dr.Item(SQLEQ.CXSsuH4))
        m_costAmount = IIf(IsDBNull(dr.Item(SQLEQ.CXSbhC9)), Nothing, dr.Item(SQLEQ.CXSbhC9))
        m_costAmount2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSbhn0)), Nothing, dr.Item(SQLEQ.CXSbhn0))
        ' The five account groups (receivable, sale, cost, stock, tax) are each read as an account
        ' column followed by two detail columns. The columns keep this order so the code stays
        ' easy to compare against the DataRowView constructor below.
        m_receivableAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSkia1)), Nothing, dr.Item(SQLEQ.CXSkia1))
        m_receivableDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSkur8)), Nothing, dr.Item(SQLEQ.CXSkur8))
        m_receivableDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSkgt0)), Nothing, dr.Item(SQLEQ.CXSkgt0))
        m_saleAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSssFv)), Nothing, dr.Item(SQLEQ.CXSssFv))
        m_saleDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSssI5)), Nothing, dr.Item(SQLEQ.CXSssI5))
        m_saleDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSssXf)), Nothing, dr.Item(SQLEQ.CXSssXf))
        m_costAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSeQbj)), Nothing, dr.Item(SQLEQ.CXSeQbj))
        m_costDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSbhLk)), Nothing, dr.Item(SQLEQ.CXSbhLk))
        m_costDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSbh1E)), Nothing, dr.Item(SQLEQ.CXSbh1E))
        m_stockAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSkra4)), Nothing, dr.Item(SQLEQ.CXSkra4))
        m_stockDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSkmOr)), Nothing, dr.Item(SQLEQ.CXSkmOr))
        m_stockDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSkJf4)), Nothing, dr.Item(SQLEQ.CXSkJf4))
        m_taxAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSssU1)), Nothing, dr.Item(SQLEQ.CXSssU1))
        m_taxDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSssk6)), Nothing, dr.Item(SQLEQ.CXSssk6))
        m_taxDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSssP0)), Nothing, dr.Item(SQLEQ.CXSssP0))
        ' The user column is converted to text on assignment, whatever type the column holds.
        m_userID = IIf(IsDBNull(dr.Item(SQLEQ.CXodci)), Nothing, dr.Item(SQLEQ.CXodci))
        ' m_updateTime is a Date, a value type, so the Nothing chosen for a null column turns into
        ' Date.MinValue, 01/01/0001 00:00:00. After loading, a null time cannot be told apart from
        ' that date.
        m_updateTime = IIf(IsDBNull(dr.Item(SQLEQ.CXSgdA)), Nothing, dr.Item(SQLEQ.CXSgdA))
    End Sub

    ''' <summary>
    ''' Same mapping as the DataRow constructor, but the values are read through the view, so each
    ''' one comes from the row version the view exposes rather than directly from the row. The
    ''' column list and the null handling must stay identical to the DataRow constructor. Otherwise
    ''' the same record would load differently depending on whether it came from a table or a view.
    ''' </summary>
    Public Sub New(ByVal dr As System.Data.DataRowView)
        m_ID = IIf(IsDBNull(dr.Item(SQLEQ.CXSktq)), Nothing, dr.Item(SQLEQ.CXSktq))
        m_exportID = IIf(IsDBNull(dr.Item(SQLEQ.CXSkZt)), Nothing, dr.Item(SQLEQ.CXSkZt))
        m_storeID = IIf(IsDBNull(dr.Item(SQLEQ.CXSkFx)), Nothing, dr.Item(SQLEQ.CXSkFx))
        m_productID = IIf(IsDBNull(dr.Item(SQLEQ.CXSszQ)), Nothing, dr.Item(SQLEQ.CXSszQ))
        m_description = IIf(IsDBNull(dr.Item(SQLEQ.CXSmsx)), Nothing, dr.Item(SQLEQ.CXSmsx))
        m_alterProName = IIf(IsDBNull(dr.Item(SQLEQ.CXSbpX)), Nothing, dr.Item(SQLEQ.CXSbpX))
        m_note = IIf(IsDBNull(dr.Item(SQLEQ.CXSbzx)), Nothing, dr.Item(SQLEQ.CXSbzx))
        m_quantity = IIf(IsDBNull(dr.Item(SQLEQ.CXSsLZt)), Nothing, dr.Item(SQLEQ.CXSsLZt))
        m_unitPrice = IIf(IsDBNull(dr.Item(SQLEQ.CXSdjYt)), Nothing, dr.Item(SQLEQ.CXSdjYt))
        m_unitPrice2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSdj7M)), Nothing, dr.Item(SQLEQ.CXSdj7M))
        m_unitCostPrice = IIf(IsDBNull(dr.Item(SQLEQ.CXSdjnW)), Nothing, dr.Item(SQLEQ.CXSdjnW))
        m_unitCostPrice2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSdjpw)), Nothing, dr.Item(SQLEQ.CXSdjpw))
        m_amount = IIf(IsDBNull(dr.Item(SQLEQ.CXSje8M)), Nothing, dr.Item(SQLEQ.CXSje8M))
        m_amount2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSjes1)), Nothing, dr.Item(SQLEQ.CXSjes1))
        m_taxRate = IIf(IsDBNull(dr.Item(SQLEQ.CXSsZbl)), Nothing, dr.Item(SQLEQ.CXSsZbl))
        m_taxAmount = IIf(IsDBNull(dr.Item(SQLEQ.CXSsuu7)), Nothing, dr.Item(SQLEQ.CXSsuu7))
        m_taxAmount2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSsuH4)), Nothing, dr.Item(SQLEQ.CXSsuH4))
        m_costAmount = IIf(IsDBNull(dr.Item(SQLEQ.CXSbhC9)), Nothing, dr.Item(SQLEQ.CXSbhC9))
        m_costAmount2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSbhn0)), Nothing, dr.Item(SQLEQ.CXSbhn0))
        m_receivableAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSkia1)), Nothing, dr.Item(SQLEQ.CXSkia1))
        m_receivableDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSkur8)), Nothing, dr.Item(SQLEQ.CXSkur8))
        m_receivableDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSkgt0)), Nothing, dr.Item(SQLEQ.CXSkgt0))
        m_saleAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSssFv)), Nothing, dr.Item(SQLEQ.CXSssFv))
        m_saleDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSssI5)), Nothing, dr.Item(SQLEQ.CXSssI5))
        m_saleDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSssXf)), Nothing, dr.Item(SQLEQ.CXSssXf))
        m_costAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSeQbj)), Nothing, dr.Item(SQLEQ.CXSeQbj))
        m_costDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSbhLk)), Nothing, dr.Item(SQLEQ.CXSbhLk))
        m_costDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSbh1E)), Nothing, dr.Item(SQLEQ.CXSbh1E))
        m_stockAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSkra4)), Nothing, dr.Item(SQLEQ.CXSkra4))
        m_stockDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSkmOr)), Nothing, dr.Item(SQLEQ.CXSkmOr))
        m_stockDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSkJf4)), Nothing, dr.Item(SQLEQ.CXSkJf4))
        m_taxAccount = IIf(IsDBNull(dr.Item(SQLEQ.CXSssU1)), Nothing, dr.Item(SQLEQ.CXSssU1))
        m_taxDetail1 = IIf(IsDBNull(dr.Item(SQLEQ.CXSssk6)), Nothing, dr.Item(SQLEQ.CXSssk6))
        m_taxDetail2 = IIf(IsDBNull(dr.Item(SQLEQ.CXSssP0)), Nothing, dr.Item(SQLEQ.CXSssP0))
        m_userID = IIf(IsDBNull(dr.Item(SQLEQ.CXodci)), Nothing, dr.Item(SQLEQ.CXodci))
        ' As in the DataRow constructor, a null time loads as Date.MinValue, not as an empty
        ' value.
        m_updateTime = IIf(IsDBNull(dr.Item(SQLEQ.CXSgdA)), Nothing, dr.Item(SQLEQ.CXSgdA))
    End Sub
#End Region
#Region "Properties"
    ''' <summary>
    ''' Every property in this region is a direct pass-through to its backing field. Setters accept
    ''' any value, including Nothing or an empty string, and nothing here checks that identifiers
    ''' refer to existing records.
    ''' </summary>
    Private m_ID As String
    Public Property ID() As String
        Get
            Return m_ID
        End Get
        Set(ByVal Value As String)
            m_ID = Value
        End Set
    End Property

    Private m_exportID As String
    Public Property ExportID() As String
        Get
            Return m_exportID
        End Get
        Set(ByVal Value As String)
            m_exportID = Value
        End Set
    End Property

    Private m_storeID As String
    Public Property StoreID() As String
        Get
            Return m_storeID
        End Get
        Set(ByVal Value As String)
            m_storeID = Value
        End Set
    End Property

    Private m_productID As String
    ''' <summary>
    ''' ProductID and Description are stored independently. Changing one does not refresh the other,
    ''' so keeping them consistent is up to the code that fills the object.
    ''' </summary>
    Public Property ProductID() As String
        Get
            Return m_productID
        End Get
        Set(ByVal Value As String)
            m_productID = Value
        End Set
    End Property

    Private m_description As String
    Public Property Description() As String
        Get
            Return m_description
        End Get
        Set(ByVal Value As String)
            m_description = Value
        End Set
    End Property

    Private m_alterProName As String
    Public Property AlterProName() As String
        Get
            Return m_alterProName
        End Get
        Set(ByVal Value As String)
            m_alterProName = Value
        End Set
    End Property

    Private m_note As String
    Public Property Note() As String
        Get
            Return m_note
        End Get
        Set(ByVal Value As String)
            m_note = Value
        End Set
    End Property

    ''' <summary>
    ''' The figure properties from Quantity through CostAmount2 are typed Object. That lets them
    ''' hold Nothing, DBNull.Value, a number, or even a string, and the setters accept all of these
    ''' without checking.
    ''' </summary>
    Private m_quantity As Object
    Public Property Quantity() As Object
        Get
            Return m_quantity
        End Get
        Set(ByVal Value As Object)
            m_quantity = Value
        End Set
    End Property

    Private m_unitPrice As Object
    Public Property UnitPrice() As Object
        Get
            Return m_unitPrice
        End Get
        Set(ByVal Value As Object)
            m_unitPrice = Value
        End Set
    End Property

    Private m_unitPrice2 As Object
    Public Property UnitPrice2() As Object
        Get
            Return m_unitPrice2
        End Get
        Set(ByVal Value As Object)
            m_unitPrice2 = Value
        End Set
    End Property

    Private m_unitCostPrice As Object
    Public Property UnitCostPrice() As Object
        Get
            Return m_unitCostPrice
        End Get
        Set(ByVal Value As Object)
            m_unitCostPrice = Value
        End Set
    End Property

    Private m_unitCostPrice2 As Object
    Public Property UnitCostPrice2() As Object
        Get
            Return m_unitCostPrice2
        End Get
        Set(ByVal Value As Object)
            m_unitCostPrice2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Amount is not computed from Quantity and UnitPrice, and Amount2 is not computed from their
    ''' second-set counterparts. Changing a quantity or a price leaves the stored amount as it was,
    ''' so whoever edits one must recompute and set the others.
    ''' </summary>
    Private m_amount As Object
    Public Property Amount() As Object
        Get
            Return m_amount
        End Get
        Set(ByVal Value As Object)
            m_amount = Value
        End Set
    End Property

    Private m_amount2 As Object
    Public Property Amount2() As Object
        Get
            Return m_amount2
        End Get
        Set(ByVal Value As Object)
            m_amount2 = Value
        End Set
    End Property

    ''' <summary>
    ''' TaxRate, TaxAmount and TaxAmount2 are likewise independent values. Setting the rate does not
    ''' recalculate either tax amount.
    ''' </summary>
    Private m_taxRate As Object
    Public Property TaxRate() As Object
        Get
            Return m_taxRate
        End Get
        Set(ByVal Value As Object)
            m_taxRate = Value
        End Set
    End Property

    Private m_taxAmount As Object
    Public Property TaxAmount() As Object
        Get
            Return m_taxAmount
        End Get
        Set(ByVal Value As Object)
            m_taxAmount = Value
        End Set
    End Property

    Private m_taxAmount2 As Object
    Public Property TaxAmount2() As Object
        Get
            Return m_taxAmount2
        End Get
        Set(ByVal Value As Object)
            m_taxAmount2 = Value
        End Set
    End Property

    ''' <summary>
    ''' CostAmount and CostAmount2 are not derived from the unit cost prices and quantity either.
    ''' They hold exactly what was loaded or last assigned.
    ''' </summary>
    Private m_costAmount As Object
    Public Property CostAmount() As Object
        Get
            Return m_costAmount
        End Get
        Set(ByVal Value As Object)
            m_costAmount = Value
        End Set
    End Property

    Private m_costAmount2 As Object
    Public Property CostAmount2() As Object
        Get
            Return m_costAmount2
        End Get
        Set(ByVal Value As Object)
            m_costAmount2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Each account property is followed by two detail properties, and the five groups share this
    ''' three-string shape. A new posting group would follow the same pattern in the fields, in all
    ''' three filling constructors and in this region.
    ''' </summary>
    Private m_receivableAccount As String
    Public Property ReceivableAccount() As String
        Get
            Return m_receivableAccount
        End Get
        Set(ByVal Value As String)
            m_receivableAccount = Value
        End Set
    End Property

    Private m_receivableDetail1 As String
    Public Property ReceivableDetail1() As String
        Get
            Return m_receivableDetail1
        End Get
        Set(ByVal Value As String)
            m_receivableDetail1 = Value
        End Set
    End Property

    Private m_receivableDetail2 As String
    Public Property ReceivableDetail2() As String
        Get
            Return m_receivableDetail2
        End Get
        Set(ByVal Value As String)
            m_receivableDetail2 = Value
        End Set
    End Property

    ''' <summary>
    ''' SaleAccount and its two details are separate strings. Any of the three may be Nothing after
    ''' loading from a row where that column was null.
    ''' </summary>
    Private m_saleAccount As String
    Public Property SaleAccount() As String
        Get
            Return m_saleAccount
        End Get
        Set(ByVal Value As String)
            m_saleAccount = Value
        End Set
    End Property

    Private m_saleDetail1 As String
    Public Property SaleDetail1() As String
        Get
            Return m_saleDetail1
        End Get
        Set(ByVal Value As String)
            m_saleDetail1 = Value
        End Set
    End Property

    Private m_saleDetail2 As String
    Public Property SaleDetail2() As String
        Get
            Return m_saleDetail2
        End Get
        Set(ByVal Value As String)
            m_saleDetail2 = Value
        End Set
    End Property

    Private m_costAccount As String
    Public Property CostAccount() As String
        Get
            Return m_costAccount
        End Get
        Set(ByVal Value As String)
            m_costAccount = Value
        End Set
    End Property

    Private m_costDetail1 As String
    Public Property CostDetail1() As String
        Get
            Return m_costDetail1
        End Get
        Set(ByVal Value As String)
            m_costDetail1 = Value
        End Set
    End Property

    Private m_costDetail2 As String
    Public Property CostDetail2() As String
        Get
            Return m_costDetail2
        End Get
        Set(ByVal Value As String)
            m_costDetail2 = Value
        End Set
    End Property

    ''' <summary>
    ''' The stock group is stored exactly like the others. Nothing checks that its account and
    ''' details correspond to the StoreID.
    ''' </summary>
    Private m_stockAccount As String
    Public Property StockAccount() As String
        Get
            Return m_stockAccount
        End Get
        Set(ByVal Value As String)
            m_stockAccount = Value
        End Set
    End Property

    Private m_stockDetail1 As String
    Public Property StockDetail1() As String
        Get
            Return m_stockDetail1
        End Get
        Set(ByVal Value As String)
            m_stockDetail1 = Value
        End Set
    End Property

    Private m_stockDetail2 As String
    Public Property StockDetail2() As String
        Get
            Return m_stockDetail2
        End Get
        Set(ByVal Value As String)
            m_stockDetail2 = Value
        End Set
    End Property

    ''' <summary>
    ''' The tax account group is the last of the five account groups and has the same three-string
    ''' shape.
    ''' </summary>
    Private m_taxAccount As String
    Public Property TaxAccount() As String
        Get
            Return m_taxAccount
        End Get
        Set(ByVal Value As String)
            m_taxAccount = Value
        End Set
    End Property

    Private m_taxDetail1 As String
    Public Property TaxDetail1() As String
        Get
            Return m_taxDetail1
        End Get
        Set(ByVal Value As String)
            m_taxDetail1 = Value
        End Set
    End Property

    Private m_taxDetail2 As String
    Public Property TaxDetail2() As String
        Get
            Return m_taxDetail2
        End Get
        Set(ByVal Value As String)
            m_taxDetail2 = Value
        End Set
    End Property

    ''' <summary>
    ''' UserID is kept as text. When loaded from a row, whatever the user column holds is converted
    ''' to its string form.
    ''' </summary>
    Private m_userID As String
    Public Property UserID() As String
        Get
            Return m_userID
        End Get
        Set(ByVal Value As String)
            m_userID = Value
        End Set
    End Property

    ''' <summary>
    ''' UpdateTime is a Date, so it always holds a concrete value. Date.MinValue stands for "not
    ''' set" after a null column, after a Nothing assignment, or whenever a constructor (including
    ''' one whose Reset never assigns it) leaves it untouched. The constructor with the two unused
    ''' arguments stamps today's date at midnight, and the positional constructor takes the time
    ''' from its caller.
    ''' </summary>
    Private m_updateTime As Date
    Public Property UpdateTime() As Date
        Get
            Return m_updateTime
        End Get
        Set(ByVal Value As Date)
            m_updateTime = Value
        End Set
    End Property

#End Region


End Class
