' Carries one line of a stock transfer: the import and export stores, the product, quantity,
' prices and amounts, debit and credit accounts with their details, and an update time and user.
' Three constructors fill the same nineteen properties, either from explicit arguments or from a
' DataRow or DataRowView. Both row constructors read their column keys from g.ar with the same
' numbers, so when a column is added both must change together.
Imports System.Data

Public Class StockTransferDetailEntity

#Region "-Constructors-"
    ''' <summary>
    ''' Leaves every String and Object property Nothing and UpdateTime at the default Date value,
    ''' for callers that set properties one by one.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Arguments are positional and most are String, so swapping two of them still compiles and
    ''' stores values in the wrong properties; passing Nothing for the Date argument yields the
    ''' default Date value.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _stockTransferID As String, ByVal _importStore As String, _
                   ByVal _exportStore As String, ByVal _productID As String, ByVal _description As String, _
                   ByVal _quantity As Object, ByVal _unitPrice As Object, ByVal _unitPrice2 As Object, ByVal _amount As Object, _
                   ByVal _amount2 As Object, ByVal _debitAccount As String, ByVal _debitDetail1 As String, _
                   ByVal _debitDetail2 As String, ByVal _creditAccount As String, ByVal _creditDetail1 As String, _
                   ByVal _creditDetail2 As String, ByVal _updateTime As Date, ByVal _userID As String)
        Me.ID = _ID
        Me.StockTransferID = _stockTransferID
        Me.ImportStore = _importStore
        Me.ExportStore = _exportStore
        Me.ProductID = _productID
        Me.Description = _description
        ' Numeric fields are Object, so the caller's value, including Nothing, is stored with no
        ' conversion.
        Me.Quantity = _quantity
        Me.UnitPrice = _unitPrice
        Me.UnitPrice2 = _unitPrice2
        Me.Amount = _amount
        Me.Amount2 = _amount2
        Me.DebitAccount = _debitAccount
        Me.DebitDetail1 = _debitDetail1
        Me.DebitDetail2 = _debitDetail2
        Me.CreditAccount = _creditAccount
        Me.CreditDetail1 = _creditDetail1
        Me.CreditDetail2 = _creditDetail2
        Me.UpdateTime = _updateTime
        Me.UserID = _userID
    End Sub

    ''' <summary>
    ''' Each column is tested with IsDBNull, and a null becomes Nothing. Because IIf evaluates both
    ''' arguments, every column is read twice. Non-null values reach String properties through
    ''' implicit conversion, which throws InvalidCastException if a value cannot convert.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.StockTransferID = IIf(IsDBNull(dr(g.ar(1581553269))), Nothing, dr(g.ar(1581553269)))
        Me.ImportStore = IIf(IsDBNull(dr(g.ar(1581553307))), Nothing, dr(g.ar(1581553307)))
        Me.ExportStore = IIf(IsDBNull(dr(g.ar(1581553293))), Nothing, dr(g.ar(1581553293)))
        Me.ProductID = IIf(IsDBNull(dr(g.ar(1581549800))), Nothing, dr(g.ar(1581549800)))
        Me.Description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
        Me.Quantity = IIf(IsDBNull(dr(g.ar(1581551488))), Nothing, dr(g.ar(1581551488)))
        Me.UnitPrice = IIf(IsDBNull(dr(g.ar(1581547940))), Nothing, dr(g.ar(1581547940)))
        Me.UnitPrice2 = IIf(IsDBNull(dr(g.ar(1581547988))), Nothing, dr(g.ar(1581547988)))
        Me.Amount = IIf(IsDBNull(dr(g.ar(1581551551))), Nothing, dr(g.ar(1581551551)))
        Me.Amount2 = IIf(IsDBNull(dr(g.ar(1581550918))), Nothing, dr(g.ar(1581550918)))
        Me.DebitAccount = IIf(IsDBNull(dr(g.ar(1581550959))), Nothing, dr(g.ar(1581550959)))
        Me.DebitDetail1 = IIf(IsDBNull(dr(g.ar(1581550994))), Nothing, dr(g.ar(1581550994)))
        Me.DebitDetail2 = IIf(IsDBNull(dr(g.ar(1581550981))), Nothing, dr(g.ar(1581550981)))
        Me.CreditAccount = IIf(IsDBNull(dr(g.ar(1581551016))), Nothing, dr(g.ar(1581551016)))
        Me.CreditDetail1 = IIf(IsDBNull(dr(g.ar(1581551068))), Nothing, dr(g.ar(1581551068)))
        Me.CreditDetail2 = IIf(IsDBNull(dr(g.ar(1581551040))), Nothing, dr(g.ar(1581551040)))
        ' A null update time cannot stay Nothing in a Date property, so it becomes the default
        ' Date value and cannot be told apart from that value actually being stored.
        Me.UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        Me.UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
    End Sub

    ''' <summary>
    ''' Uses the same mapping as the DataRow overload but reads through a DataRowView, so values
    ''' come from whichever row version the view exposes, for example a pending edit rather than the
    ''' original.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.StockTransferID = IIf(IsDBNull(dr(g.ar(1581553269))), Nothing, dr(g.ar(1581553269)))
        Me.ImportStore = IIf(IsDBNull(dr(g.ar(1581553307))), Nothing, dr(g.ar(1581553307)))
        Me.ExportStore = IIf(IsDBNull(dr(g.ar(1581553293))), Nothing, dr(g.ar(1581553293)))
        Me.ProductID = IIf(IsDBNull(dr(g.ar(1581549800))), Nothing, dr(g.ar(1581549800)))
        Me.Description = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
        Me.Quantity = IIf(IsDBNull(dr(g.ar(1581551488))), Nothing, dr(g.ar(1581551488)))
        Me.UnitPrice = IIf(IsDBNull(dr(g.ar(1581547940))), Nothing, dr(g.ar(1581547940)))
        Me.UnitPrice2 = IIf(IsDBNull(dr(g.ar(1581547988))), Nothing, dr(g.ar(1581547988)))
        Me.Amount = IIf(IsDBNull(dr(g.ar(1581551551))), Nothing, dr(g.ar(1581551551)))
        Me.Amount2 = IIf(IsDBNull(dr(g.ar(1581550918))), Nothing, dr(g.ar(1581550918)))
        Me.DebitAccount = IIf(IsDBNull(dr(g.ar(1581550959))), Nothing, dr(g.ar(1581550959)))
        Me.DebitDetail1 = IIf(IsDBNull(dr(g.ar(1581550994))), Nothing, dr(g.ar(1581550994)))
        Me.DebitDetail2 = IIf(IsDBNull(dr(g.ar(1581550981))), Nothing, dr(g.ar(1581550981)))
        Me.CreditAccount = IIf(IsDBNull(dr(g.ar(1581551016))), Nothing, dr(g.ar(1581551016)))
        Me.CreditDetail1 = IIf(IsDBNull(dr(g.ar(1581551068))), Nothing, dr(g.ar(1581551068)))
        Me.CreditDetail2 = IIf(IsDBNull(dr(g.ar(1581551040))), Nothing, dr(g.ar(1581551040)))
        Me.UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        Me.UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
    End Sub
#End Region

#Region "-Properties-"
    Public Property ID() As String
    Public Property StockTransferID() As String
    Public Property ImportStore() As String
    Public Property ExportStore() As String
    Public Property ProductID() As String
    Public Property Description() As String
    ''' <summary>
    ''' Quantity, prices and amounts stay Object, so a database null arrives as Nothing rather than
    ''' zero and the stored numeric type is kept.
    ''' </summary>
    Public Property Quantity() As Object
    Public Property UnitPrice() As Object
    Public Property UnitPrice2() As Object
    Public Property Amount() As Object
    Public Property Amount2() As Object
    ''' <summary>
    ''' The debit and credit sides each have an account and two detail fields that are filled
    ''' independently; nothing here checks that the details match their account.
    ''' </summary>
    Public Property DebitAccount() As String
    Public Property DebitDetail1() As String
    Public Property DebitDetail2() As String
    Public Property CreditAccount() As String
    Public Property CreditDetail1() As String
    Public Property CreditDetail2() As String
    Public Property UpdateTime() As Date
    Public Property UserID() As String
#End Region

End Class
