''' <summary>
''' Holds one product record: descriptive text, an account code plus two detail codes for each of
''' seven posting kinds (stock, sale, cost, sale return, inner sale, raw material, work in
''' progress), one prepaid expense account, quantity limits, prices, a costing method, a type, a tax
''' rate and status flags. An instance is built in one of four ways: empty with today's date as
''' update time, from a positional argument list, or from a DataRow or DataRowView. Both row
''' constructors read each column with a fixed g.ar(...) key and turn database nulls into Nothing.
''' ID, Name, Name2, Note, UserID and UpdateTime are inherited from BaseEntity. The properties
''' declared here are plain backing-field pairs with no checks, so callers must expect Nothing in
''' any Object-typed value.
''' </summary>
Public Class ProductEntity
    Inherits BaseEntity

    ''' <summary>
    ''' Only UpdateTime is set. Now.Date drops the time of day, so an entity created at 15:42 stores
    ''' midnight of that day. Every other member keeps its type default: strings and Object
    ''' properties are Nothing, and Hide is False.
    ''' </summary>
    Public Sub New()
        Me.UpdateTime = Now.Date
    End Sub

    ''' <summary>
    ''' Takes 42 positional parameters, and most neighbouring ones are Strings, so two swapped
    ''' arguments still compile and are stored in the wrong property without any error. A new field
    ''' must be added in the same position here and in both row constructors.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _name As String, ByVal _name2 As String, ByVal _spec As String, ByVal _unit As String,
                       ByVal _origin As String, ByVal _categoryID As String, ByVal _stockAccount As String,
                       ByVal _stockDetail1 As String, ByVal _stockDetail2 As String, ByVal _saleAccount As String,
                       ByVal _saleDetail1 As String, ByVal _saleDetail2 As String, ByVal _costAccount As String,
                       ByVal _costDetail1 As String, ByVal _costDetail2 As String, ByVal _saleReturnAccount As String,
                       ByVal _saleReturnDetail1 As String, ByVal _saleReturnDetail2 As String, ByVal _innerSaleAccount As String,
                       ByVal _innerSaleDetail1 As String, ByVal _innerSaleDetail2 As String, ByVal _rawMaterialAccount As String,
                       ByVal _rawMaterialDetail1 As String, ByVal _rawMaterialDetail2 As String, ByVal _WIPAccount As String,
                       ByVal _WIPDetail1 As String, ByVal _WIPDetail2 As String, ByVal _prepaidExpenseAccount As String,
                       ByVal _maxQuantity As Object, ByVal _minQuantity As Object, ByVal _salePrice As Object,
                       ByVal _buyPrice As Object, ByVal _costingMethod As Object, ByVal _type As Object,
                       ByVal _note As String, ByVal _userID As String, ByVal _updateTime As Date, ByVal _hide As Boolean, ByVal _hideYear As Object, ByVal _taxRate As Object, ByVal _status As Object)
        ' ID, Name and Name2 are not declared in this class, so these assignments go through
        ' members inherited from BaseEntity. The same holds for Note, UserID and UpdateTime
        ' further down.
        Me.ID = _ID
        Me.Name = _name
        Me.Name2 = _name2
        Me.Spec = _spec
        Me.Unit = _unit
        Me.Origin = _origin
        Me.CategoryID = _categoryID
        Me.StockAccount = _stockAccount
        Me.StockDetail1 = _stockDetail1
        Me.StockDetail2 = _stockDetail2
        Me.SaleAccount = _saleAccount
        Me.SaleDetail1 = _saleDetail1
        Me.SaleDetail2 = _saleDetail2
        Me.CostAccount = _costAccount
        Me.CostDetail1 = _costDetail1
        Me.CostDetail2 = _costDetail2
        Me.SaleReturnAccount = _saleReturnAccount
        Me.SaleReturnDetail1 = _saleReturnDetail1
        Me.SaleReturnDetail2 = _saleReturnDetail2
        Me.InnerSaleAccount = _innerSaleAccount
        Me.InnerSaleDetail1 = _innerSaleDetail1
        Me.InnerSaleDetail2 = _innerSaleDetail2
        Me.RawMaterialAccount = _rawMaterialAccount
        Me.RawMaterialDetail1 = _rawMaterialDetail1
        Me.RawMaterialDetail2 = _rawMaterialDetail2
        Me.WIPAccount = _WIPAccount
        Me.WIPDetail1 = _WIPDetail1
        Me.WIPDetail2 = _WIPDetail2
        Me.PrepaidExpenseAccount = _prepaidExpenseAccount
        ' The Object-typed arguments are stored exactly as passed, Nothing included. Nothing here
        ' checks that MinQuantity is not above MaxQuantity or that prices are non-negative.
        Me.MaxQuantity = _maxQuantity
        Me.MinQuantity = _minQuantity
        Me.SalePrice = _salePrice
        Me.BuyPrice = _buyPrice
        Me.CostingMethod = _costingMethod
        Me.Type = _type
        Me.Note = _note
        Me.UserID = _userID
        ' Unlike the parameterless constructor, this keeps the caller's full date and time, so it
        ' is not cut to midnight.
        Me.UpdateTime = _updateTime
        ' Hide is Boolean, so a positional caller has no way to say "unknown". Only True or False
        ' can be stored.
        Me.Hide = _hide
        Me.HideYear = _hideYear
        Me.TaxRate = _taxRate
        Me.Status = _status
    End Sub
    ''' <summary>
    ''' Fills every property from a DataRow. IIf is an ordinary function, so both value arguments
    ''' are evaluated before the choice is made. Each line therefore calls g.ar and indexes the row
    ''' twice, and a DBNull value is read and then discarded in favour of Nothing. If the row lacks
    ''' any one of these columns, the indexer throws and construction stops partway. The row must
    ''' carry all 42 columns.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf returns Object, so assigning its result to a String property depends on implicit
        ' late-bound conversion, which compiles only when Option Strict is Off. A numeric column
        ' value such as 1001 would end up as the string "1001".
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me.Name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me.Spec = IIf(IsDBNull(dr(g.ar(1581551928))), Nothing, dr(g.ar(1581551928)))
        Me.Unit = IIf(IsDBNull(dr(g.ar(1581551923))), Nothing, dr(g.ar(1581551923)))
        Me.Origin = IIf(IsDBNull(dr(g.ar(1581551918))), Nothing, dr(g.ar(1581551918)))
        Me.CategoryID = IIf(IsDBNull(dr(g.ar(1581551963))), Nothing, dr(g.ar(1581551963)))
        Me.StockAccount = IIf(IsDBNull(dr(g.ar(1581549332))), Nothing, dr(g.ar(1581549332)))
        Me.StockDetail1 = IIf(IsDBNull(dr(g.ar(1581549319))), Nothing, dr(g.ar(1581549319)))
        Me.StockDetail2 = IIf(IsDBNull(dr(g.ar(1581549354))), Nothing, dr(g.ar(1581549354)))
        Me.SaleAccount = IIf(IsDBNull(dr(g.ar(1581547704))), Nothing, dr(g.ar(1581547704)))
        Me.SaleDetail1 = IIf(IsDBNull(dr(g.ar(1581547690))), Nothing, dr(g.ar(1581547690)))
        Me.SaleDetail2 = IIf(IsDBNull(dr(g.ar(1581547740))), Nothing, dr(g.ar(1581547740)))
        Me.CostAccount = IIf(IsDBNull(dr(g.ar(1581547726))), Nothing, dr(g.ar(1581547726)))
        Me.CostDetail1 = IIf(IsDBNull(dr(g.ar(1581547760))), Nothing, dr(g.ar(1581547760)))
        Me.CostDetail2 = IIf(IsDBNull(dr(g.ar(1581547746))), Nothing, dr(g.ar(1581547746)))
        Me.SaleReturnAccount = IIf(IsDBNull(dr(g.ar(1581551948))), Nothing, dr(g.ar(1581551948)))
        Me.SaleReturnDetail1 = IIf(IsDBNull(dr(g.ar(1581551988))), Nothing, dr(g.ar(1581551988)))
        Me.SaleReturnDetail2 = IIf(IsDBNull(dr(g.ar(1581552028))), Nothing, dr(g.ar(1581552028)))
        Me.InnerSaleAccount = IIf(IsDBNull(dr(g.ar(1581552004))), Nothing, dr(g.ar(1581552004)))
        Me.InnerSaleDetail1 = IIf(IsDBNull(dr(g.ar(1581552043))), Nothing, dr(g.ar(1581552043)))
        Me.InnerSaleDetail2 = IIf(IsDBNull(dr(g.ar(1581552082))), Nothing, dr(g.ar(1581552082)))
        Me.RawMaterialAccount = IIf(IsDBNull(dr(g.ar(1581552121))), Nothing, dr(g.ar(1581552121)))
        Me.RawMaterialDetail1 = IIf(IsDBNull(dr(g.ar(1581552098))), Nothing, dr(g.ar(1581552098)))
        Me.RawMaterialDetail2 = IIf(IsDBNull(dr(g.ar(1581551627))), Nothing, dr(g.ar(1581551627)))
        Me.WIPAccount = IIf(IsDBNull(dr(g.ar(1581551668))), Nothing, dr(g.ar(1581551668)))
        Me.WIPDetail1 = IIf(IsDBNull(dr(g.ar(1581551653))), Nothing, dr(g.ar(1581551653)))
        Me.WIPDetail2 = IIf(IsDBNull(dr(g.ar(1581551702))), Nothing, dr(g.ar(1581551702)))
        Me.PrepaidExpenseAccount = IIf(IsDBNull(dr(g.ar(1581551687))), Nothing, dr(g.ar(1581551687)))
        ' The Object properties keep whatever boxed type the column supplies, so a NULL and a zero
        ' stay distinct. For example, a NULL MaxQuantity gives Nothing, while a stored 0 gives a
        ' boxed 0.
        Me.MaxQuantity = IIf(IsDBNull(dr(g.ar(1581551715))), Nothing, dr(g.ar(1581551715)))
        Me.MinQuantity = IIf(IsDBNull(dr(g.ar(1581551765))), Nothing, dr(g.ar(1581551765)))
        Me.SalePrice = IIf(IsDBNull(dr(g.ar(1581551751))), Nothing, dr(g.ar(1581551751)))
        Me.BuyPrice = IIf(IsDBNull(dr(g.ar(1581551799))), Nothing, dr(g.ar(1581551799)))
        Me.CostingMethod = IIf(IsDBNull(dr(g.ar(1581551782))), Nothing, dr(g.ar(1581551782)))
        Me.Type = IIf(IsDBNull(dr(g.ar(1581555691))), Nothing, dr(g.ar(1581555691)))
        Me.Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me.UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        Me.UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        ' A NULL here becomes Nothing, which converts to False for the Boolean Hide property.
        ' After loading, a NULL and an explicit false can no longer be told apart. A non-Boolean
        ' column value goes through late conversion, so a numeric 1 becomes True.
        Me.Hide = IIf(IsDBNull(dr(g.ar(1581550668))), Nothing, dr(g.ar(1581550668)))
        Me.HideYear = IIf(IsDBNull(dr(g.ar(1581548422))), Nothing, dr(g.ar(1581548422)))
        Me.TaxRate = IIf(IsDBNull(dr(g.ar(1581547550))), Nothing, dr(g.ar(1581547550)))
        Me.Status = IIf(IsDBNull(dr(g.ar(1581551572))), Nothing, dr(g.ar(1581551572)))
    End Sub
    ''' <summary>
    ''' Builds the entity the same way, reading through a DataRowView. The DataRowView indexer reads
    ''' the row version that the view exposes, so during a pending edit the values can differ from
    ''' those of the underlying row's current version. The keys and their order must stay identical
    ''' to the DataRow constructor above. A key changed in one constructor but not the other would
    ''' make the two sources load different columns into the same property.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me.Name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me.Spec = IIf(IsDBNull(dr(g.ar(1581551928))), Nothing, dr(g.ar(1581551928)))
        Me.Unit = IIf(IsDBNull(dr(g.ar(1581551923))), Nothing, dr(g.ar(1581551923)))
        Me.Origin = IIf(IsDBNull(dr(g.ar(1581551918))), Nothing, dr(g.ar(1581551918)))
        Me.CategoryID = IIf(IsDBNull(dr(g.ar(1581551963))), Nothing, dr(g.ar(1581551963)))
        Me.StockAccount = IIf(IsDBNull(dr(g.ar(1581549332))), Nothing, dr(g.ar(1581549332)))
        Me.StockDetail1 = IIf(IsDBNull(dr(g.ar(1581549319))), Nothing, dr(g.ar(1581549319)))
        Me.StockDetail2 = IIf(IsDBNull(dr(g.ar(1581549354))), Nothing, dr(g.ar(1581549354)))
        Me.SaleAccount = IIf(IsDBNull(dr(g.ar(1581547704))), Nothing, dr(g.ar(1581547704)))
        Me.SaleDetail1 = IIf(IsDBNull(dr(g.ar(1581547690))), Nothing, dr(g.ar(1581547690)))
        Me.SaleDetail2 = IIf(IsDBNull(dr(g.ar(1581547740))), Nothing, dr(g.ar(1581547740)))
        Me.CostAccount = IIf(IsDBNull(dr(g.ar(1581547726))), Nothing, dr(g.ar(1581547726)))
        Me.CostDetail1 = IIf(IsDBNull(dr(g.ar(1581547760))), Nothing, dr(g.ar(1581547760)))
        Me.CostDetail2 = IIf(IsDBNull(dr(g.ar(1581547746))), Nothing, dr(g.ar(1581547746)))
        Me.SaleReturnAccount = IIf(IsDBNull(dr(g.ar(1581551948))), Nothing, dr(g.ar(1581551948)))
        Me.SaleReturnDetail1 = IIf(IsDBNull(dr(g.ar(1581551988))), Nothing, dr(g.ar(1581551988)))
        Me.SaleReturnDetail2 = IIf(IsDBNull(dr(g.ar(1581552028))), Nothing, dr(g.ar(1581552028)))
        Me.InnerSaleAccount = IIf(IsDBNull(dr(g.ar(1581552004))), Nothing, dr(g.ar(1581552004)))
        Me.InnerSaleDetail1 = IIf(IsDBNull(dr(g.ar(1581552043))), Nothing, dr(g.ar(1581552043)))
        Me.InnerSaleDetail2 = IIf(IsDBNull(dr(g.ar(1581552082))), Nothing, dr(g.ar(1581552082)))
        Me.RawMaterialAccount = IIf(IsDBNull(dr(g.ar(1581552121))), Nothing, dr(g.ar(1581552121)))
        Me.RawMaterialDetail1 = IIf(IsDBNull(dr(g.ar(1581552098))), Nothing, dr(g.ar(1581552098)))
        Me.RawMaterialDetail2 = IIf(IsDBNull(dr(g.ar(1581551627))), Nothing, dr(g.ar(1581551627)))
        Me.WIPAccount = IIf(IsDBNull(dr(g.ar(1581551668))), Nothing, dr(g.ar(1581551668)))
        Me.WIPDetail1 = IIf(IsDBNull(dr(g.ar(1581551653))), Nothing, dr(g.ar(1581551653)))
        Me.WIPDetail2 = IIf(IsDBNull(dr(g.ar(1581551702))), Nothing, dr(g.ar(1581551702)))
        Me.PrepaidExpenseAccount = IIf(IsDBNull(dr(g.ar(1581551687))), Nothing, dr(g.ar(1581551687)))
        Me.MaxQuantity = IIf(IsDBNull(dr(g.ar(1581551715))), Nothing, dr(g.ar(1581551715)))
        Me.MinQuantity = IIf(IsDBNull(dr(g.ar(1581551765))), Nothing, dr(g.ar(1581551765)))
        Me.SalePrice = IIf(IsDBNull(dr(g.ar(1581551751))), Nothing, dr(g.ar(1581551751)))
        Me.BuyPrice = IIf(IsDBNull(dr(g.ar(1581551799))), Nothing, dr(g.ar(1581551799)))
        Me.CostingMethod = IIf(IsDBNull(dr(g.ar(1581551782))), Nothing, dr(g.ar(1581551782)))
        Me.Type = IIf(IsDBNull(dr(g.ar(1581555691))), Nothing, dr(g.ar(1581555691)))
        Me.Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me.UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        Me.UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        Me.Hide = IIf(IsDBNull(dr(g.ar(1581550668))), Nothing, dr(g.ar(1581550668)))
        Me.HideYear = IIf(IsDBNull(dr(g.ar(1581548422))), Nothing, dr(g.ar(1581548422)))
        Me.TaxRate = IIf(IsDBNull(dr(g.ar(1581547550))), Nothing, dr(g.ar(1581547550)))
        Me.Status = IIf(IsDBNull(dr(g.ar(1581551572))), Nothing, dr(g.ar(1581551572)))
    End Sub
    ''' <summary>
    ''' Spec, Unit and Origin store whatever string they receive, including Nothing. No trimming or
    ''' length limit is applied, so any such limit has to be enforced by the code that writes the
    ''' record.
    ''' </summary>
    Private _spec As String
    Public Property Spec() As String
        Get
            Return _spec
        End Get
        Set(ByVal value As String)
            _spec = value
        End Set
    End Property
    Private _unit As String
    Public Property Unit() As String
        Get
            Return _unit
        End Get
        Set(ByVal value As String)
            _unit = value
        End Set
    End Property
    Private _origin As String
    Public Property Origin() As String
        Get
            Return _origin
        End Get
        Set(ByVal value As String)
            _origin = value
        End Set
    End Property

    ''' <summary>
    ''' Holds only the category's key as text. Nothing here confirms that the key refers to an
    ''' existing category.
    ''' </summary>
    Private _categoryID As String
    Public Property CategoryID() As String
        Get
            Return _categoryID
        End Get
        Set(ByVal value As String)
            _categoryID = value
        End Set
    End Property
    ''' <summary>
    ''' Each posting kind uses an Account, Detail1 and Detail2 triple, and every member of the
    ''' triple is stored independently. Nothing stops a detail code from being set while its account
    ''' is Nothing, or the reverse.
    ''' </summary>
    Private _stockAccount As String
    Public Property StockAccount() As String
        Get
            Return _stockAccount
        End Get
        Set(ByVal value As String)
            _stockAccount = value
        End Set
    End Property
    Private _stockDetail1 As String
    Public Property StockDetail1() As String
        Get
            Return _stockDetail1
        End Get
        Set(ByVal value As String)
            _stockDetail1 = value
        End Set
    End Property
    Private _stockDetail2 As String
    Public Property StockDetail2() As String
        Get
            Return _stockDetail2
        End Get
        Set(ByVal value As String)
            _stockDetail2 = value
        End Set
    End Property
    ''' <summary>
    ''' The sale triple follows the same pattern as the stock triple. It is filled from its own
    ''' three columns in both row constructors.
    ''' </summary>
    Private _saleAccount As String
    Public Property SaleAccount() As String
        Get
            Return _saleAccount
        End Get
        Set(ByVal value As String)
            _saleAccount = value
        End Set
    End Property
    Private _saleDetail1 As String
    Public Property SaleDetail1() As String
        Get
            Return _saleDetail1
        End Get
        Set(ByVal value As String)
            _saleDetail1 = value
        End Set
    End Property
    Private _saleDetail2 As String
    Public Property SaleDetail2() As String
        Get
            Return _saleDetail2
        End Get
        Set(ByVal value As String)
            _saleDetail2 = value
        End Set
    End Property
    Private _costAccount As String
    Public Property CostAccount() As String
        Get
            Return _costAccount
        End Get
        Set(ByVal value As String)
            _costAccount = value
        End Set
    End Property
    Private _costDetail1 As String
    Public Property CostDetail1() As String
        Get
            Return _costDetail1
        End Get
        Set(ByVal value As String)
            _costDetail1 = value
        End Set
    End Property
    Private _costDetail2 As String
    Public Property CostDetail2() As String
        Get
            Return _costDetail2
        End Get
        Set(ByVal value As String)
            _costDetail2 = value
        End Set
    End Property
    ''' <summary>
    ''' The sale-return triple is kept apart from the sale triple, so the two can point to different
    ''' codes.
    ''' </summary>
    Private _saleReturnAccount As String
    Public Property SaleReturnAccount() As String
        Get
            Return _saleReturnAccount
        End Get
        Set(ByVal value As String)
            _saleReturnAccount = value
        End Set
    End Property
    Private _saleReturnDetail1 As String
    Public Property SaleReturnDetail1() As String
        Get
            Return _saleReturnDetail1
        End Get
        Set(ByVal value As String)
            _saleReturnDetail1 = value
        End Set
    End Property
    Private _saleReturnDetail2 As String
    Public Property SaleReturnDetail2() As String
        Get
            Return _saleReturnDetail2
        End Get
        Set(ByVal value As String)
            _saleReturnDetail2 = value
        End Set
    End Property
    Private _innerSaleAccount As String
    Public Property InnerSaleAccount() As String
        Get
            Return _innerSaleAccount
        End Get
        Set(ByVal value As String)
            _innerSaleAccount = value
        End Set
    End Property
    Private _innerSaleDetail1 As String
    Public Property InnerSaleDetail1() As String
        Get
            Return _innerSaleDetail1
        End Get
        Set(ByVal value As String)
            _innerSaleDetail1 = value
        End Set
    End Property
    Private _innerSaleDetail2 As String
    Public Property InnerSaleDetail2() As String
        Get
            Return _innerSaleDetail2
        End Get
        Set(ByVal value As String)
            _innerSaleDetail2 = value
        End Set
    End Property
    Private _rawMaterialAccount As String
    Public Property RawMaterialAccount() As String
        Get
            Return _rawMaterialAccount
        End Get
        Set(ByVal value As String)
            _rawMaterialAccount = value
        End Set
    End Property
    Private _rawMaterialDetail1 As String
    Public Property RawMaterialDetail1() As String
        Get
            Return _rawMaterialDetail1
        End Get
        Set(ByVal value As String)
            _rawMaterialDetail1 = value
        End Set
    End Property
    Private _rawMaterialDetail2 As String
    Public Property RawMaterialDetail2() As String
        Get
            Return _rawMaterialDetail2
        End Get
        Set(ByVal value As String)
            _rawMaterialDetail2 = value
        End Set
    End Property
    ''' <summary>
    ''' The WIP triple has the same shape as the other account triples. Its backing fields keep the
    ''' upper-case WIP prefix.
    ''' </summary>
    Private _WIPAccount As String
    Public Property WIPAccount() As String
        Get
            Return _WIPAccount
        End Get
        Set(ByVal value As String)
            _WIPAccount = value
        End Set
    End Property
    Private _WIPDetail1 As String
    Public Property WIPDetail1() As String
        Get
            Return _WIPDetail1
        End Get
        Set(ByVal value As String)
            _WIPDetail1 = value
        End Set
    End Property
    Private _WIPDetail2 As String
    Public Property WIPDetail2() As String
        Get
            Return _WIPDetail2
        End Get
        Set(ByVal value As String)
            _WIPDetail2 = value
        End Set
    End Property
    ''' <summary>
    ''' The prepaid expense account is the only account field without a Detail1 or Detail2 partner.
    ''' </summary>
    Private _prepaidExpenseAccount As String
    Public Property PrepaidExpenseAccount() As String
        Get
            Return _prepaidExpenseAccount
        End Get
        Set(ByVal value As String)
            _prepaidExpenseAccount = value
        End Set
    End Property

    ''' <summary>
    ''' MaxQuantity and MinQuantity are Object, so they may be Nothing after loading a NULL. They
    ''' may also hold any numeric type the column used, so callers must test for Nothing and convert
    ''' before comparing or doing arithmetic.
    ''' </summary>
    Private _maxQuantity As Object
    Public Property MaxQuantity() As Object
        Get
            Return _maxQuantity
        End Get
        Set(ByVal value As Object)
            _maxQuantity = value
        End Set
    End Property
    Private _minQuantity As Object
    Public Property MinQuantity() As Object
        Get
            Return _minQuantity
        End Get
        Set(ByVal value As Object)
            _minQuantity = value
        End Set
    End Property
    ''' <summary>
    ''' SalePrice and BuyPrice keep the raw column value or the caller's argument without rounding
    ''' or conversion.
    ''' </summary>
    Private _salePrice As Object
    Public Property SalePrice() As Object
        Get
            Return _salePrice
        End Get
        Set(ByVal value As Object)
            _salePrice = value
        End Set
    End Property
    Private _buyPrice As Object
    Public Property BuyPrice() As Object
        Get
            Return _buyPrice
        End Get
        Set(ByVal value As Object)
            _buyPrice = value
        End Set
    End Property
    ''' <summary>
    ''' CostingMethod and Type hold raw values whose meaning this class does not define. Code that
    ''' switches on them must handle Nothing as well as every stored value.
    ''' </summary>
    Private _costingMethod As Object
    Public Property CostingMethod() As Object
        Get
            Return _costingMethod
        End Get
        Set(ByVal value As Object)
            _costingMethod = value
        End Set
    End Property
    Private _type As Object
    Public Property Type() As Object
        Get
            Return _type
        End Get
        Set(ByVal value As Object)
            _type = value
        End Set
    End Property
    ''' <summary>
    ''' Hide is the only Boolean property declared here. It defaults to False in every constructor
    ''' path that does not set it, and a NULL column also maps to False.
    ''' </summary>
    Private _hide As Boolean
    Public Property Hide() As Boolean
        Get
            Return _hide
        End Get
        Set(ByVal value As Boolean)
            _hide = value
        End Set
    End Property
    ''' <summary>
    ''' HideYear is Object and is independent of Hide, so either one can be set without the other.
    ''' </summary>
    Private _hideYear As Object
    Public Property HideYear() As Object
        Get
            Return _hideYear
        End Get
        Set(ByVal value As Object)
            _hideYear = value
        End Set
    End Property
    ''' <summary>
    ''' TaxRate is stored as given. A NULL column leaves Nothing, not zero, so tax calculations must
    ''' treat Nothing separately.
    ''' </summary>
    Private _taxRate As Object
    Public Property TaxRate() As Object
        Get
            Return _taxRate
        End Get
        Set(ByVal value As Object)
            _taxRate = value
        End Set
    End Property
    ''' <summary>
    ''' Status is the last property and is filled last in all three filling constructors. Like the
    ''' other Object properties, it may be Nothing.
    ''' </summary>
    Private _status As Object
    Public Property Status() As Object
        Get
            Return _status
        End Get
        Set(ByVal value As Object)
            _status = value
        End Set
    End Property
End Class
