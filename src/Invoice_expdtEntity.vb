''' <summary>
''' Holds one invoice detail line linked to an export detail as a plain mutable object. It carries
''' text, quantity, amount, tax amount and audit values. It is filled from positional arguments or
''' from a DataRow or DataRowView that has the upper-case columns read below. Both row constructors
''' turn a database null into Nothing. The properties only read and write their fields, with no
''' validation or conversion.
''' </summary>
Public Class Invoice_expdtEntity
Private _invoiceID As String
Private _exportDetailID As String
Private _description As String
Private _alterProName As String
''' <summary>
''' Quantity, amount and tax amount are typed as Object, so the provider's boxed value is kept as it
''' was read. A null column is held as Nothing rather than zero, so callers should test with
''' IsNothing, not IsDBNull.
''' </summary>
Private _quantity As Object
Private _amount As Object
Private _taxAmount As Object
''' <summary>
''' A DateTime cannot hold Nothing, so a null UPDATE_TIME, or the empty constructor, leaves this at
''' DateTime.MinValue.
''' </summary>
Private _updateTime As DateTime
Private _userID As String

Public Sub New()
End Sub

''' <summary>
''' The parameters have the same names as the fields and shadow them, so every assignment needs Me.
''' or the parameter would be assigned to itself and the field left unset.
''' </summary>
Public Sub New(ByVal _invoiceID As String, ByVal _exportDetailID As String, ByVal _description As String, ByVal _alterProName As String, ByVal _quantity As Object, ByVal _amount As Object, ByVal _taxAmount As Object, ByVal _updateTime As DateTime, ByVal _userID As String)
Me._invoiceID = _invoiceID
Me._exportDetailID = _exportDetailID
Me._description = _description
Me._alterProName = _alterProName
Me._quantity = _quantity
Me._amount = _amount
Me._taxAmount = _taxAmount
Me._updateTime = _updateTime
Me._userID = _userID
End Sub

Public Sub New(ByVal dr As DataRow)
' IIf evaluates both branches, so each column is read even when it is null. IIf returns Object, so
' storing into String or DateTime fields relies on implicit conversion, which needs Option Strict
' Off. Every named column must exist in the row's table, or the indexer throws.
Me._invoiceID = iif(isdbnull(dr("INVOICE_ID")), Nothing, dr("INVOICE_ID"))
Me._exportDetailID = iif(IsDBNull(dr("EXPORT_DETAIL_ID")), Nothing, dr("EXPORT_DETAIL_ID"))
Me._description = iif(IsDBNull(dr("DESCRIPTION")), Nothing, dr("DESCRIPTION"))
Me._alterProName = iif(IsDBNull(dr("ALTER_PRONAME")), Nothing, dr("ALTER_PRONAME"))
Me._quantity = iif(IsDBNull(dr("QUANTITY")), Nothing, dr("QUANTITY"))
Me._amount = iif(IsDBNull(dr("AMOUNT")), Nothing, dr("AMOUNT"))
Me._taxAmount = iif(IsDBNull(dr("TAX_AMOUNT")), Nothing, dr("TAX_AMOUNT"))
' Example: a row whose UPDATE_TIME is null gives UpdateTime = 1/1/0001 00:00:00 rather than an
' empty value.
Me._updateTime = iif(IsDBNull(dr("UPDATE_TIME")), Nothing, dr("UPDATE_TIME"))
Me._userID = iif(IsDBNull(dr("USER_ID")), Nothing, dr("USER_ID"))
End Sub

''' <summary>
''' Uses the same column mapping as the DataRow constructor, but the values come through the view,
''' so they reflect the row version that the view exposes.
''' </summary>
Public Sub New(ByVal dr As DataRowView)
Me._invoiceID = iif(isdbnull(dr("INVOICE_ID")), Nothing, dr("INVOICE_ID"))
Me._exportDetailID = iif(IsDBNull(dr("EXPORT_DETAIL_ID")), Nothing, dr("EXPORT_DETAIL_ID"))
Me._description = iif(IsDBNull(dr("DESCRIPTION")), Nothing, dr("DESCRIPTION"))
Me._alterProName = iif(IsDBNull(dr("ALTER_PRONAME")), Nothing, dr("ALTER_PRONAME"))
Me._quantity = iif(IsDBNull(dr("QUANTITY")), Nothing, dr("QUANTITY"))
Me._amount = iif(IsDBNull(dr("AMOUNT")), Nothing, dr("AMOUNT"))
Me._taxAmount = iif(IsDBNull(dr("TAX_AMOUNT")), Nothing, dr("TAX_AMOUNT"))
Me._updateTime = iif(IsDBNull(dr("UPDATE_TIME")), Nothing, dr("UPDATE_TIME"))
Me._userID = iif(IsDBNull(dr("USER_ID")), Nothing, dr("USER_ID"))
End Sub
Public Property InvoiceID() As String
  Get
        Return Me._invoiceID
  End Get
  Set(ByVal Value As String)
        Me._invoiceID = Value
  End Set
End Property

Public Property ExportDetailID() As String
  Get
        Return Me._exportDetailID
  End Get
  Set(ByVal Value As String)
        Me._exportDetailID = Value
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
''' A missing time can only be detected by comparing this with DateTime.MinValue.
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
