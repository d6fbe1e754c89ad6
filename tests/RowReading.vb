''' <summary>
''' Reads rows into entities the way the data tier hands them over, and checks what they read.
''' </summary>
Friend Module RowReading
    ''' <summary>
    ''' Pairs are a column name and the property that column fills. Fills a table with two rows that
    ''' hold a different value in every column, typed as the property it fills, builds T from the
    ''' first row through its DataRow constructor and from the second through its DataRowView
    ''' constructor (the DataRow one again where T has none), and checks that every property holds
    ''' its own column's value.
    ''' </summary>
    Sub AssertReads(Of T)(ParamArray pairs() As String)
        Dim table As New DataTable()
        Dim props As New List(Of PropertyInfo)
        For i = 0 To pairs.Length - 1 Step 2
            Dim prop = GetType(T).GetProperty(pairs(i + 1), BindingFlags.IgnoreCase Or BindingFlags.Public Or BindingFlags.Instance)
            Assert.True(prop IsNot Nothing, GetType(T).Name & " has no property " & pairs(i + 1))
            props.Add(prop)
            table.Columns.Add(pairs(i), If(prop.PropertyType Is GetType(Object), GetType(Integer), prop.PropertyType))
        Next
        For r = 0 To 1
            Dim row = table.NewRow()
            For c = 0 To table.Columns.Count - 1
                row(c) = Sample(table.Columns(c).DataType, r * 100 + c)
            Next
            table.Rows.Add(row)
        Next
        Dim byView = GetType(T).GetConstructor({GetType(DataRowView)}) IsNot Nothing
        For r = 0 To 1
            Dim source As Object = If(r = 1 AndAlso byView, CObj(table.DefaultView(r)), table.Rows(r))
            Dim entity = Activator.CreateInstance(GetType(T), source)
            For c = 0 To props.Count - 1
                Dim expected = Text(table.Rows(r)(c)), actual = Text(props(c).GetValue(entity))
                Assert.True(expected = actual, String.Format("{0}.{1} from column {2} via {3}: {4} <> {5}", GetType(T).Name,
                                                             props(c).Name, table.Columns(c).ColumnName, source.GetType().Name, expected, actual))
            Next
        Next
    End Sub

    Private Function Sample(type As Type, n As Integer) As Object
        Select Case type
            Case GetType(String) : Return "v" & n
            Case GetType(Boolean) : Return n Mod 2 = 0
            Case GetType(Date) : Return New Date(2020, 1, 1).AddDays(n)
            Case GetType(Byte) : Return CByte(n + 1)
            Case GetType(Byte()) : Return New Byte() {CByte(n + 1)}
            Case Else : Return Convert.ChangeType(n + 1, type)
        End Select
    End Function

    Private Function Text(value As Object) As String
        If TypeOf value Is Byte() Then Return BitConverter.ToString(value)
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function
End Module
