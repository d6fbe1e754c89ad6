''' <summary>
''' Holds one row keyed by SectionID with a salary unit price and a FromQty to ToQty quantity range,
''' built empty or from a DataRow. Unlike the other entities it has no DataRowView constructor, and
''' nothing checks that FromQty is below ToQty.
''' </summary>
Public Class SectionDetailEntity
    Private _ID As Integer
    Private _sectionID As String
    Private _note As String
    Private _unitPriceSalary As Object
    Private _fromQty As Object
    Private _toQty As Object
    Public Sub New()

    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' _ID is an Integer, so a DBNull ID becomes Nothing and then 0, which cannot be told apart
        ' from a stored 0; a non-numeric value throws an InvalidCastException on conversion.
        Me._ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        Me._sectionID = IIf(IsDBNull(dr("SectionID")), Nothing, dr("SectionID"))
        Me._note = IIf(IsDBNull(dr("Note")), Nothing, dr("Note"))
        Me._unitPriceSalary = IIf(IsDBNull(dr("UnitPriceSalary")), Nothing, dr("UnitPriceSalary"))
        Me._fromQty = IIf(IsDBNull(dr("FromQty")), Nothing, dr("FromQty"))
        Me._toQty = IIf(IsDBNull(dr("ToQty")), Nothing, dr("ToQty"))
    End Sub
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            Me._ID = value
        End Set
    End Property
    Public Property sectionID() As String
        Get
            Return Me._sectionID
        End Get
        Set(ByVal value As String)
            Me._sectionID = value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return Me._note
        End Get
        Set(ByVal value As String)
            Me._note = value
        End Set
    End Property
    Public Property UnitPriceSalary() As Object
        Get
            Return Me._unitPriceSalary
        End Get
        Set(ByVal value As Object)
            Me._unitPriceSalary = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as Object, so an unset bound is Nothing rather than 0 and must be checked before
    ''' comparing.
    ''' </summary>
    Public Property FromQty() As Object
        Get
            Return Me._fromQty
        End Get
        Set(ByVal value As Object)
            Me._fromQty = value
        End Set
    End Property
    Public Property ToQty() As Object
        Get
            Return Me._toQty
        End Get
        Set(ByVal value As Object)
            Me._toQty = value
        End Set
    End Property
End Class
