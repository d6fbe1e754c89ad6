''' <summary>
''' Holds one line of a tax declaration report: an integer ID, item and code text, sale and tax
''' numbers, and the sale and tax expressions, all kept as strings. Instances come from the
''' parameter constructor or from a DataRow or DataRowView. In the row-based constructors, any
''' column that holds DBNull is turned into Nothing before it is assigned.
''' </summary>
Public Class TaxDeclareReportEntity
    Private _ID As Integer
    Private _Item As String
    Private _Code As String
    Private _SaleNumber As String
    Private _TaxNumber As String
    Private _SaleExpression As String
    Private _TaxExpression As String
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Arguments are copied in the order ID, item, code, sale number, tax number, sale expression,
    ''' tax expression; since six of them are strings, passing two in swapped order still compiles.
    ''' </summary>
    Public Sub New(ByVal _ID As Integer, ByVal _item As String, ByVal _code As String, ByVal _saleNumber As String, ByVal _taxNumber As String, ByVal _saleExpression As String, ByVal _taxExpression As String)
        Me._ID = _ID
        Me._Item = _item
        Me._Code = _code
        Me._SaleNumber = _saleNumber
        Me._TaxNumber = _taxNumber
        Me._SaleExpression = _saleExpression
        Me._TaxExpression = _taxExpression
    End Sub
    Public Sub New(dr As DataRow)
        ' IIf evaluates both branches and returns Object, so dr.Item(nof) is read even when it
        ' holds DBNull. Nothing is then converted to Integer, so a DBNull ID is stored as 0 rather
        ' than left empty.
        Me._ID = IIf(IsDBNull(dr.Item(nof)), Nothing, dr.Item(nof))
        Me._Item = IIf(IsDBNull(dr.Item(noi)), Nothing, dr.Item(noi))
        Me._Code = IIf(IsDBNull(dr.Item(noc)), Nothing, dr.Item(noc))
        Me._SaleNumber = IIf(IsDBNull(dr.Item(noSaleNumber)), Nothing, dr.Item(noSaleNumber))
        Me._TaxNumber = IIf(IsDBNull(dr.Item(noTaxNumber)), Nothing, dr.Item(noTaxNumber))
        ' The sale and tax expressions come from the netQVDTKN and TAx columns, the same keys that
        ' TaxDeclareReport_balanceEntity reads for its own expressions.
        Me._SaleExpression = IIf(IsDBNull(dr.Item(netQVDTKN)), Nothing, dr.Item(netQVDTKN))
        Me._TaxExpression = IIf(IsDBNull(dr.Item(TAx)), Nothing, dr.Item(TAx))
    End Sub
    Public Sub New(dr As DataRowView)
        ' Mirrors the DataRow constructor key for key, so any change to a column must be made in
        ' both constructors.
        Me._ID = IIf(IsDBNull(dr.Item(nof)), Nothing, dr.Item(nof))
        Me._Item = IIf(IsDBNull(dr.Item(noi)), Nothing, dr.Item(noi))
        Me._Code = IIf(IsDBNull(dr.Item(noc)), Nothing, dr.Item(noc))
        Me._SaleNumber = IIf(IsDBNull(dr.Item(noSaleNumber)), Nothing, dr.Item(noSaleNumber))
        Me._TaxNumber = IIf(IsDBNull(dr.Item(noTaxNumber)), Nothing, dr.Item(noTaxNumber))
        Me._SaleExpression = IIf(IsDBNull(dr.Item(netQVDTKN)), Nothing, dr.Item(netQVDTKN))
        Me._TaxExpression = IIf(IsDBNull(dr.Item(TAx)), Nothing, dr.Item(TAx))

    End Sub
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal val As Integer)
            Me._ID = val
        End Set
    End Property
    Public Property Item() As String
        Get
            Return Me._Item
        End Get
        Set(ByVal val As String)
            Me._Item = val
        End Set
    End Property
    Public Property Code() As String
        Get
            Return Me._Code
        End Get
        Set(ByVal val As String)
            Me._Code = val
        End Set
    End Property
    Public Property SaleNumber() As String
        Get
            Return Me._SaleNumber
        End Get
        Set(ByVal val As String)
            Me._SaleNumber = val
        End Set
    End Property
    Public Property TaxNumber() As String
        Get
            Return Me._TaxNumber
        End Get
        Set(ByVal val As String)
            Me._TaxNumber = val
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
End Class
