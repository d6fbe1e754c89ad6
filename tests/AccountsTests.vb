Public Class AccountsTests
    <Fact>
    Public Sub AccountReadsRow()
        Dim t As New DataTable()
        For Each c In {"ID", "Name", "Name2", "ParentID", "Property", "UpdateTime", "UserID"}
            t.Columns.Add(c)
        Next
        t.Rows.Add("111", "Cash", "Cash2", "11", "1", Nothing, "u")
        Dim a As New AccountEntity(t.Rows(0))
        Assert.Equal("111", a.ID)
        Assert.Equal("11", a.ParentID)
    End Sub
End Class
