''' <summary>
''' Holds one balance row of a tax declaration: ID, month, year, the sale and tax expressions, and
''' the sale and tax amounts. It is built from explicit values or from a DataRow or DataRowView
''' whose DBNull columns become Nothing. Month, year and both amounts are typed Object, so each
''' carries whatever type the row or caller supplied.
''' </summary>
Public Class TaxDeclareReport_balanceEntity
    Private _ID As Integer
    ''' <summary>
    ''' Typing this as Object lets a missing month stay Nothing, instead of being forced to 0 the
    ''' way the Integer ID is.
    ''' </summary>
    Private _Month As Object
    Private _Year As Object
    Private _SaleExpression As String
    Private _TaxExpression As String
    Private _SaleAmount As Object
    Private _TaxAmount As Object
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Values are stored exactly as passed; nothing here checks that month and year form a valid
    ''' period or that the amounts match the expressions.
    ''' </summary>
    Public Sub New(ByVal _ID As Integer, ByVal _month As Object, ByVal _year As Object, ByVal _saleExpression As String, ByVal _taxExpression As String, ByVal _saleAmount As Object, ByVal _taxAmount As Object)
        Me._ID = _ID
        Me._Month = _month
        Me._Year = _year
        Me._SaleExpression = _saleExpression
        Me._TaxExpression = _taxExpression
        Me._SaleAmount = _saleAmount
        Me._TaxAmount = _taxAmount
    End Sub
    Public Sub New(dr As DataRow)
        ' IIf runs both branches and its Object result is converted to Integer, so a DBNull ID
        ' becomes Nothing and then 0.
        Me._ID = IIf(IsDBNull(dr.Item(nof)), Nothing, dr.Item(nof))
        Me._Month = IIf(IsDBNull(dr.Item(noMonth)), Nothing, dr.Item(noMonth))
        Me._Year = IIf(IsDBNull(dr.Item(noYear)), Nothing, dr.Item(noYear))
        Me._SaleExpression = IIf(IsDBNull(dr.Item(netQVDTKN)), Nothing, dr.Item(netQVDTKN))
        Me._TaxExpression = IIf(IsDBNull(dr.Item(TAx)), Nothing, dr.Item(TAx))
        ' The amounts from nets and noTaxAmount keep whatever type their columns hold, boxed in
        ' Object, and a DBNull becomes Nothing rather than 0.
        Me._SaleAmount = IIf(IsDBNull(dr.Item(nets)), Nothing, dr.Item(nets))
        Me._TaxAmount = IIf(IsDBNull(dr.Item(noTaxAmount)), Nothing, dr.Item(noTaxAmount))

    End Sub
    Public Sub New(dr As DataRowView)
        ' Uses the same keys in the same order as the DataRow constructor; keep the two
        ' constructors in step.
        Me._ID = IIf(IsDBNull(dr.Item(nof)), Nothing, dr.Item(nof))
        Me._Month = IIf(IsDBNull(dr.Item(noMonth)), Nothing, dr.Item(noMonth))
        Me._Year = IIf(IsDBNull(dr.Item(noYear)), Nothing, dr.Item(noYear))
        Me._SaleExpression = IIf(IsDBNull(dr.Item(netQVDTKN)), Nothing, dr.Item(netQVDTKN))
        Me._TaxExpression = IIf(IsDBNull(dr.Item(TAx)), Nothing, dr.Item(TAx))
        Me._SaleAmount = IIf(IsDBNull(dr.Item(nets)), Nothing, dr.Item(nets))
        Me._TaxAmount = IIf(IsDBNull(dr.Item(noTaxAmount)), Nothing, dr.Item(noTaxAmount))
    End Sub
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal val As Integer)
            Me._ID = val
        End Set
    End Property
    Public Property Month() As Object
        Get
            Return Me._Month
        End Get
        Set(ByVal val As Object)
            Me._Month = val
        End Set
    End Property
    Public Property Year() As Object
        Get
            Return Me._Year
        End Get
        Set(ByVal val As Object)
            Me._Year = val
        End Set
    End Property
    Public Property SaleExpression() As String
        Get
            Return Me._SaleExpression
        End Get
        Set(ByVal val As String)
            Me._SaleExpression = val
        End Set
    End Property
    Public Property TaxExpression() As String
        Get
            Return Me._TaxExpression
        End Get
        Set(ByVal val As String)
            Me._TaxExpression = val
        End Set
    End Property
    Public Property SaleAmount() As Object
        Get
            Return Me._SaleAmount
        End Get
        Set(ByVal val As Object)
            Me._SaleAmount = val
        End Set
    End Property
    Public Property TaxAmount() As Object
        Get
            Return Me._TaxAmount
        End Get
        Set(ByVal val As Object)
            Me._TaxAmount = val
        End Set
    End Property

End Class
