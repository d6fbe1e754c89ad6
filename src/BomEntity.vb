''' <summary>
''' Holds one row linking 生产编号ID and 产品编号 with its quantity, amount and loss figures, filled either
''' from arguments or from a DataRow or DataRowView with DBNull mapped to Nothing. Quantity, amount,
''' lossRate and lossQuantity are kept as untyped Objects and are neither computed from each other
''' nor checked, so lossQuantity is not derived from lossRate here.
''' </summary>
Public Class BomEntity

    Private _productID As String
    Private _product2ID As String
    Private _quantity As Object
    Private _amount As Object
    Private _lossRate As Object
    Private _lossQuantity As Object
    Public Sub New()
    End Sub

    Public Sub New(ByVal _productID As String, _
                    ByVal _product2ID As String, _
                    ByVal _quantity As Object, _
                    ByVal _amount As Object, _
                    ByVal _lossRate As Object, _
                    ByVal _lossQuantity As Object)
        Me._productID = _productID
        Me._product2ID = _product2ID
        Me._quantity = _quantity
        Me._amount = _amount
        Me._lossRate = _lossRate
        Me._lossQuantity = _lossQuantity
    End Sub

    Public Sub New(ByVal dr As DataRow)

        ' Both IDs are converted to String on assignment, so a numeric 生产编号ID arrives as its text
        ' and DBNull as Nothing; a missing column throws because IIf reads dr(...) before testing
        ' it.
        Me._productID = IIf(IsDBNull(dr("生产编号ID")), Nothing, dr("生产编号ID"))
        Me._product2ID = IIf(IsDBNull(dr("产品编号")), Nothing, dr("产品编号"))
        Me._quantity = IIf(IsDBNull(dr("数量")), Nothing, dr("数量"))
        Me._amount = IIf(IsDBNull(dr("金额")), Nothing, dr("金额"))
        Me._lossRate = IIf(IsDBNull(dr("lossRate")), Nothing, dr("lossRate"))
        Me._lossQuantity = IIf(IsDBNull(dr("lossQuantity")), Nothing, dr("lossQuantity"))

    End Sub

    Public Sub New(ByVal dr As DataRowView)

        ' Reads the same six columns as the DataRow constructor through the view; the two lists
        ' must change together.
        Me._productID = IIf(IsDBNull(dr("生产编号ID")), Nothing, dr("生产编号ID"))
        Me._product2ID = IIf(IsDBNull(dr("产品编号")), Nothing, dr("产品编号"))
        Me._quantity = IIf(IsDBNull(dr("数量")), Nothing, dr("数量"))
        Me._amount = IIf(IsDBNull(dr("金额")), Nothing, dr("金额"))
        Me._lossRate = IIf(IsDBNull(dr("lossRate")), Nothing, dr("lossRate"))
        Me._lossQuantity = IIf(IsDBNull(dr("lossQuantity")), Nothing, dr("lossQuantity"))

    End Sub

    Public Property productID() As String
        Get
            Return Me._productID
        End Get
        Set(ByVal Value As String)
            Me._productID = Value
        End Set
    End Property

    Public Property product2ID() As String
        Get
            Return Me._product2ID
        End Get
        Set(ByVal Value As String)
            Me._product2ID = Value
        End Set
    End Property

    Public Property quantity() As Object
        Get
            Return Me._quantity
        End Get
        Set(ByVal Value As Object)
            Me._quantity = Value
        End Set
    End Property

    Public Property amount() As Object
        Get
            Return Me._amount
        End Get
        Set(ByVal Value As Object)
            Me._amount = Value
        End Set
    End Property

    ''' <summary>
    ''' No range check is made: any value stored here, from a column or a caller, is returned
    ''' unchanged.
    ''' </summary>
    Public Property lossRate() As Object
        Get
            Return Me._lossRate
        End Get
        Set(ByVal Value As Object)
            Me._lossRate = Value
        End Set
    End Property

    Public Property lossQuantity() As Object
        Get
            Return Me._lossQuantity
        End Get
        Set(ByVal Value As Object)
            Me._lossQuantity = Value
        End Set
    End Property

End Class
