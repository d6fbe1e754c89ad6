''' <summary>
''' Adds a 标识 sign to the inherited ID and Name, filled from arguments or from a DataRow or
''' DataRowView whose ID comes from the 结算科目ID column, the same column BalanceSheetEntity reads its
''' ID from.
''' </summary>
Public Class BranchEntity
    Inherits BaseEntity
    Private _sign As String '标识
    Public Sub New()
    End Sub
    Public Sub New(ByVal _id As String, ByVal _name As String, ByVal _sign As String)
        Me.ID = _id
        Me.Name = _name
        Me._sign = _sign
    End Sub
    Public Sub New(ByVal dr As DataRow)
        Me.ID = IIf(IsDBNull(dr("结算科目ID")), Nothing, dr("结算科目ID"))
        Me.Name = IIf(IsDBNull(dr("项目部名称")), Nothing, dr("项目部名称"))
        Me._sign = IIf(IsDBNull(dr("标识")), Nothing, dr("标识"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        Me.ID = IIf(IsDBNull(dr("结算科目ID")), Nothing, dr("结算科目ID"))
        Me.Name = IIf(IsDBNull(dr("项目部名称")), Nothing, dr("项目部名称"))
        Me._sign = IIf(IsDBNull(dr("标识")), Nothing, dr("标识"))
    End Sub
    Public Property Sign() As String
        Get
            Return Me._sign
        End Get
        Set(ByVal value As String)
            Me._sign = value
        End Set
    End Property
End Class
