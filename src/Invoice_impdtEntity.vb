''' <summary>
''' Holds one invoice detail line linked to an import detail, keeping identifiers, text, quantity,
''' amount, tax amount and audit values. Instances are filled positionally or from a DataRow or
''' DataRowView carrying the upper-case columns read below. A null column becomes Nothing, or
''' DateTime.MinValue for the update time. Every property is a direct getter and setter over its
''' field.
''' </summary>
Public Class Invoice_impdtEntity
Private _invoiceID As String
Private _importDetailID As String
Private _description As String
Private _alterProName As String
''' <summary>
''' Numeric columns are stored as Object, keeping the provider's boxed type, or Nothing when the
''' column is null.
''' </summary>
Private _quantity As Object
Private _amount As Object
Private _taxAmount As Object
Private _updateTime As DateTime
Private _userID As String

Public Sub New()
End Sub

''' <summary>
''' The argument order is invoice ID, import-detail ID, description, ALTER_PRONAME, quantity,
''' amount, tax, time, user. Me. distinguishes each field from the parameter of the same name that
''' shadows it.
''' </summary>
Public Sub New(ByVal _invoiceID As String, ByVal _importDetailID As String, ByVal _description As String, ByVal _alterProName As String, ByVal _quantity As Object, ByVal _amount As Object, ByVal _taxAmount As Object, ByVal _updateTime As DateTime, ByVal _userID As String)
Me._invoiceID = _invoiceID
Me._importDetailID = _importDetailID
Me._description = _description
Me._alterProName = _alterProName
Me._quantity = _quantity
Me._amount = _amount
Me._taxAmount = _taxAmount
Me._updateTime = _updateTime
Me._userID = _userID
End Sub

Public Sub New(ByVal dr As DataRow)
' IIf evaluates both branches, so each column is read regardless of nullness. Its Object result is
' narrowed implicitly into String and DateTime fields, which compiles only with Option Strict Off.
' Any absent column makes the indexer throw.
Me._invoiceID = iif(isdbnull(dr("INVOICE_ID")), nothing, dr("INVOICE_ID"))
Me._importDetailID = iif(isdbnull( dr("IMPORT_DETAIL_ID")), nothing, dr("IMPORT_DETAIL_ID"))
Me._description = iif(isdbnull( dr("DESCRIPTION")), nothing, dr("DESCRIPTION"))
Me._alterProName = iif(isdbnull( dr("ALTER_PRONAME")), nothing, dr("ALTER_PRONAME"))
Me._quantity = iif(isdbnull( dr("QUANTITY")), nothing, dr("QUANTITY"))
Me._amount = iif(isdbnull( dr("AMOUNT")), nothing, dr("AMOUNT"))
Me._taxAmount = iif(isdbnull( dr("TAX_AMOUNT")), nothing, dr("TAX_AMOUNT"))
' Example: a null UPDATE_TIME makes IIf yield Nothing, which converts to the DateTime default,
' 1/1/0001 00:00:00.
Me._updateTime = iif(isdbnull( dr("UPDATE_TIME")), nothing, dr("UPDATE_TIME"))
Me._userID = iif(isdbnull( dr("USER_ID")), nothing, dr("USER_ID"))
End Sub

''' <summary>
''' Uses the same mapping as the DataRow constructor, reading through the view so that values follow
''' the row version it exposes.
''' </summary>
Public Sub New(ByVal dr As DataRowView)
Me._invoiceID = iif(isdbnull(dr("INVOICE_ID")), nothing, dr("INVOICE_ID"))
Me._importDetailID = iif(isdbnull( dr("IMPORT_DETAIL_ID")), nothing, dr("IMPORT_DETAIL_ID"))
Me._description = iif(isdbnull( dr("DESCRIPTION")), nothing, dr("DESCRIPTION"))
Me._alterProName = iif(isdbnull( dr("ALTER_PRONAME")), nothing, dr("ALTER_PRONAME"))
Me._quantity = iif(isdbnull( dr("QUANTITY")), nothing, dr("QUANTITY"))
Me._amount = iif(isdbnull( dr("AMOUNT")), nothing, dr("AMOUNT"))
Me._taxAmount = iif(isdbnull( dr("TAX_AMOUNT")), nothing, dr("TAX_AMOUNT"))
Me._updateTime = iif(isdbnull( dr("UPDATE_TIME")), nothing, dr("UPDATE_TIME"))
Me._userID = iif(isdbnull( dr("USER_ID")), nothing, dr("USER_ID"))
End Sub
Public Property InvoiceID() As String
  Get
           Return Me._invoiceID
  End Get
  Set(ByVal Value As String)
           Me._invoiceID = Value
  End Set
End Property

Public Property ImportDetailID() As String
  Get
           Return Me._importDetailID
  End Get
  Set(ByVal Value As String)
           Me._importDetailID = Value
  End Set
End Property

Public Property Description() As String
  Get
           Return Me._description
  End Get
  Set(ByVal Value As String)
           Me._description = Value
  End Set
End Property

Public Property AlterProName() As String
  Get
           Return Me._alterProName
  End Get
  Set(ByVal Value As String)
           Me._alterProName = Value
  End Set
End Property

''' <summary>
''' May return Nothing when QUANTITY was null, so arithmetic on it needs a check first.
''' </summary>
Public Property Quantity() As Object
  Get
           Return Me._quantity
  End Get
  Set(ByVal Value As Object)
           Me._quantity = Value
  End Set
End Property

Public Property Amount() As Object
  Get
           Return Me._amount
  End Get
  Set(ByVal Value As Object)
           Me._amount = Value
  End Set
End Property

Public Property TaxAmount() As Object
  Get
           Return Me._taxAmount
  End Get
  Set(ByVal Value As Object)
           Me._taxAmount = Value
  End Set
End Property

''' <summary>
''' Unset or null times read back as DateTime.MinValue rather than Nothing.
''' </summary>
Public Property UpdateTime() As DateTime
  Get
           Return Me._updateTime
  End Get
  Set(ByVal Value As DateTime)
           Me._updateTime = Value
  End Set
End Property

Public Property UserID() As String
  Get
           Return Me._userID
  End Get
  Set(ByVal Value As String)
           Me._userID = Value
  End Set
End Property


End Class 
