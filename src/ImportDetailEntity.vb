''' <summary>
''' Holds one detail line of an import as plain properties, with no behaviour beyond construction.
''' An empty constructor stamps only the date. A positional constructor takes values directly. Two
''' more copy the same column names out of a DataRow or a DataRowView. The row constructors set
''' every property, including the import-duty rate and its three account fields, while the
''' positional one leaves those four alone. Database nulls become Nothing, so each property's
''' declared type decides what a missing value looks like to callers.
''' </summary>
Public Class ImportDetailEntity
    ''' <summary>
    ''' Now.Date keeps today's date with the time cut to midnight, so a blank line carries a
    ''' day-level stamp. Every other property stays Nothing until a caller sets it. No other
    ''' constructor chains to this one, so none of them gets this default.
    ''' </summary>
    Public Sub New()
        UpdateTime = Now.Date
    End Sub
    ''' <summary>
    ''' Parameters map one-to-one onto properties in the order shown, and each value is stored
    ''' exactly as passed, with no checks or conversion. Because the import-duty fields have no
    ''' parameter, a caller that needs them must assign them after construction.
    ''' </summary>
    Public Sub New(ByVal _ID As String _
        , ByVal _importID As String _
        , ByVal _storeID As String _
        , ByVal _productID As String _
        , ByVal _description As String _
        , ByVal _alterProName As String _
        , ByVal _note As String _
        , ByVal _quantity As Object _
        , ByVal _unitPrice As Object _
        , ByVal _unitPrice2 As Object _
        , ByVal _amount As Object _
        , ByVal _amount2 As Object _
        , ByVal _taxRate As Object _
        , ByVal _taxAmount As Object _
        , ByVal _taxAmount2 As Object _
        , ByVal _stockAccount As String _
        , ByVal _stockDetail1 As String _
        , ByVal _stockDetail2 As String _
        , ByVal _costAccount As String _
        , ByVal _costDetail1 As String _
        , ByVal _costDetail2 As String _
        , ByVal _payableAccount As String _
        , ByVal _payableDetail1 As String _
        , ByVal _payableDetail2 As String _
        , ByVal _taxAccount As String _
        , ByVal _taxDetail1 As String _
        , ByVal _taxDetail2 As String _
        , ByVal _addCostAmount As Object _
        , ByVal _importTaxAmount As Object _
        , ByVal _addCostAmount2 As Object _
        , ByVal _importTaxAmount2 As Object _
        , ByVal _apportionType As Object _
        , ByVal _updateTime As Date _
        , ByVal _userID As String _
        , ByVal _importTaxAccount As String _
        , ByVal _importTaxDetail1 As String _
        , ByVal _importTaxDetail2 As String)
        ID = _ID
        ImportID = _importID
        StoreID = _storeID
        ProductID = _productID
        Description = _description
        AlterProName = _alterProName
        Note = _note
        Quantity = _quantity
        UnitPrice = _unitPrice
        UnitPrice2 = _unitPrice2
        Amount = _amount
        Amount2 = _amount2
        TaxRate = _taxRate
        TaxAmount = _taxAmount
        TaxAmount2 = _taxAmount2
        StockAccount = _stockAccount
        StockDetail1 = _stockDetail1
        StockDetail2 = _stockDetail2
        CostAccount = _costAccount
        CostDetail1 = _costDetail1
        CostDetail2 = _costDetail2
        PayableAccount = _payableAccount
        PayableDetail1 = _payableDetail1
        PayableDetail2 = _payableDetail2
        TaxAccount = _taxAccount
        TaxDetail1 = _taxDetail1
        TaxDetail2 = _taxDetail2
        AddCostAmount = _addCostAmount
        ImportTaxAmount = _importTaxAmount
        AddCostAmount2 = _addCostAmount2
        ImportTaxAmount2 = _importTaxAmount2
        ApportionType = _apportionType
        ' The parameter is a Date, so a caller must supply a real value and cannot pass a database
        ' null through this constructor.
        UpdateTime = _updateTime
        UserID = _userID
        ImportTaxAccount = _importTaxAccount
        ImportTaxDetail1 = _importTaxDetail1
        ImportTaxDetail2 = _importTaxDetail2
    End Sub
    ''' <summary>
    ''' Each column is looked up by name. DataTable lookup ignores case when names are unique, so
    ''' "ImportId" also matches a column named ImportID. IIf evaluates both branches every time, so
    ''' each column is read twice. Any column missing from the row's table makes the lookup throw
    ''' instead of yielding Nothing.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf returns Object, and assigning it to a String property relies on late-bound
        ' conversion. A numeric id of 42 is stored as "42", and a null column gives Nothing.
        ID = IIf(IsDBNull(dr.Item("id")), Nothing, dr.Item("id"))
        ImportID = IIf(IsDBNull(dr.Item("ImportId")), Nothing, dr.Item("ImportId"))
        StoreID = IIf(IsDBNull(dr.Item("StoreID")), Nothing, dr.Item("StoreID"))
        ProductID = IIf(IsDBNull(dr.Item("productID")), Nothing, dr.Item("productID"))
        Description = IIf(IsDBNull(dr.Item("description")), Nothing, dr.Item("description"))
        AlterProName = IIf(IsDBNull(dr.Item("alterProName")), Nothing, dr.Item("alterProName"))
        Note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        Quantity = IIf(IsDBNull(dr.Item("quantity")), Nothing, dr.Item("quantity"))
        UnitPrice = IIf(IsDBNull(dr.Item("unitPrice")), Nothing, dr.Item("unitPrice"))
        UnitPrice2 = IIf(IsDBNull(dr.Item("unitPrice2")), Nothing, dr.Item("unitPrice2"))
        Amount = IIf(IsDBNull(dr.Item("amount")), Nothing, dr.Item("amount"))
        Amount2 = IIf(IsDBNull(dr.Item("amount2")), Nothing, dr.Item("amount2"))
        TaxRate = IIf(IsDBNull(dr.Item("taxRate")), Nothing, dr.Item("taxRate"))
        ' ImportDutyRate is read here and in the DataRowView constructor only.
        ImportDutyRate = IIf(IsDBNull(dr.Item("ImportDutyRate")), Nothing, dr.Item("ImportDutyRate"))
        TaxAmount = IIf(IsDBNull(dr.Item("taxAmount")), Nothing, dr.Item("taxAmount"))
        TaxAmount2 = IIf(IsDBNull(dr.Item("taxAmount2")), Nothing, dr.Item("taxAmount2"))
        StockAccount = IIf(IsDBNull(dr.Item("stockAccount")), Nothing, dr.Item("stockAccount"))
        StockDetail1 = IIf(IsDBNull(dr.Item("stockDetail1")), Nothing, dr.Item("stockDetail1"))
        StockDetail2 = IIf(IsDBNull(dr.Item("stockDetail2")), Nothing, dr.Item("stockDetail2"))
        CostAccount = IIf(IsDBNull(dr.Item("costAccount")), Nothing, dr.Item("costAccount"))
        CostDetail1 = IIf(IsDBNull(dr.Item("costDetail1")), Nothing, dr.Item("costDetail1"))
        CostDetail2 = IIf(IsDBNull(dr.Item("costDetail2")), Nothing, dr.Item("costDetail2"))
        PayableAccount = IIf(IsDBNull(dr.Item("payableAccount")), Nothing, dr.Item("payableAccount"))
        PayableDetail1 = IIf(IsDBNull(dr.Item("payableDetail1")), Nothing, dr.Item("payableDetail1"))
        PayableDetail2 = IIf(IsDBNull(dr.Item("payableDetail2")), Nothing, dr.Item("payableDetail2"))
        TaxAccount = IIf(IsDBNull(dr.Item("taxAccount")), Nothing, dr.Item("taxAccount"))
        TaxDetail1 = IIf(IsDBNull(dr.Item("taxDetail1")), Nothing, dr.Item("taxDetail1"))
        TaxDetail2 = IIf(IsDBNull(dr.Item("taxDetail2")), Nothing, dr.Item("taxDetail2"))
        AddCostAmount = IIf(IsDBNull(dr.Item("addCostAmount")), Nothing, dr.Item("addCostAmount"))
        ImportTaxAmount = IIf(IsDBNull(dr.Item("importTaxAmount")), Nothing, dr.Item("importTaxAmount"))
        AddCostAmount2 = IIf(IsDBNull(dr.Item("addCostAmount2")), Nothing, dr.Item("addCostAmount2"))
        ImportTaxAmount2 = IIf(IsDBNull(dr.Item("importTaxAmount2")), Nothing, dr.Item("importTaxAmount2"))
        ApportionType = IIf(IsDBNull(dr.Item("apportionType")), Nothing, dr.Item("apportionType"))
        ' A null updateTime yields Nothing, which converts to Date's default value,
        ' DateTime.MinValue, rather than today's date, because this constructor does not run the
        ' empty one.
        UpdateTime = IIf(IsDBNull(dr.Item("updateTime")), Nothing, dr.Item("updateTime"))
        UserID = IIf(IsDBNull(dr.Item("userID")), Nothing, dr.Item("userID"))
        ImportTaxAccount = IIf(IsDBNull(dr.Item("importTaxAccount")), Nothing, dr.Item("importTaxAccount"))
        ImportTaxDetail1 = IIf(IsDBNull(dr.Item("importTaxDetail1")), Nothing, dr.Item("importTaxDetail1"))
        ImportTaxDetail2 = IIf(IsDBNull(dr.Item("importTaxDetail2")), Nothing, dr.Item("importTaxDetail2"))
        ImportDutyAccount = IIf(IsDBNull(dr.Item("importDutyAccount")), Nothing, dr.Item("importDutyAccount"))
        ImportDutyDetail1 = IIf(IsDBNull(dr.Item("importDutyDetail1")), Nothing, dr.Item("importDutyDetail1"))
        ImportDutyDetail2 = IIf(IsDBNull(dr.Item("importDutyDetail2")), Nothing, dr.Item("importDutyDetail2"))
    End Sub
    ''' <summary>
    ''' Mirrors the DataRow constructor column for column, so a column added or renamed must change
    ''' both lists. It reads through the view, so values come from the row version the view exposes,
    ''' such as the proposed value of a row being edited through it.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        ID = IIf(IsDBNull(dr.Item("id")), Nothing, dr.Item("id"))
        ImportID = IIf(IsDBNull(dr.Item("ImportId")), Nothing, dr.Item("ImportId"))
        StoreID = IIf(IsDBNull(dr.Item("StoreID")), Nothing, dr.Item("StoreID"))
        ProductID = IIf(IsDBNull(dr.Item("productID")), Nothing, dr.Item("productID"))
        Description = IIf(IsDBNull(dr.Item("description")), Nothing, dr.Item("description"))
        AlterProName = IIf(IsDBNull(dr.Item("alterProName")), Nothing, dr.Item("alterProName"))
        Note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        Quantity = IIf(IsDBNull(dr.Item("quantity")), Nothing, dr.Item("quantity"))
        UnitPrice = IIf(IsDBNull(dr.Item("unitPrice")), Nothing, dr.Item("unitPrice"))
        UnitPrice2 = IIf(IsDBNull(dr.Item("unitPrice2")), Nothing, dr.Item("unitPrice2"))
        Amount = IIf(IsDBNull(dr.Item("amount")), Nothing, dr.Item("amount"))
        Amount2 = IIf(IsDBNull(dr.Item("amount2")), Nothing, dr.Item("amount2"))
        TaxRate = IIf(IsDBNull(dr.Item("taxRate")), Nothing, dr.Item("taxRate"))
        ImportDutyRate = IIf(IsDBNull(dr.Item("ImportDutyRate")), Nothing, dr.Item("ImportDutyRate"))
        TaxAmount = IIf(IsDBNull(dr.Item("taxAmount")), Nothing, dr.Item("taxAmount"))
        TaxAmount2 = IIf(IsDBNull(dr.Item("taxAmount2")), Nothing, dr.Item("taxAmount2"))
        StockAccount = IIf(IsDBNull(dr.Item("stockAccount")), Nothing, dr.Item("stockAccount"))
        StockDetail1 = IIf(IsDBNull(dr.Item("stockDetail1")), Nothing, dr.Item("stockDetail1"))
        StockDetail2 = IIf(IsDBNull(dr.Item("stockDetail2")), Nothing, dr.Item("stockDetail2"))
        CostAccount = IIf(IsDBNull(dr.Item("costAccount")), Nothing, dr.Item("costAccount"))
        CostDetail1 = IIf(IsDBNull(dr.Item("costDetail1")), Nothing, dr.Item("costDetail1"))
        CostDetail2 = IIf(IsDBNull(dr.Item("costDetail2")), Nothing, dr.Item("costDetail2"))
        PayableAccount = IIf(IsDBNull(dr.Item("payableAccount")), Nothing, dr.Item("payableAccount"))
        PayableDetail1 = IIf(IsDBNull(dr.Item("payableDetail1")), Nothing, dr.Item("payableDetail1"))
        PayableDetail2 = IIf(IsDBNull(dr.Item("payableDetail2")), Nothing, dr.Item("payableDetail2"))
        TaxAccount = IIf(IsDBNull(dr.Item("taxAccount")), Nothing, dr.Item("taxAccount"))
        TaxDetail1 = IIf(IsDBNull(dr.Item("taxDetail1")), Nothing, dr.Item("taxDetail1"))
        TaxDetail2 = IIf(IsDBNull(dr.Item("taxDetail2")), Nothing, dr.Item("taxDetail2"))
        AddCostAmount = IIf(IsDBNull(dr.Item("addCostAmount")), Nothing, dr.Item("addCostAmount"))
        ImportTaxAmount = IIf(IsDBNull(dr.Item("importTaxAmount")), Nothing, dr.Item("importTaxAmount"))
        AddCostAmount2 = IIf(IsDBNull(dr.Item("addCostAmount2")), Nothing, dr.Item("addCostAmount2"))
        ImportTaxAmount2 = IIf(IsDBNull(dr.Item("importTaxAmount2")), Nothing, dr.Item("importTaxAmount2"))
        ApportionType = IIf(IsDBNull(dr.Item("apportionType")), Nothing, dr.Item("apportionType"))
        ' As in the DataRow constructor, a null column here leaves UpdateTime at
        ' DateTime.MinValue.
        UpdateTime = IIf(IsDBNull(dr.Item("updateTime")), Nothing, dr.Item("updateTime"))
        UserID = IIf(IsDBNull(dr.Item("userID")), Nothing, dr.Item("userID"))
        ImportTaxAccount = IIf(IsDBNull(dr.Item("importTaxAccount")), Nothing, dr.Item("importTaxAccount"))
        ImportTaxDetail1 = IIf(IsDBNull(dr.Item("importTaxDetail1")), Nothing, dr.Item("importTaxDetail1"))
        ImportTaxDetail2 = IIf(IsDBNull(dr.Item("importTaxDetail2")), Nothing, dr.Item("importTaxDetail2"))
        ImportDutyAccount = IIf(IsDBNull(dr.Item("importDutyAccount")), Nothing, dr.Item("importDutyAccount"))
        ImportDutyDetail1 = IIf(IsDBNull(dr.Item("importDutyDetail1")), Nothing, dr.Item("importDutyDetail1"))
        ImportDutyDetail2 = IIf(IsDBNull(dr.Item("importDutyDetail2")), Nothing, dr.Item("importDutyDetail2"))
    End Sub
    ''' <summary>
    ''' ID and the other String properties receive row values converted to text, so key comparisons
    ''' made on this object are string comparisons, not numeric ones.
    ''' </summary>
    Public Property ID As String

    Public Property ImportID As String

    Public Property StoreID As String

    Public Property ProductID As String

    Public Property Description As String

    Public Property AlterProName As String

    Public Property Note As String

    ''' <summary>
    ''' Quantity, the prices, amounts and rates are typed Object so a null column stays Nothing and
    ''' can be told apart from zero. When filled from a row, they keep whatever type the column
    ''' holds, so callers convert before doing arithmetic.
    ''' </summary>
    Public Property Quantity As Object

    Public Property UnitPrice As Object


    Public Property UnitPrice2 As Object

    Public Property Amount As Object


    Public Property Amount2 As Object

    Public Property TaxRate As Object

    Public Property ImportDutyRate As Object

    Public Property TaxAmount As Object


    Public Property TaxAmount2 As Object

    Public Property StockAccount As String

    Public Property StockDetail1 As String

    Public Property StockDetail2 As String

    Public Property CostAccount As String

    Public Property CostDetail1 As String

    Public Property CostDetail2 As String

    Public Property PayableAccount As String

    Public Property PayableDetail1 As String

    Public Property PayableDetail2 As String

    Public Property TaxAccount As String

    Public Property TaxDetail1 As String

    Public Property TaxDetail2 As String

    ''' <summary>
    ''' ImportDutyAccount and its two detail fields come from importDutyAccount, importDutyDetail1
    ''' and importDutyDetail2 in the row constructors, and nothing else in this class assigns them.
    ''' </summary>
    Public Property ImportDutyAccount As String

    Public Property ImportDutyDetail1 As String

    Public Property ImportDutyDetail2 As String

    ''' <summary>
    ''' Like the other Object amounts, these pass a row value through unchanged. The positional
    ''' constructor keeps whatever object the caller gives, so a string or an integer here stays a
    ''' string or an integer.
    ''' </summary>
    Public Property AddCostAmount As Object


    Public Property ImportTaxAmount As Object


    Public Property AddCostAmount2 As Object

    Public Property ImportTaxAmount2 As Object

    ''' <summary>
    ''' ApportionType is Object too, so its stored form depends on the source column or the caller.
    ''' Code that branches on it has to convert it to one type before comparing.
    ''' </summary>
    Public Property ApportionType As Object


    ''' <summary>
    ''' A Date cannot hold Nothing. After construction, this is today at midnight, the caller's
    ''' value, or DateTime.MinValue when the row's updateTime was null.
    ''' </summary>
    Public Property UpdateTime As Date

    Public Property UserID As String

    ''' <summary>
    ''' Unlike the import-duty trio, the import-tax account and its two detail fields are set by
    ''' every constructor except the empty one.
    ''' </summary>
    Public Property ImportTaxAccount As String

    Public Property ImportTaxDetail1 As String

    Public Property ImportTaxDetail2 As String
End Class
