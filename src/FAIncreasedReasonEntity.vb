' Builds an entity from a data row or row view by copying its ID, Name, Name2 and Note columns,
' with database nulls turned into Nothing.
Imports Microsoft.VisualBasic

Partial Public Class FAIncreasedReasonEntity
    Inherits BaseEntity

    Public Sub New()

    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so each named column must exist in the row. The Object
        ' result is converted implicitly to the property's type.
        Me.ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me.Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        Me.Name2 = IIf(IsDBNull(dr("Name2")), Nothing, dr("Name2"))
        Me.Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
    End Sub

    Public Sub New(ByVal dr As DataRowView)
        Me.ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me.Name = IIf(IsDBNull(dr("Name")), Nothing, dr("Name"))
        Me.Name2 = IIf(IsDBNull(dr("Name2")), Nothing, dr("Name2"))
        Me.Note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
    End Sub


End Class
