''' <summary>
''' Holds an ID, a name and a note as a simple record. It is built empty, from values, or from a
''' DataRow or DataRowView whose ID, Name and note columns map to the fields, with database nulls
''' turned into Nothing.
''' </summary>
Public Class ImportTypeEntity
    Private _ID As Object
    Private _Name As String
    Private _note As String

    Public Sub New()

    End Sub
    Public Sub New(ByVal _ID As Object, ByVal _Name As String, ByVal _note As String)
        Me._ID = _ID
        Me._Name = _Name
        Me._note = _note

    End Sub
    Public Sub New(ByVal dr As DataRow)
        ' Both IIf branches run, so each of the three columns must exist even when its value is
        ' null; ID stays an Object in the source's own type.
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        Me._note = IIf(IsDBNull(dr("note")), Nothing, dr("note"))

    End Sub
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        Me._note = IIf(IsDBNull(dr("note")), Nothing, dr("note"))
    End Sub
    Public Property ID() As Object
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As Object)
            Me._ID = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal Value As String)
            Me._Name = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return Me._note
        End Get
        Set(ByVal Value As String)
            Me._note = Value
        End Set
    End Property
End Class
