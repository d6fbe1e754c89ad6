''' <summary>
''' Maps a row into the inherited ID, Name, Name2, UserID and UpdateTime members, from either a
''' DataRow or a DataRowView with the same column names.
''' </summary>
Public Class CurrencyEntity : Inherits BaseEntity

    Public Sub New()
        ' Now.Date keeps today's date with the time set to midnight, so a new record gets a
        ' day-only timestamp.
        UpdateTime = Now.Date
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Name = IIf(IsDBNull(dr.Item("Name")), Nothing, dr.Item("Name"))
        Name2 = IIf(IsDBNull(dr.Item("Name2")), Nothing, dr.Item("Name2"))
        UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
    End Sub

    Public Sub New(ByVal dr As DataRowView)
        ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Name = IIf(IsDBNull(dr.Item("Name")), Nothing, dr.Item("Name"))
        Name2 = IIf(IsDBNull(dr.Item("Name2")), Nothing, dr.Item("Name2"))
        UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
    End Sub

End Class
