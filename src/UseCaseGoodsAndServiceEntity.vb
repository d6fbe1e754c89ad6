''' <summary>
''' Carries one record of an ID, a name and a note, built either from explicit values or from a
''' DataRow or DataRowView whose DBNull columns become Nothing. ID is typed Object, so it keeps
''' whatever type the FieldName.KeyForeign column holds.
''' </summary>
Public Class UseCaseGoodsAndServiceEntity
    Private _ID As Object
    Public Property ID() As Object
        Get
            Return _ID
        End Get
        Set(ByVal value As Object)
            _ID = value
        End Set
    End Property

    Private _name As String
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Private _note As String
    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            _note = value
        End Set
    End Property

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Me is needed because the parameters share the fields' names; without it each assignment
    ''' would target the parameter itself.
    ''' </summary>
    Public Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _note As String)

        Me._ID = _ID
        Me._name = _name
        Me._note = _note

    End Sub

    Public Sub New(ByVal dr As DataRow)

        Me._ID = IIf(IsDBNull(dr(FieldName.KeyForeign)), Nothing, dr(FieldName.KeyForeign))
        Me._name = IIf(IsDBNull(dr(FieldName.Name)), Nothing, dr(FieldName.Name))
        Me._note = IIf(IsDBNull(dr(FieldName.Note)), Nothing, dr(FieldName.Note))

    End Sub

    ''' <summary>
    ''' Mirrors the DataRow constructor column for column, so the two must be kept in step.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)

        Me._ID = IIf(IsDBNull(dr(FieldName.KeyForeign)), Nothing, dr(FieldName.KeyForeign))
        Me._name = IIf(IsDBNull(dr(FieldName.Name)), Nothing, dr(FieldName.Name))
        Me._note = IIf(IsDBNull(dr(FieldName.Note)), Nothing, dr(FieldName.Note))

    End Sub
End Class
