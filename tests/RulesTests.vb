''' <summary>
''' Exercises entity behaviour beyond copying columns: decoding a rights value into four flags,
''' turning DBNull into Nothing or a default, throwing on rows that do not fit, converting the menu
''' action value, clearing control text and holding two icons. MenuTable builds a fresh table on
''' each call. That keeps the changes RowsThatDoNotFitThrow makes from reaching
''' MenuActionValueReadsBackAsAnInteger.
''' </summary>
Public Class RulesTests
    ''' <summary>
    ''' Each case gives a right value and the expected print, edit, delete and add flags. 13 expects
    ''' all but delete, 20 expects print and edit only, 3 expects delete and add only, and 0 expects
    ''' none.
    ''' </summary>
    <Theory>
    <InlineData(13, True, True, False, True)>
    <InlineData(0, False, False, False, False)>
    <InlineData(20, True, True, False, False)>
    <InlineData(3, False, False, True, True)>
    Public Sub RightValueDecodesIntoFlags(value As Integer, print As Boolean, edit As Boolean, delete As Boolean, add As Boolean)
        Dim right As New RightEntity(value)
        ' The arrays are compared element by element in the order print, edit, delete, add, so a
        ' failure points at the flag that differs.
        Assert.Equal({print, edit, delete, add}, {right.isPrint, right.isEdit, right.isDelete, right.isAdd})
    End Sub

    <Fact>
    Public Sub NullColumnsBecomeNothingOrTheTypesDefault()
        ' The columns get no type, so each is String, and Rows.Add with no values leaves every
        ' cell DBNull.
        Dim table As New DataTable()
        For Each column In {CommonConstant.FIELD_ID, CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_ISSUE_ID,
                            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_LIST_ISSUE_ID, CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.NAME,
                            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.MODEL, CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.SIGN,
                            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.QUANTITY, CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.FROM_NUMBER,
                            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TO_NUMBER, CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_ISSUE,
                            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_USE, CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.COMPANY_PRINT_NAME,
                            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TAX_CODE, CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.IS_USING,
                            CommonConstant.FIELD_UPDATE_TIME, CommonConstant.FIELD_USER_ID}
            table.Columns.Add(column)
        Next
        table.Rows.Add()
        ' The same all-null row goes through both constructors, so the DataRow and DataRowView
        ' paths must agree.
        For Each detail In {New InvoiceIssueDetailEntity(table.Rows(0)), New InvoiceIssueDetailEntity(table.DefaultView(0))}
            ' ID and InvoiceListIssueID must stay Nothing, while Quantity, IsUsing and DateIssue
            ' fall back to 0, False and Date.MinValue.
            Assert.Null(detail.ID)
            Assert.Equal(0, detail.Quantity)
            Assert.False(detail.IsUsing)
            Assert.Equal(Date.MinValue, detail.DateIssue)
            Assert.Null(detail.InvoiceListIssueID)
        Next
    End Sub

    <Fact>
    Public Sub RowsThatDoNotFitThrow()
        Dim table = MenuTable()
        ' The text "first" cannot become a number, so InvalidCastException is expected. The entity
        ' must convert Order_Display rather than store the text.
        table.Rows(0)("Order_Display") = "first"
        Assert.Throws(Of InvalidCastException)(Function() New MenuEntity(table.Rows(0)))
        ' The row still holds "first", so ArgumentException comes first only if the missing
        ' Item_ID is read before Order_Display is converted. The DataRow indexer throws that
        ' exception for an unknown column name.
        table.Columns.Remove("Item_ID")
        Assert.Throws(Of ArgumentException)(Function() New MenuEntity(table.Rows(0)))
    End Sub

    <Fact>
    Public Sub MenuActionValueReadsBackAsAnInteger()
        Dim table = MenuTable()
        For Each menu In {New MenuEntity(table.Rows(0)), New MenuEntity(table.DefaultView(0))}
            ' Action_Value holds the text "7", yet the property must hold a boxed Integer.
            ' AssertReads likewise gives Object properties an Integer column.
            Assert.IsType(Of Integer)(menu.actionValue)
            Assert.Equal(7, menu.actionValue)
        Next
    End Sub

    ''' <summary>
    ''' One menu row in text columns, as a menu table is read.
    ''' </summary>
    Private Function MenuTable() As DataTable
        Dim table As New DataTable()
        ' All eleven columns are untyped, so Type, Order_Display, Action_Value and Limit hold the
        ' strings "1", "2", "7" and "True".
        For Each column In {"Item_ID", "Parent_ID", "Form_ID", "Prompt", "Prompt2", "Picture", "Command", "Type", "Order_Display", "Action_Value", "Limit"}
            table.Columns.Add(column)
        Next
        ' Passing Nothing leaves Parent_ID and Picture null in the row.
        table.Rows.Add("M1", Nothing, "F1", "Open", "Open", Nothing, "open", "1", "2", "7", "True")
        Return table
    End Function

    <Fact>
    Public Sub ControlTextReSetClearsToNothing()
        Dim table As New DataTable()
        For Each column In {"name", "vnText", "enText", "file1", "file2"}
            table.Columns.Add(column)
        Next
        table.Rows.Add("btnSave", "Lưu", "Save", "a.ico", "b.ico")
        Dim text As New ControlTextEntity(table.Rows(0))
        ' ReSet has to set all five properties filled from the row to Nothing, not to empty
        ' strings.
        text.ReSet()
        Assert.Equal(New String() {Nothing, Nothing, Nothing, Nothing, Nothing}, {text.Name, text.VnText, text.EnText, text.File1, text.File2})
    End Sub

    <Fact>
    Public Sub ImageIconKeepsTwoIcons()
        Dim icon As New ImageIconEntity("save", SystemIcons.Application, SystemIcons.Information)
        Assert.True(icon.Icon1.Width > 0 AndAlso icon.Icon2.Height > 0)
        ' NotSame checks that the entity keeps the two icons it was given as separate objects.
        Assert.NotSame(icon.Icon1, icon.Icon2)
    End Sub
End Class
