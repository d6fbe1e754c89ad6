' Builds a BaseEntity-derived position record, either empty or by copying ID, Name and Note from a
' DataRow or DataRowView, with database nulls mapped to Nothing.
Partial Public Class PositionEntity
    Inherits BaseEntity


#Region " Constructors "

    Public Sub New()

    End Sub

    Public Sub New(ByVal dr As System.Data.DataRow)
        Me.ID = IIf(IsDBNull(dr(FN_ID)), Nothing, dr(FN_ID))
        Me.Name = IIf(IsDBNull(dr(FN_Name)), Nothing, dr(FN_Name))
        Me.Note = IIf(IsDBNull(dr(FN_Note)), Nothing, dr(FN_Note))

    End Sub

    Public Sub New(ByVal dr As System.Data.DataRowView)
        Me.ID = IIf(IsDBNull(dr(FN_ID)), Nothing, dr(FN_ID))
        Me.Name = IIf(IsDBNull(dr(FN_Name)), Nothing, dr(FN_Name))
        Me.Note = IIf(IsDBNull(dr(FN_Note)), Nothing, dr(FN_Note))

    End Sub
#End Region

End Class
