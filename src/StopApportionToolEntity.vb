''' <summary>
''' Carries a product ID, a date, a quantity and a note, set directly or copied from a data row or
''' row view with columns named ProductID, Date, Quantity and Note. A null column becomes Nothing,
''' which leaves ProductID, Quantity and Note empty but turns Date into Date.MinValue.
''' </summary>
Public Class StopApportionToolEntity

#Region "Constructors"
    Public Sub New()

    End Sub
    Public Sub New(ByVal _productID As String, ByVal _date As Date, ByVal _quantity As Object, ByVal _note As String)
        Me._productID = _productID
        Me._date = _date
        Me._quantity = _quantity
        Me._note = _note
    End Sub
    ''' <summary>
    ''' Columns are read by name, so each of the four must exist or Item throws. A null Quantity
    ''' stays Nothing because the field is Object, whereas a present value keeps its provider type.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        Me._productID = IIf(IsDBNull(dr.Item("ProductID")), Nothing, dr.Item("ProductID"))
        Me._date = IIf(IsDBNull(dr.Item("Date")), Nothing, dr.Item("Date"))
        Me._quantity = IIf(IsDBNull(dr.Item("Quantity")), Nothing, dr.Item("Quantity"))
        Me._note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        Me._productID = IIf(IsDBNull(dr.Item("ProductID")), Nothing, dr.Item("ProductID"))
        Me._date = IIf(IsDBNull(dr.Item("Date")), Nothing, dr.Item("Date"))
        Me._quantity = IIf(IsDBNull(dr.Item("Quantity")), Nothing, dr.Item("Quantity"))
        Me._note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
    End Sub
#End Region

#Region "Properties"
    Dim _productID As String
    Public Property ProductID() As String
        Get
            Return _productID
        End Get
        Set(ByVal Value As String)
            _productID = Value
        End Set
    End Property

    Dim _date As Date
    Public Property [Date]() As Date
        Get
            Return _date
        End Get
        Set(ByVal Value As Date)
            _date = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed as Object so that a missing quantity can stay Nothing instead of collapsing to zero.
    ''' </summary>
    Dim _quantity As Object
    Public Property Quantity() As Object
        Get
            Return _quantity
        End Get
        Set(ByVal Value As Object)
            _quantity = Value
        End Set
    End Property

    Dim _note As String
    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal Value As String)
            _note = Value
        End Set
    End Property
#End Region

End Class
