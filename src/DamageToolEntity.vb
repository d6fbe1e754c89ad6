''' <summary>
''' Stores a product ID, date, voucher number, quantity and note, each behind a plain property. An
''' instance comes from explicit arguments, or from a DataRow or DataRowView that contains
''' ProductID, Date, VoucherNumber, Quantity and Note columns; null cells become Nothing.
''' </summary>
Public Class DamageToolEntity
    ''' <summary>
    ''' Leaves every field at its type default: Nothing for the strings and quantity, and
    ''' DateTime.MinValue for the date.
    ''' </summary>
    Public Sub New()
    End Sub
    Public Sub New(ByVal _productID As String, _
    ByVal _date As DateTime, _
    ByVal _voucherNumber As String, _
    ByVal _quantity As Object, _
    ByVal _note As String)
        m_productID = _productID
        m_date = _date
        m_voucherNumber = _voucherNumber
        m_quantity = _quantity
        m_note = _note
    End Sub
    Public Sub New(ByVal dr As DataRow)
        m_productID = IIf(IsDBNull(dr.Item("ProductID")), Nothing, dr.Item("ProductID"))
        ' For a DBNull Date, the Nothing from IIf converts to DateTime.MinValue, so a null date
        ' and an unset one look the same.
        m_date = IIf(IsDBNull(dr.Item("Date")), Nothing, dr.Item("Date"))
        m_voucherNumber = IIf(IsDBNull(dr.Item("VoucherNumber")), Nothing, dr.Item("VoucherNumber"))
        ' Quantity is typed Object, so the cell value keeps its own boxed type instead of being
        ' converted; only DBNull is replaced, by Nothing.
        m_quantity = IIf(IsDBNull(dr.Item("Quantity")), Nothing, dr.Item("Quantity"))
        m_note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
    End Sub

    Public Sub New(ByVal dr As DataRowView)
        m_productID = IIf(IsDBNull(dr.Item("ProductID")), Nothing, dr.Item("ProductID"))
        m_date = IIf(IsDBNull(dr.Item("Date")), Nothing, dr.Item("Date"))
        m_voucherNumber = IIf(IsDBNull(dr.Item("VoucherNumber")), Nothing, dr.Item("VoucherNumber"))
        m_quantity = IIf(IsDBNull(dr.Item("Quantity")), Nothing, dr.Item("Quantity"))
        m_note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
    End Sub

    Private m_productID As String
    Public Property ProductID() As String
        Get
            Return m_productID
        End Get
        Set(ByVal value As String)
            m_productID = value
        End Set
    End Property
    Private m_date As DateTime
    ''' <summary>
    ''' The brackets are needed because Date is a Visual Basic keyword.
    ''' </summary>
    Public Property [Date]() As DateTime
        Get
            Return m_date
        End Get
        Set(ByVal value As DateTime)
            m_date = value
        End Set
    End Property
    Private m_voucherNumber As String
    Public Property VoucherNumber() As String
        Get
            Return m_voucherNumber
        End Get
        Set(ByVal value As String)
            m_voucherNumber = value
        End Set
    End Property
    Private m_quantity As Object
    Public Property Quantity() As Object
        Get
            Return m_quantity
        End Get
        Set(ByVal value As Object)
            m_quantity = value
        End Set
    End Property
    Private m_note As String
    Public Property Note() As String
        Get
            Return m_note
        End Get
        Set(ByVal value As String)
            m_note = value
        End Set
    End Property
End Class
