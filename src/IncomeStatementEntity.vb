''' <summary>
''' Holds one line made of an ID, item text, a code, a note, an expression string, print and
''' font-style settings, and four amounts for the current and previous period and their cumulative
''' counterparts. An instance is built empty, from positional values, or from a DataRow or
''' DataRowView with matching column names. The properties expose the fields with no checks, so any
''' computing, formatting or printing is done by the callers that read them.
''' </summary>
Public Class IncomeStatementEntity
    Private _ID As Object
    Private _Item As String
    Private _Code As String
    Private _Note As String
    Private _Expression As String
    ''' <summary>
    ''' Print and FontStyle stay Object, keeping whatever boxed value the source gives, or Nothing
    ''' for a database null.
    ''' </summary>
    Private _Print As Object
    Private _FontStyle As Object
    ''' <summary>
    ''' The four period amounts are Object as well, so each may be Nothing or any numeric type;
    ''' convert them before summing or comparing.
    ''' </summary>
    Private _CumulateCurrentPeriod As Object
    Private _CumulatePreviousPeriod As Object
    Private _CurrentPeriod As Object
    Private _PreviousPeriod As Object

    Public Sub New()

    End Sub
    ''' <summary>
    ''' Values are stored as given.
    ''' </summary>
    Public Sub New(ByVal _ID As Object, ByVal _Item As String, ByVal _Code As String, ByVal _Note As String, ByVal _Expression As String, ByVal _Property As String, ByVal _Print As Object, ByVal _FontStyle As Object _
, ByVal _CumulateCurrentPeriod As Object, ByVal _CumulatePreviousPeriod As Object, ByVal _CurrentPeriod As Object, ByVal _PreviousPeriod As Object)
        Me._ID = _ID
        Me._Item = _Item
        Me._Code = _Code
        Me._Note = _Note
        Me._Expression = _Expression
        Me._Print = _Print
        Me._FontStyle = _FontStyle
        ' The parameter list takes the cumulative values before CurrentPeriod and PreviousPeriod,
        ' while these assignments run the other way round. Positional callers must follow the
        ' parameter order, or the cumulative and single-period amounts end up swapped.
        Me._CurrentPeriod = _CurrentPeriod
        Me._PreviousPeriod = _PreviousPeriod
        Me._CumulateCurrentPeriod = _CumulateCurrentPeriod
        Me._CumulatePreviousPeriod = _CumulatePreviousPeriod

    End Sub
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so all eleven columns must exist in the row whether or not
        ' they hold nulls; database nulls become Nothing in every field.
        Me._ID = IIf(IsDBNull(dr("ID")), nothing, dr("ID"))
        Me._Item = IIf(IsDBNull(dr("Item")), nothing, dr("Item"))
        Me._Code = IIf(IsDBNull(dr("Code")), nothing, dr("Code"))
        Me._Note = IIf(IsDBNull(dr("Note")), nothing, dr("Note"))
        Me._Expression = IIf(IsDBNull(dr("Expression")), nothing, dr("Expression"))
        Me._Print = IIf(IsDBNull(dr("Print")), nothing, dr("Print"))
        Me._FontStyle = IIf(IsDBNull(dr("FontStyle")), nothing, dr("FontStyle"))
        Me._CurrentPeriod = IIf(IsDBNull(dr("CurrentPeriod")), nothing, dr("CurrentPeriod"))
        Me._PreviousPeriod = IIf(IsDBNull(dr("PreviousPeriod")), nothing, dr("PreviousPeriod"))
        Me._CumulateCurrentPeriod = IIf(IsDBNull(dr("CumulateCurrentPeriod")), nothing, dr("CumulateCurrentPeriod"))
        Me._CumulatePreviousPeriod = IIf(IsDBNull(dr("CumulatePreviousPeriod")), nothing, dr("CumulatePreviousPeriod"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        ' Mirrors the DataRow mapping column for column, reading through the view's indexer so
        ' that rows bound through a DataView convert directly.
        Me._ID = IIf(IsDBNull(dr("ID")), nothing, dr("ID"))
        Me._Item = IIf(IsDBNull(dr("Item")), nothing, dr("Item"))
        Me._Code = IIf(IsDBNull(dr("Code")), nothing, dr("Code"))
        Me._Note = IIf(IsDBNull(dr("Note")), nothing, dr("Note"))
        Me._Expression = IIf(IsDBNull(dr("Expression")), nothing, dr("Expression"))
        Me._Print = IIf(IsDBNull(dr("Print")), Nothing, dr("Print"))
        Me._FontStyle = IIf(IsDBNull(dr("FontStyle")), Nothing, dr("FontStyle"))
        Me._CurrentPeriod = IIf(IsDBNull(dr("CurrentPeriod")), nothing, dr("CurrentPeriod"))
        Me._PreviousPeriod = IIf(IsDBNull(dr("PreviousPeriod")), nothing, dr("PreviousPeriod"))
        Me._CumulateCurrentPeriod = IIf(IsDBNull(dr("CumulateCurrentPeriod")), nothing, dr("CumulateCurrentPeriod"))
        Me._CumulatePreviousPeriod = IIf(IsDBNull(dr("CumulatePreviousPeriod")), nothing, dr("CumulatePreviousPeriod"))
    End Sub
    Public Property ID() As Object
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As Object)
            Me._ID = Value
        End Set
    End Property
    Public Property Item() As String
        Get
            Return Me._Item
        End Get
        Set(ByVal Value As String)
            Me._Item = Value
        End Set
    End Property
    Public Property Code() As String
        Get
            Return Me._Code
        End Get
        Set(ByVal Value As String)
            Me._Code = Value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return Me._Note
        End Get
        Set(ByVal Value As String)
            Me._Note = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored and returned as plain text; nothing in this class parses or evaluates it.
    ''' </summary>
    Public Property Expression() As String
        Get
            Return Me._Expression
        End Get
        Set(ByVal Value As String)
            Me._Expression = Value
        End Set
    End Property
    Public Property Print() As Object
        Get
            Return Me._Print
        End Get
        Set(ByVal Value As Object)
            Me._Print = Value
        End Set
    End Property
    Public Property FontStyle() As Object
        Get
            Return Me._FontStyle
        End Get
        Set(ByVal Value As Object)
            Me._FontStyle = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter and setter pass the object through unchanged, so a Nothing from a null column
    ''' reaches callers as Nothing.
    ''' </summary>
    Public Property CumulateCurrentPeriod() As Object
        Get
            Return Me._CumulateCurrentPeriod
        End Get
        Set(ByVal Value As Object)
            Me._CumulateCurrentPeriod = Value
        End Set
    End Property
    Public Property CumulatePreviousPeriod() As Object
        Get
            Return Me._CumulatePreviousPeriod
        End Get
        Set(ByVal Value As Object)
            Me._CumulatePreviousPeriod = Value
        End Set
    End Property
    Public Property CurrentPeriod() As Object
        Get
            Return Me._CurrentPeriod
        End Get
        Set(ByVal Value As Object)
            Me._CurrentPeriod = Value
        End Set
    End Property
    Public Property PreviousPeriod() As Object
        Get
            Return Me._PreviousPeriod
        End Get
        Set(ByVal Value As Object)
            Me._PreviousPeriod = Value
        End Set
    End Property
End Class
