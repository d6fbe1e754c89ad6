''' <summary>
''' Holds one statement row as loosely typed values: item text, code, note, an expression string,
''' print and font-style settings, and current, previous and cumulative period amounts. An instance
''' is filled from explicit arguments, from a DataRow or from a DataRowView. The row-based
''' constructors look up each column by a key from g.ar and turn DBNull into Nothing. The properties
''' are plain get/set wrappers over private fields with no validation, so the object carries
''' whatever the source supplied and callers must interpret and cast the values themselves.
''' </summary>
Public Class CashFlowStatementEntity
    Sub New()
    End Sub
    ''' <summary>
    ''' Copies the arguments straight into the backing fields with no conversion or checking, so
    ''' callers may pass DBNull, Nothing or any type for the Object-typed values and they are kept
    ''' exactly as given.
    ''' </summary>
    Sub New(ByVal _ID As Object, ByVal _Item As String, ByVal _Code As String, ByVal _Note As String, _
            ByVal _Expression As String, ByVal _Property As String, ByVal _Print As Object, ByVal _FontStyle As Object, ByVal _CumulateCurrentPeriod As Object, ByVal _CumulatePreviousPeriod As Object, ByVal _CurrentPeriod As Object, ByVal _PreviousPeriod As Object)
        Me.m_ID = _ID
        Me.m_Item = _Item
        Me.m_Code = _Code
        Me.m_Note = _Note
        Me.m_Expression = _Expression
        Me.m_Print = _Print
        Me.m_FontStyle = _FontStyle
        Me.m_CurrentPeriod = _CurrentPeriod
        Me.m_PreviousPeriod = _PreviousPeriod
        Me.m_CumulateCurrentPeriod = _CumulateCurrentPeriod
        Me.m_CumulatePreviousPeriod = _CumulatePreviousPeriod
    End Sub
    ''' <summary>
    ''' Reads each column by the key returned from g.ar. IIf evaluates both branches, so every
    ''' listed column must exist in the row even when its value is DBNull, or the indexer throws. A
    ''' DBNull value becomes Nothing, so an empty CurrentPeriod cell, for example, leaves
    ''' CurrentPeriod as Nothing rather than DBNull.
    ''' </summary>
    Sub New(ByVal dr As DataRow)
        Me.m_ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.m_Item = IIf(IsDBNull(dr(g.ar(1581551602))), Nothing, dr(g.ar(1581551602)))
        Me.m_Code = IIf(IsDBNull(dr(g.ar(1581551597))), Nothing, dr(g.ar(1581551597)))
        Me.m_Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me.m_Expression = IIf(IsDBNull(dr(g.ar(1581551128))), Nothing, dr(g.ar(1581551128)))
        Me.m_Print = IIf(IsDBNull(dr(g.ar(1581551113))), Nothing, dr(g.ar(1581551113)))
        Me.m_FontStyle = IIf(IsDBNull(dr(g.ar(1581551109))), Nothing, dr(g.ar(1581551109)))
        Me.m_CurrentPeriod = IIf(IsDBNull(dr(g.ar(1581551285))), Nothing, dr(g.ar(1581551285)))
        Me.m_PreviousPeriod = IIf(IsDBNull(dr(g.ar(1581551321))), Nothing, dr(g.ar(1581551321)))
        Me.m_CumulateCurrentPeriod = IIf(IsDBNull(dr(g.ar(1581551310))), Nothing, dr(g.ar(1581551310)))
        Me.m_CumulatePreviousPeriod = IIf(IsDBNull(dr(g.ar(1581551338))), Nothing, dr(g.ar(1581551338)))
    End Sub
    ''' <summary>
    ''' Uses the same column keys and mapping as the DataRow constructor, read through the view's
    ''' indexer. Keep the two lists in step when a column is added or renamed, since nothing ties
    ''' them together.
    ''' </summary>
    Sub New(ByVal dr As DataRowView)
        Me.m_ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.m_Item = IIf(IsDBNull(dr(g.ar(1581551602))), Nothing, dr(g.ar(1581551602)))
        Me.m_Code = IIf(IsDBNull(dr(g.ar(1581551597))), Nothing, dr(g.ar(1581551597)))
        Me.m_Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me.m_Expression = IIf(IsDBNull(dr(g.ar(1581551128))), Nothing, dr(g.ar(1581551128)))
        Me.m_Print = IIf(IsDBNull(dr(g.ar(1581551113))), Nothing, dr(g.ar(1581551113)))
        Me.m_FontStyle = IIf(IsDBNull(dr(g.ar(1581551109))), Nothing, dr(g.ar(1581551109)))
        Me.m_CurrentPeriod = IIf(IsDBNull(dr(g.ar(1581551285))), Nothing, dr(g.ar(1581551285)))
        Me.m_PreviousPeriod = IIf(IsDBNull(dr(g.ar(1581551321))), Nothing, dr(g.ar(1581551321)))
        Me.m_CumulateCurrentPeriod = IIf(IsDBNull(dr(g.ar(1581551310))), Nothing, dr(g.ar(1581551310)))
        Me.m_CumulatePreviousPeriod = IIf(IsDBNull(dr(g.ar(1581551338))), Nothing, dr(g.ar(1581551338)))
    End Sub
    ''' <summary>
    ''' Declared without a type, so it is Object and holds whatever the row or caller supplied, such
    ''' as a numeric key or Nothing.
    ''' </summary>
    Private m_ID
    Public Property ID() As Object
        Get
            Return Me.m_ID
        End Get
        Set(ByVal Value As Object)
            Me.m_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' String fields receive the row value through a late-bound conversion of IIf's Object result,
    ''' and a DBNull cell ends as Nothing, not as an empty string.
    ''' </summary>
    Private m_Item As String
    Public Property Item() As String
        Get
            Return Me.m_Item
        End Get
        Set(ByVal Value As String)
            Me.m_Item = Value
        End Set
    End Property
    Private m_Code As String
    Public Property Code() As String
        Get
            Return Me.m_Code
        End Get
        Set(ByVal Value As String)
            Me.m_Code = Value
        End Set
    End Property
    Private m_Note As String
    Public Property Note() As String
        Get
            Return Me.m_Note
        End Get
        Set(ByVal Value As String)
            Me.m_Note = Value
        End Set
    End Property
    Private m_Expression As String
    Public Property Expression() As String
        Get
            Return Me.m_Expression
        End Get
        Set(ByVal Value As String)
            Me.m_Expression = Value
        End Set
    End Property

    ''' <summary>
    ''' Print, FontStyle and the four period amounts below are untyped as well, so no numeric or
    ''' boolean conversion happens here. A reader must handle Nothing and cast these values itself.
    ''' </summary>
    Private m_Print
    Public Property Print() As Object
        Get
            Return Me.m_Print
        End Get
        Set(ByVal Value As Object)
            Me.m_Print = Value
        End Set
    End Property

    Private m_FontStyle
    Public Property FontStyle() As Object
        Get
            Return Me.m_FontStyle
        End Get
        Set(ByVal Value As Object)
            Me.m_FontStyle = Value
        End Set
    End Property

    Private m_CumulateCurrentPeriod
    Public Property CumulateCurrentPeriod() As Object
        Get
            Return Me.m_CumulateCurrentPeriod
        End Get
        Set(ByVal Value As Object)
            Me.m_CumulateCurrentPeriod = Value
        End Set
    End Property

    Private m_CumulatePreviousPeriod
    Public Property CumulatePreviousPeriod() As Object
        Get
            Return Me.m_CumulatePreviousPeriod
        End Get
        Set(ByVal Value As Object)
            Me.m_CumulatePreviousPeriod = Value
        End Set
    End Property

    Private m_CurrentPeriod
    Public Property CurrentPeriod() As Object
        Get
            Return Me.m_CurrentPeriod
        End Get
        Set(ByVal Value As Object)
            Me.m_CurrentPeriod = Value
        End Set
    End Property

    Private m_PreviousPeriod
    Public Property PreviousPeriod() As Object
        Get
            Return Me.m_PreviousPeriod
        End Get
        Set(ByVal Value As Object)
            Me.m_PreviousPeriod = Value
        End Set
    End Property

End Class
