''' <summary>
''' Pairs a summary-store ID with a store ID as a link record. It can be built from two strings, a
''' DataRow or a DataRowView, and a DBNull column leaves that ID as Nothing.
''' </summary>
Public Class SummaryStore_StoreEntity
    Private _SummaryStoreID As String
    Private _StoreID As String
    Public Sub New()
    End Sub
    Public Sub New(ByVal _SummaryStoreID As String, ByVal _StoreID As String)
        Me._SummaryStoreID = _SummaryStoreID
        Me._StoreID = _StoreID
    End Sub
    Public Sub New(dr As DataRow)
        ' The DataRow and DataRowView constructors read the same two column keys, nomstrn and
        ' nostrn, so renaming a column means changing both constructors.
        Me._SummaryStoreID = IIf(IsDBNull(dr.Item(nomstrn)), Nothing, dr.Item(nomstrn))
        Me._StoreID = IIf(IsDBNull(dr.Item(nostrn)), Nothing, dr.Item(nostrn))
    End Sub
    Public Sub New(dr As DataRowView)
        Me._SummaryStoreID = IIf(IsDBNull(dr.Item(nomstrn)), Nothing, dr.Item(nomstrn))
        Me._StoreID = IIf(IsDBNull(dr.Item(nostrn)), Nothing, dr.Item(nostrn))
    End Sub
    Public Property SummaryStoreID() As String
        Get
            Return Me._SummaryStoreID
        End Get
        Set(ByVal val As String)
            Me._SummaryStoreID = val
        End Set
    End Property
    Public Property StoreID() As String
        Get
            Return Me._StoreID
        End Get
        Set(ByVal val As String)
            Me._StoreID = val
        End Set
    End Property

End Class
