''' <summary>
''' Holds a month, a year and a boolean status, built from explicit values, a DataRow or a
''' DataRowView. The row-based constructors look up three columns by g.ar keys and replace DBNull
''' with Nothing before the typed properties convert it. Month is an untyped Object, while Year and
''' Status are Integer and Boolean.
''' </summary>
Public Class CloseBookEntity
    Sub New()
    End Sub
    Sub New(ByVal _month As Object, ByVal _year As Integer, ByVal _status As Boolean)
        Me.Month = _month
        Me.Year = _year
        Me.Status = _status
    End Sub
    Sub New(ByVal dr As DataRow)
        ' Month stays Nothing on DBNull, but Nothing converts to 0 for Year and to False for
        ' Status, so a null year cannot be told apart from zero.
        Me.Month = IIf(IsDBNull(dr(g.ar(1581550936))), Nothing, dr(g.ar(1581550936)))
        Me.Year = IIf(IsDBNull(dr(g.ar(1581550397))), Nothing, dr(g.ar(1581550397)))
        Me.Status = IIf(IsDBNull(dr(g.ar(1581551572))), Nothing, dr(g.ar(1581551572)))
    End Sub
    Sub New(ByVal dr As DataRowView)
        ' Reset() runs before the assignments, and only in this constructor, so whatever it sets
        ' for Month, Year and Status is then overwritten by the row values.
        Reset()
        Me.Month = IIf(IsDBNull(dr(g.ar(1581550936))), Nothing, dr(g.ar(1581550936)))
        Me.Year = IIf(IsDBNull(dr(g.ar(1581550397))), Nothing, dr(g.ar(1581550397)))
        Me.Status = IIf(IsDBNull(dr(g.ar(1581551572))), Nothing, dr(g.ar(1581551572)))
    End Sub
    Private m_month
    Public Property Month() As Object
        Get
            Return m_month
        End Get
        Set(ByVal Value As Object)
            m_month = value
        End Set
    End Property
    Private m_year As Integer
    Public Property Year() As Integer
        Get
            Return m_year
        End Get
        Set(ByVal Value As Integer)
            m_year = value
        End Set
    End Property
    Private m_status As Boolean
    Public Property Status() As Boolean
        Get
            Return m_status
        End Get
        Set(ByVal Value As Boolean)
            m_status = value
        End Set
    End Property
End Class
