''' <summary>
''' Holds a type entry for inner import/export records, with an ID, name and note. It is built
''' empty, from arguments, or from a DataRow or DataRowView, where DBNull columns become Nothing.
''' </summary>
Public Class InnerImExportTypeEntity
    Sub New()
    End Sub

    Sub New(_ID As Object, _name As String, _note As String)
        ID = _ID
        Name = _name
        Note = _note
    End Sub

    Sub New(ByVal dr As DataRow)
        ID = IIf(IsDBNull(dr(FldID)), Nothing, dr(FldID))
        Name = IIf(IsDBNull(dr(FldName)), Nothing, dr(FldName))
        Note = IIf(IsDBNull(dr(FldNote)), Nothing, dr(FldNote))
    End Sub

    Sub New(ByVal dr As DataRowView)
        ID = IIf(IsDBNull(dr(FldID)), Nothing, dr(FldID))
        Name = IIf(IsDBNull(dr(FldName)), Nothing, dr(FldName))
        Note = IIf(IsDBNull(dr(FldNote)), Nothing, dr(FldNote))
    End Sub

#Region "Property"
    ''' <summary>
    ''' ID is Object, so it keeps whatever value the column or caller supplied.
    ''' </summary>
    Public Property ID As Object
    Public Property Name As String
    Public Property Note As String
#End Region
End Class
