''' <summary>
''' Holds one summary-store record. Its constructors fill the inherited ID, Name, Note, UserID and
''' UpdateTime members, plus its own address, from a DataRow or a DataRowView, and any DBNull column
''' is mapped to Nothing.
''' </summary>
Public Class SummaryStoreEntity
    Inherits BaseEntity
    Private _Address As String
    Public Sub New()
        ' Now.Date drops the time part, so a new record is stamped with today's date at midnight.
        Me.UpdateTime = Now.Date
    End Sub
    Public Sub New(dr As DataRow)
        Me.ID = IIf(IsDBNull(dr.Item(nof)), Nothing, dr.Item(nof))
        Me.Name = IIf(IsDBNull(dr.Item(nom)), Nothing, dr.Item(nom))
        ' Only the address is written straight to a field here; the other five values go through
        ' members inherited from BaseEntity.
        Me._Address = IIf(IsDBNull(dr.Item(noa)), Nothing, dr.Item(noa))
        Me.Note = IIf(IsDBNull(dr.Item(non)), Nothing, dr.Item(non))
        Me.UserID = IIf(IsDBNull(dr.Item(nou)), Nothing, dr.Item(nou))
        Me.UpdateTime = IIf(IsDBNull(dr.Item(noupd)), Nothing, dr.Item(noupd))

    End Sub
    Public Sub New(dr As DataRowView)
        Me.ID = IIf(IsDBNull(dr.Item(nof)), Nothing, dr.Item(nof))
        Me.Name = IIf(IsDBNull(dr.Item(nom)), Nothing, dr.Item(nom))
        Me._Address = IIf(IsDBNull(dr.Item(noa)), Nothing, dr.Item(noa))
        Me.Note = IIf(IsDBNull(dr.Item(non)), Nothing, dr.Item(non))
        Me.UserID = IIf(IsDBNull(dr.Item(nou)), Nothing, dr.Item(nou))
        Me.UpdateTime = IIf(IsDBNull(dr.Item(noupd)), Nothing, dr.Item(noupd))

    End Sub
    Public Property Address() As String
        Get
            Return Me._Address
        End Get
        Set(ByVal val As String)
            Me._Address = val
        End Set
    End Property

End Class
