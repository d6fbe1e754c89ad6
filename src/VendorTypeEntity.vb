' Represents a vendor-type record on top of BaseEntity plus a hide flag, filled from explicit
' values or from a DataRow or DataRowView; both row constructors read the same keys, so a key
' change must be made in both.
Partial Public Class VendorTypeEntity
    Inherits BaseEntity
    Private bHide As Boolean
    Public Sub New()
        ' Now.Date drops the time of day, so a new entity is stamped with today at midnight, and
        ' Hide stays False.
        Me.UpdateTime = Now.Date
    End Sub
    Public Sub New(ByVal id As String, ByVal name As String, ByVal name2 As String, ByVal note As String, ByVal updateTime As Date, ByVal userID As String, ByVal hide As Boolean)
        Me.ID = id
        Me.Name = name
        Me.Name2 = name2
        Me.Note = note
        Me.UpdateTime = updateTime
        Me.UserID = userID
        Me.bHide = hide
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so the row value is read even when it is DBNull; DBNull
        ' becomes Nothing instead of failing the assignment.
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me.Name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me.Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me.UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        Me.UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        ' A DBNull hide value becomes Nothing, which converts to False for the Boolean field.
        Me.bHide = IIf(IsDBNull(dr(g.ar(1581550668))), Nothing, dr(g.ar(1581550668)))
    End Sub

    Public Sub New(ByVal dr As DataRowView)
        ' Mirrors the DataRow constructor key for key.
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me.Name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me.Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me.UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        Me.UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        Me.bHide = IIf(IsDBNull(dr(g.ar(1581550668))), Nothing, dr(g.ar(1581550668)))
    End Sub

    Public Property Hide() As Boolean
        Get
            Return Me.bHide
        End Get
        Set(ByVal value As Boolean)
            Me.bHide = value
        End Set
    End Property

End Class
