''' <summary>
''' Holds one balance record: a string identifier, a year value and twelve untyped values App01 to
''' App12, each exposed through a plain get/set property. The record can be built empty, from
''' explicit arguments in a fixed order, or from a DataRow or DataRowView whose columns are looked
''' up by the names held in Cls.DE_BALANCE. The two row constructors turn database nulls into
''' Nothing, so readers test for Nothing rather than DBNull. No member reads or changes another, so
''' no call order is needed beyond construction.
''' </summary>
Public Class DE_balanceEntity

#Region "declare variables"
    Private _DEID As String
    ''' <summary>
    ''' Typed as Object so each value can hold Nothing or whatever type the source column supplies.
    ''' The class never converts these values, so callers must cast them before doing arithmetic or
    ''' comparisons.
    ''' </summary>
    Private _year, _app01, _app02, _app03, _app04, _app05, _app06, _app07, _app08, _app09, _app10, _app11, _app12 As Object
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Leaves every field Nothing; callers fill values afterwards through the properties.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' The parameters share the fields' names. Inside With Me, the leading dot binds to the field
    ''' while the bare name binds to the parameter, which shadows the field. Without that dot, each
    ''' line would assign a parameter to itself and leave the field Nothing.
    ''' </summary>
    Public Sub New(ByVal _DEID As String, ByVal _year As Object, ByVal _app01 As Object, ByVal _app02 As Object, ByVal _app03 As Object, ByVal _app04 As Object, ByVal _app05 As Object, ByVal _app06 As Object, ByVal _app07 As Object, ByVal _app08 As Object, ByVal _app09 As Object, ByVal _app10 As Object, ByVal _app11 As Object, ByVal _app12 As Object)
        With Me
            ._DEID = _DEID
            ._year = _year
            ._app01 = _app01
            ._app02 = _app02
            ._app03 = _app03
            ._app04 = _app04
            ._app05 = _app05
            ._app06 = _app06
            ._app07 = _app07
            ._app08 = _app08
            ._app09 = _app09
            ._app10 = _app10
            ._app11 = _app11
            ._app12 = _app12

        End With
    End Sub

    ''' <summary>
    ''' Reads each column by the name in Cls.DE_BALANCE. A name that is missing from the row's table
    ''' makes the indexer throw, and nothing here catches that.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With Me
            ' IIf is an ordinary function, so both branches are evaluated before one is chosen,
            ' and the column is read even when it holds DBNull. Its Object result is then
            ' converted to String for this field. For example, a DBNull DEID gives Nothing, and
            ' the text X1 gives X1.
            ._DEID = IIf(IsDBNull(dr(Cls.DE_BALANCE.DEID)), Nothing, dr(Cls.DE_BALANCE.DEID))
            ' From here on, the Object result is stored unchanged, so the field keeps the column's
            ' own type, such as an integer or a decimal.
            ._year = IIf(IsDBNull(dr(Cls.DE_BALANCE.YEAR)), Nothing, dr(Cls.DE_BALANCE.YEAR))
            ._app01 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP01)), Nothing, dr(Cls.DE_BALANCE.APP01))
            ._app02 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP02)), Nothing, dr(Cls.DE_BALANCE.APP02))
            ._app03 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP03)), Nothing, dr(Cls.DE_BALANCE.APP03))
            ._app04 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP04)), Nothing, dr(Cls.DE_BALANCE.APP04))
            ._app05 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP05)), Nothing, dr(Cls.DE_BALANCE.APP05))
            ._app06 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP06)), Nothing, dr(Cls.DE_BALANCE.APP06))
            ._app07 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP07)), Nothing, dr(Cls.DE_BALANCE.APP07))
            ._app08 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP08)), Nothing, dr(Cls.DE_BALANCE.APP08))
            ._app09 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP09)), Nothing, dr(Cls.DE_BALANCE.APP09))
            ._app10 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP10)), Nothing, dr(Cls.DE_BALANCE.APP10))
            ._app11 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP11)), Nothing, dr(Cls.DE_BALANCE.APP11))
            ._app12 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP12)), Nothing, dr(Cls.DE_BALANCE.APP12))

        End With
    End Sub

    ''' <summary>
    ''' Uses the same column mapping and null handling as the DataRow constructor, but reads through
    ''' the view's indexer. The values are therefore those that the view presents for its row.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        With Me
            ._DEID = IIf(IsDBNull(dr(Cls.DE_BALANCE.DEID)), Nothing, dr(Cls.DE_BALANCE.DEID))
            ._year = IIf(IsDBNull(dr(Cls.DE_BALANCE.YEAR)), Nothing, dr(Cls.DE_BALANCE.YEAR))
            ._app01 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP01)), Nothing, dr(Cls.DE_BALANCE.APP01))
            ._app02 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP02)), Nothing, dr(Cls.DE_BALANCE.APP02))
            ._app03 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP03)), Nothing, dr(Cls.DE_BALANCE.APP03))
            ._app04 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP04)), Nothing, dr(Cls.DE_BALANCE.APP04))
            ._app05 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP05)), Nothing, dr(Cls.DE_BALANCE.APP05))
            ._app06 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP06)), Nothing, dr(Cls.DE_BALANCE.APP06))
            ._app07 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP07)), Nothing, dr(Cls.DE_BALANCE.APP07))
            ._app08 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP08)), Nothing, dr(Cls.DE_BALANCE.APP08))
            ._app09 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP09)), Nothing, dr(Cls.DE_BALANCE.APP09))
            ._app10 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP10)), Nothing, dr(Cls.DE_BALANCE.APP10))
            ._app11 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP11)), Nothing, dr(Cls.DE_BALANCE.APP11))
            ._app12 = IIf(IsDBNull(dr(Cls.DE_BALANCE.APP12)), Nothing, dr(Cls.DE_BALANCE.APP12))

        End With
    End Sub

#End Region

#Region "properties"

    ''' <summary>
    ''' The properties only pass values through, with no type, range or null checks. Only the row
    ''' constructors map DBNull to Nothing, so a caller that assigns DBNull here stores it as
    ''' DBNull.
    ''' </summary>
    Public Property DEID() As String
        Get
            Return _DEID
        End Get
        Set(ByVal value As String)
            _DEID = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any object, so a year read from a row keeps the column's type and is not forced to a
    ''' number.
    ''' </summary>
    Public Property Year() As Object
        Get
            Return _year
        End Get
        Set(ByVal value As Object)
            _year = value
        End Set
    End Property

    ''' <summary>
    ''' App01 to App12 differ only in their backing field; each returns and stores its value as
    ''' given.
    ''' </summary>
    Public Property App01() As Object
        Get
            Return _app01
        End Get
        Set(ByVal value As Object)
            _app01 = value
        End Set
    End Property

    Public Property App02() As Object
        Get
            Return _app02
        End Get
        Set(ByVal value As Object)
            _app02 = value
        End Set
    End Property

    Public Property App03() As Object
        Get
            Return _app03
        End Get
        Set(ByVal value As Object)
            _app03 = value
        End Set
    End Property

    Public Property App04() As Object
        Get
            Return _app04
        End Get
        Set(ByVal value As Object)
            _app04 = value
        End Set
    End Property

    Public Property App05() As Object
        Get
            Return _app05
        End Get
        Set(ByVal value As Object)
            _app05 = value
        End Set
    End Property

    Public Property App06() As Object
        Get
            Return _app06
        End Get
        Set(ByVal value As Object)
            _app06 = value
        End Set
    End Property

    Public Property App07() As Object
        Get
            Return _app07
        End Get
        Set(ByVal value As Object)
            _app07 = value
        End Set
    End Property

    Public Property App08() As Object
        Get
            Return _app08
        End Get
        Set(ByVal value As Object)
            _app08 = value
        End Set
    End Property

    Public Property App09() As Object
        Get
            Return _app09
        End Get
        Set(ByVal value As Object)
            _app09 = value
        End Set
    End Property

    Public Property App10() As Object
        Get
            Return _app10
        End Get
        Set(ByVal value As Object)
            _app10 = value
        End Set
    End Property

    Public Property App11() As Object
        Get
            Return _app11
        End Get
        Set(ByVal value As Object)
            _app11 = value
        End Set
    End Property

    Public Property App12() As Object
        Get
            Return _app12
        End Get
        Set(ByVal value As Object)
            _app12 = value
        End Set
    End Property
#End Region

End Class
