''' <summary>
''' Builds an untyped seven-column account table, wraps its first row in an AccountEntity directly
''' and its second through the unsorted DefaultView, prints both, then prints four flags of a
''' RightEntity made from 13.
''' </summary>
Module Program
    Sub Main()
        ' Two account rows, read as the data tier hands them over.
        Dim table As New DataTable("Account")
        For Each column In {"ID", "Name", "Name2", "ParentID", "Property", "UpdateTime", "UserID"}
            table.Columns.Add(column)
        Next
        ' Rows.Add turns Nothing into the column default, which is DBNull here, so only the first
        ' row has a null ParentID.
        table.Rows.Add("111", "Cash on hand", "Cash", Nothing, "0", "2026-12-01", "admin")
        table.Rows.Add("1111", "Cash in VND", "VND cash", "111", "0", "2026-12-01", "admin")

        Dim fromRow As New AccountEntity(table.Rows(0))
        Dim fromView As New AccountEntity(table.DefaultView(1))
        For Each account In {fromRow, fromView}
            Console.WriteLine("Account {0}: {1}, parent {2}", account.ID, account.Name, If(account.ParentID, "(none)"))
        Next

        ' 13 = Print 8 + Edit 4 + Add 1.
        Dim right As New RightEntity(13)
        Console.WriteLine("Right 13: Print={0} Edit={1} Delete={2} Add={3}", right.isPrint, right.isEdit, right.isDelete, right.isAdd)
    End Sub
End Module
