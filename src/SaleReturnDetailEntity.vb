''' <summary>
''' Holds one line of a sale return as a plain data object: identifiers and text, numeric values
''' kept as Object, codes in five account groups, and an update time with a user. Instances are
''' built by one of four constructors (empty, all values, or copied from a DataRow or DataRowView
''' whose column names match the fields), then read or changed through properties that get and set
''' the fields directly. Nothing computes, validates or links values, so amounts, taxes and costs
''' are stored exactly as supplied. The data-row constructors turn database NULL into Nothing, so
''' callers must handle Nothing in every field except the update time.
''' </summary>
Public Class SaleReturnDetailEntity
#Region "Members"
    ''' <summary>
    ''' Identifier strings stay Nothing until a constructor or setter assigns them; the data-row
    ''' constructors also leave them Nothing when the column is NULL.
    ''' </summary>
    Private _ID As String
    Private _saleReturnID As String
    Private _storeID As String
    Private _productID As String
    Private _description As String
    Private _alterProName As String
    Private _note As String
    ''' <summary>
    ''' Numeric values are typed Object so one field can hold either Nothing (from a NULL column) or
    ''' whatever numeric type the data source supplies, such as Decimal or Double; callers must
    ''' check for Nothing and convert before doing arithmetic.
    ''' </summary>
    Private _quantity As Object
    Private _price As Object
    ''' <summary>
    ''' Each field ending in 2 has an unsuffixed counterpart, but the class keeps them independent,
    ''' so updating one never changes the other.
    ''' </summary>
    Private _price2 As Object
    Private _costPrice As Object
    Private _costPrice2 As Object
    Private _amount As Object
    Private _amount2 As Object
    Private _taxRate As Object
    Private _taxAmount As Object
    Private _taxAmount2 As Object
    Private _costAmount As Object
    Private _costAmount2 As Object
    ''' <summary>
    ''' Account codes come in five groups of three strings (account, detail 1, detail 2): sale
    ''' return, stock, cost, payable and tax. Nothing here checks that a detail belongs to its
    ''' account.
    ''' </summary>
    Private _saleReturnAccount As String
    Private _saleReturnDetail1 As String
    Private _saleReturnDetail2 As String
    Private _stockAccount As String
    Private _stockDetail1 As String
    Private _stockDetail2 As String
    Private _costAccount As String
    Private _costDetail1 As String
    Private _costDetail2 As String
    Private _payableAccount As String
    Private _payableDetail1 As String
    Private _payableDetail2 As String
    Private _taxAccount As String
    Private _taxDetail1 As String
    Private _taxDetail2 As String
    ''' <summary>
    ''' Extra cost values are Object like the other amounts, and this class never adds them into
    ''' CostAmount.
    ''' </summary>
    Private _addCostAmount As Object
    Private _addCostAmount2 As Object
    ''' <summary>
    ''' Date is a value type, so this field cannot hold Nothing; when it is unset or NULL it holds
    ''' Date.MinValue.
    ''' </summary>
    Private _updateTime As Date
    Private _userID As String
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Leaves every field at its default: Nothing for the String and Object fields and
    ''' Date.MinValue for the update time. Callers that fill the entity property by property start
    ''' here.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Takes every field by position in declaration order. Because many adjacent parameters share a
    ''' type, swapping two String or Object arguments still compiles and stores the values in the
    ''' wrong fields.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _saleReturnID As String, ByVal _storeID As String, ByVal _productID As String, _
                   ByVal _description As String, ByVal _alterProName As String, ByVal _note As String, ByVal _quantity As Object, _
                   ByVal _price As Object, ByVal _price2 As Object, ByVal _costPrice As Object, ByVal _costPrice2 As Object, ByVal _amount As Object, _
                   ByVal _amount2 As Object, ByVal _taxRate As Object, ByVal _taxAmount As Object, ByVal _taxAmount2 As Object, ByVal _costAmount As Object, ByVal _costAmount2 As Object, _
                   ByVal _saleReturnAccount As String, ByVal _saleReturnDetail1 As String, ByVal _saleReturnDetail2 As String, ByVal _stockAccount As String, ByVal _stockDetail1 As String, ByVal _stockDetail2 As String, _
                   ByVal _costAccount As String, ByVal _costDetail1 As String, ByVal _costDetail2 As String, ByVal _payableAccount As String, ByVal _payableDetail1 As String, ByVal _payableDetail2 As String, _
                   ByVal _taxAccount As String, ByVal _taxDetail1 As String, ByVal _taxDetail2 As String, ByVal _addCostAmount As Object, ByVal _addCostAmount2 As Object, _
                   ByVal _updateTime As Date, ByVal _userID As String)
        ' The parameters share the field names, so Me. is required; without it each line would
        ' assign a parameter to itself and leave the field unset.
        Me._ID = _ID
        Me._saleReturnID = _saleReturnID
        Me._storeID = _storeID
        Me._productID = _productID
        Me._description = _description
        Me._alterProName = _alterProName
        Me._note = _note
        Me._quantity = _quantity
        Me._price = _price
        Me._price2 = _price2
        Me._costPrice = _costPrice
        Me._costPrice2 = _costPrice2
        Me._amount = _amount
        Me._amount2 = _amount2
        Me._taxRate = _taxRate
        Me._taxAmount = _taxAmount
        Me._taxAmount2 = _taxAmount2
        Me._costAmount = _costAmount
        Me._costAmount2 = _costAmount2
        Me._saleReturnAccount = _saleReturnAccount
        Me._saleReturnDetail1 = _saleReturnDetail1
        Me._saleReturnDetail2 = _saleReturnDetail2
        Me._stockAccount = _stockAccount
        Me._stockDetail1 = _stockDetail1
        Me._stockDetail2 = _stockDetail2
        Me._costAccount = _costAccount
        Me._costDetail1 = _costDetail1
        Me._costDetail2 = _costDetail2
        Me._payableAccount = _payableAccount
        Me._payableDetail1 = _payableDetail1
        Me._payableDetail2 = _payableDetail2
        Me._taxAccount = _taxAccount
        Me._taxDetail1 = _taxDetail1
        Me._taxDetail2 = _taxDetail2
        Me._addCostAmount = _addCostAmount
        Me._addCostAmount2 = _addCostAmount2
        Me._updateTime = _updateTime
        Me._userID = _userID
    End Sub
    ''' <summary>
    ''' Copies one row by column name. Each named column must exist in the row's table, or the
    ''' indexer throws and no entity is built. The assignments rely on implicit conversion from
    ''' Object to String and Date, which needs Option Strict Off; a value that can't convert to the
    ''' field's type raises an InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf is a function, so both the test and dr(...) are evaluated every time; this works
        ' here because reading a column has no side effect. A DBNull value becomes Nothing instead
        ' of being kept as DBNull.Value, so later code tests for Nothing rather than DBNull.
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._saleReturnID = IIf(IsDBNull(dr("SaleReturnID")), Nothing, dr("SaleReturnID"))
        Me._storeID = IIf(IsDBNull(dr("StoreID")), Nothing, dr("StoreID"))
        Me._productID = IIf(IsDBNull(dr("ProductID")), Nothing, dr("ProductID"))
        Me._description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._alterProName = IIf(IsDBNull(dr("AlterProName")), Nothing, dr("AlterProName"))
        Me._note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        ' Numeric columns keep their source type inside the Object field: a Decimal column holding
        ' 3.5 stores the boxed Decimal 3.5, and NULL stores Nothing rather than 0.
        Me._quantity = IIf(IsDBNull(dr("Quantity")), Nothing, dr("Quantity"))
        ' The Price and CostPrice columns feed the fields that the UnitPrice and UnitCostPrice
        ' properties expose. Renaming a column or a property must keep this pairing intact.
        Me._price = IIf(IsDBNull(dr("Price")), Nothing, dr("Price"))
        Me._price2 = IIf(IsDBNull(dr("Price2")), Nothing, dr("Price2"))
        Me._costPrice = IIf(IsDBNull(dr("CostPrice")), Nothing, dr("CostPrice"))
        Me._costPrice2 = IIf(IsDBNull(dr("CostPrice2")), Nothing, dr("CostPrice2"))
        Me._amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        Me._amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        Me._taxRate = IIf(IsDBNull(dr("TaxRate")), Nothing, dr("TaxRate"))
        Me._taxAmount = IIf(IsDBNull(dr("TaxAmount")), Nothing, dr("TaxAmount"))
        Me._taxAmount2 = IIf(IsDBNull(dr("TaxAmount2")), Nothing, dr("TaxAmount2"))
        Me._costAmount = IIf(IsDBNull(dr("CostAmount")), Nothing, dr("CostAmount"))
        Me._costAmount2 = IIf(IsDBNull(dr("CostAmount2")), Nothing, dr("CostAmount2"))
        Me._saleReturnAccount = IIf(IsDBNull(dr("SaleReturnAccount")), Nothing, dr("SaleReturnAccount"))
        Me._saleReturnDetail1 = IIf(IsDBNull(dr("SaleReturnDetail1")), Nothing, dr("SaleReturnDetail1"))
        Me._saleReturnDetail2 = IIf(IsDBNull(dr("SaleReturnDetail2")), Nothing, dr("SaleReturnDetail2"))
        Me._stockAccount = IIf(IsDBNull(dr("StockAccount")), Nothing, dr("StockAccount"))
        Me._stockDetail1 = IIf(IsDBNull(dr("StockDetail1")), Nothing, dr("StockDetail1"))
        Me._stockDetail2 = IIf(IsDBNull(dr("StockDetail2")), Nothing, dr("StockDetail2"))
        Me._costAccount = IIf(IsDBNull(dr("CostAccount")), Nothing, dr("CostAccount"))
        Me._costDetail1 = IIf(IsDBNull(dr("CostDetail1")), Nothing, dr("CostDetail1"))
        Me._costDetail2 = IIf(IsDBNull(dr("CostDetail2")), Nothing, dr("CostDetail2"))
        Me._payableAccount = IIf(IsDBNull(dr("PayableAccount")), Nothing, dr("PayableAccount"))
        Me._payableDetail1 = IIf(IsDBNull(dr("PayableDetail1")), Nothing, dr("PayableDetail1"))
        Me._payableDetail2 = IIf(IsDBNull(dr("PayableDetail2")), Nothing, dr("PayableDetail2"))
        Me._taxAccount = IIf(IsDBNull(dr("TaxAccount")), Nothing, dr("TaxAccount"))
        Me._taxDetail1 = IIf(IsDBNull(dr("TaxDetail1")), Nothing, dr("TaxDetail1"))
        Me._taxDetail2 = IIf(IsDBNull(dr("TaxDetail2")), Nothing, dr("TaxDetail2"))
        Me._addCostAmount = IIf(IsDBNull(dr("AddCostAmount")), Nothing, dr("AddCostAmount"))
        Me._addCostAmount2 = IIf(IsDBNull(dr("AddCostAmount2")), Nothing, dr("AddCostAmount2"))
        ' A NULL UpdateTime yields Nothing, which converts to Date.MinValue, so callers can't tell
        ' a missing time from the earliest possible date.
        Me._updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
    End Sub
    ''' <summary>
    ''' Uses the same column mapping as the DataRow constructor but reads through the view, so it
    ''' sees the row version the view exposes, such as proposed values while the row is being
    ''' edited. Any change to the column list must be made in both constructors.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._saleReturnID = IIf(IsDBNull(dr("SaleReturnID")), Nothing, dr("SaleReturnID"))
        Me._storeID = IIf(IsDBNull(dr("StoreID")), Nothing, dr("StoreID"))
        Me._productID = IIf(IsDBNull(dr("ProductID")), Nothing, dr("ProductID"))
        Me._description = IIf(IsDBNull(dr("Description")), Nothing, dr("Description"))
        Me._alterProName = IIf(IsDBNull(dr("AlterProName")), Nothing, dr("AlterProName"))
        Me._note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        Me._quantity = IIf(IsDBNull(dr("Quantity")), Nothing, dr("Quantity"))
        Me._price = IIf(IsDBNull(dr("Price")), Nothing, dr("Price"))
        Me._price2 = IIf(IsDBNull(dr("Price2")), Nothing, dr("Price2"))
        Me._costPrice = IIf(IsDBNull(dr("CostPrice")), Nothing, dr("CostPrice"))
        Me._costPrice2 = IIf(IsDBNull(dr("CostPrice2")), Nothing, dr("CostPrice2"))
        Me._amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
        Me._amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
        Me._taxRate = IIf(IsDBNull(dr("TaxRate")), Nothing, dr("TaxRate"))
        Me._taxAmount = IIf(IsDBNull(dr("TaxAmount")), Nothing, dr("TaxAmount"))
        Me._taxAmount2 = IIf(IsDBNull(dr("TaxAmount2")), Nothing, dr("TaxAmount2"))
        Me._costAmount = IIf(IsDBNull(dr("CostAmount")), Nothing, dr("CostAmount"))
        Me._costAmount2 = IIf(IsDBNull(dr("CostAmount2")), Nothing, dr("CostAmount2"))
        Me._saleReturnAccount = IIf(IsDBNull(dr("SaleReturnAccount")), Nothing, dr("SaleReturnAccount"))
        Me._saleReturnDetail1 = IIf(IsDBNull(dr("SaleReturnDetail1")), Nothing, dr("SaleReturnDetail1"))
        Me._saleReturnDetail2 = IIf(IsDBNull(dr("SaleReturnDetail2")), Nothing, dr("SaleReturnDetail2"))
        Me._stockAccount = IIf(IsDBNull(dr("StockAccount")), Nothing, dr("StockAccount"))
        Me._stockDetail1 = IIf(IsDBNull(dr("StockDetail1")), Nothing, dr("StockDetail1"))
        Me._stockDetail2 = IIf(IsDBNull(dr("StockDetail2")), Nothing, dr("StockDetail2"))
        Me._costAccount = IIf(IsDBNull(dr("CostAccount")), Nothing, dr("CostAccount"))
        Me._costDetail1 = IIf(IsDBNull(dr("CostDetail1")), Nothing, dr("CostDetail1"))
        Me._costDetail2 = IIf(IsDBNull(dr("CostDetail2")), Nothing, dr("CostDetail2"))
        Me._payableAccount = IIf(IsDBNull(dr("PayableAccount")), Nothing, dr("PayableAccount"))
        Me._payableDetail1 = IIf(IsDBNull(dr("PayableDetail1")), Nothing, dr("PayableDetail1"))
        Me._payableDetail2 = IIf(IsDBNull(dr("PayableDetail2")), Nothing, dr("PayableDetail2"))
        Me._taxAccount = IIf(IsDBNull(dr("TaxAccount")), Nothing, dr("TaxAccount"))
        Me._taxDetail1 = IIf(IsDBNull(dr("TaxDetail1")), Nothing, dr("TaxDetail1"))
        Me._taxDetail2 = IIf(IsDBNull(dr("TaxDetail2")), Nothing, dr("TaxDetail2"))
        Me._addCostAmount = IIf(IsDBNull(dr("AddCostAmount")), Nothing, dr("AddCostAmount"))
        Me._addCostAmount2 = IIf(IsDBNull(dr("AddCostAmount2")), Nothing, dr("AddCostAmount2"))
        Me._updateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        Me._userID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
    End Sub
#End Region
#Region "Properties"
    ''' <summary>
    ''' Each property reads and writes its field directly, with no validation or change
    ''' notification, so assigning one value never updates a related one.
    ''' </summary>
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal value As String)
            _ID = value
        End Set
    End Property
    Public Property SaleReturnID() As String
        Get
            Return _saleReturnID
        End Get
        Set(ByVal value As String)
            _saleReturnID = value
        End Set
    End Property
    Public Property StoreID() As String
        Get
            Return _storeID
        End Get
        Set(ByVal value As String)
            _storeID = value
        End Set
    End Property
    Public Property ProductID() As String
        Get
            Return _productID
        End Get
        Set(ByVal value As String)
            _productID = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property
    Public Property AlterProName() As String
        Get
            Return _alterProName
        End Get
        Set(ByVal value As String)
            _alterProName = value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            _note = value
        End Set
    End Property
    ''' <summary>
    ''' Setting Quantity does not recompute Amount. With Quantity 2 and UnitPrice 5, Amount keeps
    ''' whatever was last stored until a caller sets it to 10.
    ''' </summary>
    Public Property Quantity() As Object
        Get
            Return _quantity
        End Get
        Set(ByVal value As Object)
            _quantity = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _price, which the data-row constructors fill from the Price column.
    ''' </summary>
    Public Property UnitPrice() As Object
        Get
            Return _price
        End Get
        Set(ByVal value As Object)
            _price = value
        End Set
    End Property
    Public Property UnitPrice2() As Object
        Get
            Return _price2
        End Get
        Set(ByVal value As Object)
            _price2 = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _costPrice, which the data-row constructors fill from the CostPrice column.
    ''' </summary>
    Public Property UnitCostPrice() As Object
        Get
            Return _costPrice
        End Get
        Set(ByVal value As Object)
            _costPrice = value
        End Set
    End Property
    Public Property UnitCostPrice2() As Object
        Get
            Return _costPrice2
        End Get
        Set(ByVal value As Object)
            _costPrice2 = value
        End Set
    End Property
    Public Property Amount() As Object
        Get
            Return _amount
        End Get
        Set(ByVal value As Object)
            _amount = value
        End Set
    End Property
    Public Property Amount2() As Object
        Get
            Return _amount2
        End Get
        Set(ByVal value As Object)
            _amount2 = value
        End Set
    End Property
    ''' <summary>
    ''' TaxRate and TaxAmount are independent; the class never derives the amount from the rate, so
    ''' the caller must keep them consistent.
    ''' </summary>
    Public Property TaxRate() As Object
        Get
            Return _taxRate
        End Get
        Set(ByVal value As Object)
            _taxRate = value
        End Set
    End Property
    Public Property TaxAmount() As Object
        Get
            Return _taxAmount
        End Get
        Set(ByVal value As Object)
            _taxAmount = value
        End Set
    End Property
    Public Property TaxAmount2() As Object
        Get
            Return _taxAmount2
        End Get
        Set(ByVal value As Object)
            _taxAmount2 = value
        End Set
    End Property
    ''' <summary>
    ''' CostAmount is stored as supplied. It is not derived from Quantity times UnitCostPrice, nor
    ''' combined with AddCostAmount.
    ''' </summary>
    Public Property CostAmount() As Object
        Get
            Return _costAmount
        End Get
        Set(ByVal value As Object)
            _costAmount = value
        End Set
    End Property
    Public Property CostAmount2() As Object
        Get
            Return _costAmount2
        End Get
        Set(ByVal value As Object)
            _costAmount2 = value
        End Set
    End Property
    ''' <summary>
    ''' The account properties return the stored strings unchanged; an account read from a NULL
    ''' column comes back as Nothing, not as an empty string.
    ''' </summary>
    Public Property SaleReturnAccount() As String
        Get
            Return _saleReturnAccount
        End Get
        Set(ByVal value As String)
            _saleReturnAccount = value
        End Set
    End Property
    Public Property SaleReturnDetail1() As String
        Get
            Return _saleReturnDetail1
        End Get
        Set(ByVal value As String)
            _saleReturnDetail1 = value
        End Set
    End Property
    Public Property SaleReturnDetail2() As String
        Get
            Return _saleReturnDetail2
        End Get
        Set(ByVal value As String)
            _saleReturnDetail2 = value
        End Set
    End Property
    Public Property StockAccount() As String
        Get
            Return _stockAccount
        End Get
        Set(ByVal value As String)
            _stockAccount = value
        End Set
    End Property
    Public Property StockDetail1() As String
        Get
            Return _stockDetail1
        End Get
        Set(ByVal value As String)
            _stockDetail1 = value
        End Set
    End Property
    Public Property StockDetail2() As String
        Get
            Return _stockDetail2
        End Get
        Set(ByVal value As String)
            _stockDetail2 = value
        End Set
    End Property
    Public Property CostAccount() As String
        Get
            Return _costAccount
        End Get
        Set(ByVal value As String)
            _costAccount = value
        End Set
    End Property
    Public Property CostDetail1() As String
        Get
            Return _costDetail1
        End Get
        Set(ByVal value As String)
            _costDetail1 = value
        End Set
    End Property
    Public Property CostDetail2() As String
        Get
            Return _costDetail2
        End Get
        Set(ByVal value As String)
            _costDetail2 = value
        End Set
    End Property
    Public Property PayableAccount() As String
        Get
            Return _payableAccount
        End Get
        Set(ByVal value As String)
            _payableAccount = value
        End Set
    End Property
    Public Property PayableDetail1() As String
        Get
            Return _payableDetail1
        End Get
        Set(ByVal value As String)
            _payableDetail1 = value
        End Set
    End Property
    Public Property PayableDetail2() As String
        Get
            Return _payableDetail2
        End Get
        Set(ByVal value As String)
            _payableDetail2 = value
        End Set
    End Property
    Public Property TaxAccount() As String
        Get
            Return _taxAccount
        End Get
        Set(ByVal value As String)
            _taxAccount = value
        End Set
    End Property
    Public Property TaxDetail1() As String
        Get
            Return _taxDetail1
        End Get
        Set(ByVal value As String)
            _taxDetail1 = value
        End Set
    End Property
    Public Property TaxDetail2() As String
        Get
            Return _taxDetail2
        End Get
        Set(ByVal value As String)
            _taxDetail2 = value
        End Set
    End Property
    ''' <summary>
    ''' Returns Nothing when the AddCostAmount column was NULL, so callers that sum costs must treat
    ''' Nothing as a missing value before adding.
    ''' </summary>
    Public Property AddCostAmount() As Object
        Get
            Return _addCostAmount
        End Get
        Set(ByVal value As Object)
            _addCostAmount = value
        End Set
    End Property
    Public Property AddCostAmount2() As Object
        Get
            Return _addCostAmount2
        End Get
        Set(ByVal value As Object)
            _addCostAmount2 = value
        End Set
    End Property
    ''' <summary>
    ''' Never returns Nothing; compare against Date.MinValue to detect a time that was never set or
    ''' was NULL in the source.
    ''' </summary>
    Public Property UpdateTime() As Date
        Get
            Return _updateTime
        End Get
        Set(ByVal value As Date)
            _updateTime = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given. The class does not stamp the user or the time by itself, so callers that
    ''' change a line must set UserID and UpdateTime themselves.
    ''' </summary>
    Public Property UserID() As String
        Get
            Return _userID
        End Get
        Set(ByVal value As String)
            _userID = value
        End Set
    End Property
#End Region
End Class
