''' <summary>
''' Holds one customer type: the members inherited from the base, plus a Hide flag. Three
''' constructors fill the same seven values, from explicit arguments, from a DataRow, or from a
''' DataRowView; the row forms turn DBNull cells into Nothing.
''' </summary>
Public Class CustomerTypeEntity
    Inherits BaseEntity
    Public Sub New()
        UpdateTime = Now.Date
    End Sub
    Public Sub New(ByVal id As String, _
    ByVal name As String, _
    ByVal name2 As String, _
    ByVal note As String, _
    ByVal updateTime As DateTime, _
    ByVal userID As String, _
    ByVal hide As Boolean)
        Me.ID = id
        Me.Name = name
        Me.Name2 = name2
        Me.Note = note
        Me.UpdateTime = updateTime
        Me.UserID = userID
        ' Writes the backing field directly; the Hide property setter does the same thing, so both
        ' paths give the same state.
        Me._Hide = hide
    End Sub
    Public Sub New(ByVal dr As DataRow)
        ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Name = IIf(IsDBNull(dr.Item("Name")), Nothing, dr.Item("Name"))
        Name2 = IIf(IsDBNull(dr.Item("Name2")), Nothing, dr.Item("Name2"))
        Note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
        UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        ' A DBNull Hide cell yields Nothing from IIf, which converts to False for the Boolean
        ' field, so a null in the table reads as not hidden.
        _Hide = IIf(IsDBNull(dr.Item("Hide")), Nothing, dr.Item("Hide"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Name = IIf(IsDBNull(dr.Item("Name")), Nothing, dr.Item("Name"))
        Name2 = IIf(IsDBNull(dr.Item("Name2")), Nothing, dr.Item("Name2"))
        Note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
        UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        _Hide = IIf(IsDBNull(dr.Item("Hide")), Nothing, dr.Item("Hide"))
    End Sub
    Private _Hide As Boolean
    Public Property Hide() As Boolean
        Get
            Return _Hide
        End Get
        Set(ByVal value As Boolean)
            _Hide = value
        End Set
    End Property
End Class
