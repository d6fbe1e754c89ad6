''' <summary>
''' Holds one line of a financial statement layout: its ID, item, description, code, expression,
''' property, print flag, font style, mark, group and header. It can be built empty and filled
''' through its properties, built from explicit values, or loaded from a DataRow or DataRowView. The
''' row-based constructors read columns whose names come from clsDBSettings members. After
''' construction, each field is reached only through its matching read/write property.
''' </summary>
Public Class FinancialInterpretationEntity
    'Statement 
    Private _ID As Integer
    Private _item As String
    Private _description As String
    Private _code As String
    Private _expression As String
    Private _property As String
    Private _print As Boolean
    ''' <summary>
    ''' These three fields have no As clause, so they are Object. They keep whatever runtime type
    ''' the caller or the data column supplies.
    ''' </summary>
    Private _fontStyle
    Private _mark As String
    Private _group
    Private _header

    ''' <summary>
    ''' Leaves every field at its default: ID 0, Print False, and all other fields Nothing. Callers
    ''' can then set values through the properties.
    ''' </summary>
    Sub New()
    End Sub
    Sub New(ByVal _ID As Integer, ByVal _item As String, ByVal _description As String, ByVal _code As String, _
            ByVal _expression As String, ByVal _property As String, ByVal _print As Boolean, ByVal _fontStyle As Object, ByVal _mark As String, _
            ByVal _group As Object, ByVal _header As String)
        ' The parameters have the same names as the fields, so the Me. qualifier is required.
        ' Without it, each assignment would write the parameter back to itself and leave the field
        ' unset.
        Me._ID = _ID
        Me._item = _item
        Me._description = _description
        Me._code = _code
        Me._expression = _expression
        Me._property = _property
        Me._print = _print
        Me._fontStyle = _fontStyle
        Me._mark = _mark
        Me._group = _group
        Me._header = _header
    End Sub

    Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so the column is read even when it is DBNull. A DBNull
        ' column turns into Nothing, which then converts to the field's type. A null ID becomes 0,
        ' a null print flag becomes False, and null string or Object columns stay Nothing. A
        ' column name missing from the row throws instead of defaulting.
        Me._ID = IIf(IsDBNull(dr(clsDBSettings.sgeid)), Nothing, dr(clsDBSettings.sgeid))
        Me._item = IIf(IsDBNull(dr(clsDBSettings.sgstatement)), Nothing, dr(clsDBSettings.sgstatement))
        Me._description = IIf(IsDBNull(dr(clsDBSettings.sgdesc)), Nothing, dr(clsDBSettings.sgdesc))
        Me._code = IIf(IsDBNull(dr(clsDBSettings.sgrepcode)), Nothing, dr(clsDBSettings.sgrepcode))
        Me._expression = IIf(IsDBNull(dr(clsDBSettings.sgexp)), Nothing, dr(clsDBSettings.sgexp))
        Me._property = IIf(IsDBNull(dr(clsDBSettings.sgproperty)), Nothing, dr(clsDBSettings.sgproperty))
        Me._print = IIf(IsDBNull(dr(clsDBSettings.sgprint)), Nothing, dr(clsDBSettings.sgprint))
        Me._fontStyle = IIf(IsDBNull(dr(clsDBSettings.sgfontstyle)), Nothing, dr(clsDBSettings.sgfontstyle))
        Me._mark = IIf(IsDBNull(dr(clsDBSettings.sgmark)), Nothing, dr(clsDBSettings.sgmark))
        Me._group = IIf(IsDBNull(dr(clsDBSettings.sggroup)), Nothing, dr(clsDBSettings.sggroup))
        Me._header = IIf(IsDBNull(dr(clsDBSettings.sgheader)), Nothing, dr(clsDBSettings.sgheader))
    End Sub

    Sub New(ByVal dr As DataRowView)
        ' Mirrors the DataRow constructor line for line, so the same null-to-default results
        ' apply. When a column is added to or removed from one row constructor, the other must
        ' change the same way.
        Me._ID = IIf(IsDBNull(dr(clsDBSettings.sgeid)), Nothing, dr(clsDBSettings.sgeid))
        Me._item = IIf(IsDBNull(dr(clsDBSettings.sgstatement)), Nothing, dr(clsDBSettings.sgstatement))
        Me._description = IIf(IsDBNull(dr(clsDBSettings.sgdesc)), Nothing, dr(clsDBSettings.sgdesc))
        Me._code = IIf(IsDBNull(dr(clsDBSettings.sgrepcode)), Nothing, dr(clsDBSettings.sgrepcode))
        Me._expression = IIf(IsDBNull(dr(clsDBSettings.sgexp)), Nothing, dr(clsDBSettings.sgexp))
        Me._property = IIf(IsDBNull(dr(clsDBSettings.sgproperty)), Nothing, dr(clsDBSettings.sgproperty))
        Me._print = IIf(IsDBNull(dr(clsDBSettings.sgprint)), Nothing, dr(clsDBSettings.sgprint))
        Me._fontStyle = IIf(IsDBNull(dr(clsDBSettings.sgfontstyle)), Nothing, dr(clsDBSettings.sgfontstyle))
        Me._mark = IIf(IsDBNull(dr(clsDBSettings.sgmark)), Nothing, dr(clsDBSettings.sgmark))
        Me._group = IIf(IsDBNull(dr(clsDBSettings.sggroup)), Nothing, dr(clsDBSettings.sggroup))
        Me._header = IIf(IsDBNull(dr(clsDBSettings.sgheader)), Nothing, dr(clsDBSettings.sgheader))
    End Sub
#Region " Properties "
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal Value As Integer)
            _ID = Value
        End Set
    End Property

    Public Property Item() As String
        Get
            Return _item
        End Get
        Set(ByVal Value As String)
            _item = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal Value As String)
            _description = Value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return _code
        End Get
        Set(ByVal Value As String)
            _code = Value
        End Set
    End Property

    Public Property Expression() As String
        Get
            Return _expression
        End Get
        Set(ByVal Value As String)
            _expression = Value
        End Set
    End Property

    ''' <summary>
    ''' The brackets let the keyword Property be used as the member name.
    ''' </summary>
    Public Property [Property]() As String
        Get
            Return _property
        End Get
        Set(ByVal Value As String)
            _property = Value
        End Set
    End Property

    Public Property Print() As Boolean
        Get
            Return _print
        End Get
        Set(ByVal Value As Boolean)
            _print = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared without a type, so it accepts and returns Object. Callers must cast the value to
    ''' whatever type they expect.
    ''' </summary>
    Public Property FontStyle
        Get
            Return _fontStyle
        End Get
        Set(ByVal Value)
            _fontStyle = Value
        End Set
    End Property

    Public Property Mark() As String
        Get
            Return _mark
        End Get
        Set(ByVal Value As String)
            _mark = Value
        End Set
    End Property

    Public Property Group()
        Get
            Return _group
        End Get
        Set(ByVal Value)
            _group = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns Object even though the explicit-value constructor takes the header as a String. A
    ''' value loaded from a row keeps the column's runtime type.
    ''' </summary>
    Public Property Header()
        Get
            Return _header
        End Get
        Set(ByVal Value)
            _header = Value
        End Set
    End Property
#End Region
End Class
