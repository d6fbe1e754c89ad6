''' <summary>
''' Carries one item with an identifier, an invoice-type reference, a name and a note, and can be
''' built empty, from explicit values, or from a DataRow or DataRowView. Both row constructors turn
''' database nulls into Nothing. ID and InvoiceTypeID are Object, so they keep whatever type the
''' column supplies.
''' </summary>
Public Class DeclareItemEntity
    Private _ID, _InvoiceTypeID As Object
    Private _Name, _Note As String
    Public Sub New()
    End Sub

    Public Sub New(_ID As Object, _invoiceTypeID As Object, _name As String, _note As String)
        ' Me is needed because _ID and the other parameters share names with the fields.
        Me._ID = _ID
        Me._InvoiceTypeID = _invoiceTypeID
        Me._Name = _name
        Me._Note = _note
    End Sub

    Public Sub New(dr As DataRow)
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        ' The property is InvoiceTypeID but the source column is named InvoiceType, so renaming
        ' either side breaks both row constructors.
        Me._InvoiceTypeID = IIf(IsDBNull(dr("InvoiceType")), Nothing, dr("InvoiceType"))
        Me._Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        Me._Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
    End Sub

    Public Sub New(dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._InvoiceTypeID = IIf(IsDBNull(dr("InvoiceType")), Nothing, dr("InvoiceType"))
        Me._Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        Me._Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
    End Sub

    Public Property ID As Object
        Get
            Return _ID
        End Get
        Set(value As Object)
            _ID = value
        End Set
    End Property

    Public Property InvoiceTypeID As Object
        Get
            Return _InvoiceTypeID
        End Get
        Set(value As Object)
            _InvoiceTypeID = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property

    Public Property Note As String
        Get
            Return _Note
        End Get
        Set(value As String)
            _Note = value
        End Set
    End Property
End Class
