' Sets ID, Name and Note from three explicit strings or from a DataRow or DataRowView, using the
' same g.ar keys for ID and Name as the other entities and turning DBNull into Nothing.
Partial Public Class DepMethodEntity
    Inherits BaseEntity

    Public Sub New()

    End Sub


    Public Sub New(ByVal newId As String, ByVal newName As String, ByVal newNote As String)
        ID = newId
        Name = newName
        Note = newNote
    End Sub

  
	Public Sub New(ByVal dr As DataRow)

            ' IIf evaluates both branches, so each item is read twice, and a column missing from
            ' the row throws.
            ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
            Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
            Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
	End Sub

	Public Sub New(ByVal dr As DataRowView)

            ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
            Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
            Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
    End Sub
End Class
