''' <summary>
''' Holds one import-cost charge tied to an invoice. It carries identifiers, description,
''' ALTER_PRONAME text, amount and tax amount, an untyped status, and the updating user and time.
''' Instances come from a positional constructor or from a DataRow or DataRowView with the column
''' names read below, where any database null becomes Nothing. The properties pass values straight
''' to and from the fields.
''' </summary>
Public Class Invoice_impCostEntity
Private _invoiceID As String
Private _importCostID As String
Private _description As String
Private _alterProName As String
Private _amount As Object
Private _taxAmount As Object
Private _userID As String
Private _updateTime As DateTime
''' <summary>
''' Status is typed as Object, so it keeps whatever boxed value the STATUS column holds, or Nothing
''' when the column is null.
''' </summary>
Private _status As Object

Public Sub New()
End Sub

''' <summary>
''' This signature puts the user ID before the update time and ends with status, which differs from
''' the detail entities, so positional calls must follow it exactly. Me. is required because the
''' parameters shadow the fields.
''' </summary>
Public Sub New(ByVal _invoiceID As String, ByVal _importCostID As String, ByVal _description As String, ByVal _alterProName As String, ByVal _amount As Object, ByVal _taxAmount As Object, ByVal _userID As String, ByVal _updateTime As DateTime, ByVal _status As Object)
Me._invoiceID = _invoiceID
Me._importCostID = _importCostID
Me._description = _description
Me._alterProName = _alterProName
Me._amount = _amount
Me._taxAmount = _taxAmount
Me._userID = _userID
Me._updateTime = _updateTime
Me._status = _status
End Sub

Public Sub New(ByVal dr As DataRow)
' Each IIf turns DBNull into Nothing. For a String field that gives a null reference, and for a
' DateTime field it gives DateTime.MinValue. Assigning the Object result to typed fields depends
' on Option Strict Off.
Me._invoiceID = iif(isdbnull(dr("INVOICE_ID")), Nothing, dr("INVOICE_ID"))
Me._importCostID = iif(IsDBNull(dr("IMPORT_COST_ID")), Nothing, dr("IMPORT_COST_ID"))
Me._description = iif(IsDBNull(dr("DESCRIPTION")), Nothing, dr("DESCRIPTION"))
Me._alterProName = iif(IsDBNull(dr("ALTER_PRONAME")), Nothing, dr("ALTER_PRONAME"))
Me._amount = iif(IsDBNull(dr("AMOUNT")), Nothing, dr("AMOUNT"))
Me._taxAmount = iif(IsDBNull(dr("TAX_AMOUNT")), Nothing, dr("TAX_AMOUNT"))
Me._userID = iif(IsDBNull(dr("USER_ID")), Nothing, dr("USER_ID"))
' Example: a row with a null UPDATE_TIME gives UpdateTime = 1/1/0001 00:00:00, which callers must
' treat as missing.
Me._updateTime = iif(IsDBNull(dr("UPDATE_TIME")), Nothing, dr("UPDATE_TIME"))
Me._status = iif(IsDBNull(dr("STATUS")), Nothing, dr("STATUS"))
End Sub

''' <summary>
''' Reads the same nine columns through the view, using the row version the view exposes. A missing
''' column makes the indexer throw, as it does with a DataRow.
''' </summary>
Public Sub New(ByVal dr As DataRowView)
Me._invoiceID = iif(isdbnull(dr("INVOICE_ID")), Nothing, dr("INVOICE_ID"))
Me._importCostID = iif(IsDBNull(dr("IMPORT_COST_ID")), Nothing, dr("IMPORT_COST_ID"))
Me._description = iif(IsDBNull(dr("DESCRIPTION")), Nothing, dr("DESCRIPTION"))
Me._alterProName = iif(IsDBNull(dr("ALTER_PRONAME")), Nothing, dr("ALTER_PRONAME"))
Me._amount = iif(IsDBNull(dr("AMOUNT")), Nothing, dr("AMOUNT"))
Me._taxAmount = iif(IsDBNull(dr("TAX_AMOUNT")), Nothing, dr("TAX_AMOUNT"))
Me._userID = iif(IsDBNull(dr("USER_ID")), Nothing, dr("USER_ID"))
Me._updateTime = iif(IsDBNull(dr("UPDATE_TIME")), Nothing, dr("UPDATE_TIME"))
Me._status = iif(IsDBNull(dr("STATUS")), Nothing, dr("STATUS"))
End Sub
Public Property InvoiceID() As String
  Get
        Return Me._invoiceID
  End Get
  Set(ByVal Value As String)
        Me._invoiceID = Value
  End Set
End Property

Public Property ImportCostID() As String
  Get
        Return Me._importCostID
  End Get
  Set(ByVal Value As String)
        Me._importCostID = Value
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

Public Property UserID() As String
  Get
        Return Me._userID
  End Get
  Set(ByVal Value As String)
        Me._userID = Value
  End Set
End Property

Public Property UpdateTime() As DateTime
  Get
        Return Me._updateTime
  End Get
  Set(ByVal Value As DateTime)
        Me._updateTime = Value
  End Set
End Property

''' <summary>
''' No check is made on assigned values, so any object, including Nothing, is accepted.
''' </summary>
Public Property Status() As Object
  Get
        Return Me._status
  End Get
  Set(ByVal Value As Object)
        Me._status = Value
  End Set
End Property


End Class 
