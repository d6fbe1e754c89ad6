''' <summary>
''' Carries an invoice type record with an ID, a name and a note. It can be built empty, from three
''' values, or from a DataRow or DataRowView. The row constructors look up the columns ID, name and
''' note by name, so a table without any of them throws. A DBNull cell becomes Nothing, not an empty
''' string. ID stays Object, so it keeps whatever type the database returned.
''' </summary>
Public Class InvoiceTypeEntity
    Private _ID As Object
    Private _name As String
    Private _note As String
#Region "Contructor"
    Public Sub New()
    End Sub

    Public Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _note As String)
        Me._ID = _ID
        Me._name = _name
        Me._note = _note
    End Sub

    Public Sub New(ByVal dr As DataRow)
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._name = IIf(IsDBNull(dr.Item("name")), Nothing, dr.Item("name"))
        Me._note = IIf(IsDBNull(dr.Item("note")), Nothing, dr.Item("note"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._name = IIf(IsDBNull(dr.Item("name")), Nothing, dr.Item("name"))
        Me._note = IIf(IsDBNull(dr.Item("note")), Nothing, dr.Item("note"))
    End Sub
#End Region

#Region "Properties"
    Public Property ID() As Object
        Get
            Return _ID
        End Get
        Set(ByVal Value As Object)
            _ID = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            _name = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal Value As String)
            _note = Value
        End Set
    End Property
#End Region
End Class
