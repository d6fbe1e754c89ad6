''' <summary>
''' Holds one tax rate: a string ID, a name and an integer value, filled from a DataRow or
''' DataRowView with DBNull columns mapped to Nothing.
''' </summary>
Public Class TaxRateEntity
    Private _ID As String
    Private _Name As String
    Private _Value As Integer
    Public Sub New()

    End Sub
    Public Sub New(dr As DataRow)
        Me.ID = IIf(IsDBNull(dr.Item(nof)), Nothing, dr.Item(nof))
        Me.Name = IIf(IsDBNull(dr.Item(nom)), Nothing, dr.Item(nom))
        ' Value is Integer, so a DBNull rate is stored as 0. If the column holds a fraction, the
        ' implicit conversion rounds it half to even, so 2.5 becomes 2.
        Me.Value = IIf(IsDBNull(dr.Item(noValue)), Nothing, dr.Item(noValue))

    End Sub
    Public Sub New(dr As DataRowView)
        Me.ID = IIf(IsDBNull(dr.Item(nof)), Nothing, dr.Item(nof))
        Me.Name = IIf(IsDBNull(dr.Item(nom)), Nothing, dr.Item(nom))
        Me.Value = IIf(IsDBNull(dr.Item(noValue)), Nothing, dr.Item(noValue))

    End Sub
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal val As String)
            Me._ID = val
        End Set
    End Property
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal val As String)
            Me._Name = val
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return Me._Value
        End Get
        Set(ByVal val As Integer)
            Me._Value = val
        End Set
    End Property

End Class
