''' <summary>
''' Holds one cost-adjustment reason record in memory: an ID, two names, a note, an adjusted type, a
''' user and an update time. Callers build it empty, from explicit values, or from a DataRow or
''' DataRowView. In the row constructors, each DBNull column becomes Nothing in the matching field.
''' The properties then read and write those fields directly, with no validation or change tracking.
''' </summary>
Public Class FACostAdjustedReasonEntity
    Dim _ID As Object
    Dim _name As String
    Dim _name2 As String
    Dim _note As String
    Dim _adjustedType As Object
    Dim _userID As String
    Dim _updateTime As Date

    Public Sub New()
    End Sub
    ''' <summary>
    ''' The parameters have the same names as the fields and shadow them, so Me. is what reaches
    ''' each field; without it, each line would assign a parameter to itself and leave the field
    ''' unset.
    ''' </summary>
    Public Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _name2 As String, ByVal _note As String, ByVal _adjustedType As Object, ByVal _userID As String, ByVal _updateTime As Date)
        Me._ID = _ID
        Me._name = _name
        Me._name2 = _name2
        Me._note = _note
        Me._adjustedType = _adjustedType
        Me._userID = _userID
        Me._updateTime = _updateTime
    End Sub
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so each column is read twice even when it is DBNull. A
        ' missing column throws from the indexer before any test. IIf returns Object, which is
        ' converted implicitly when stored in a String field.
        Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me._name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me._name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me._note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me._adjustedType = IIf(IsDBNull(dr(g.ar(1581548927))), Nothing, dr(g.ar(1581548927)))
        Me._userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        ' Storing Nothing in the Date field gives the default Date value, so a DBNull update time
        ' cannot be told apart from an unset one.
        Me._updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
    End Sub
    ''' <summary>
    ''' Must read the same g.ar arguments as the DataRow constructor. The view's indexer returns the
    ''' row version the view exposes, which can differ from the row's current values while an edit
    ''' is pending.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me._name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me._name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me._note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me._adjustedType = IIf(IsDBNull(dr(g.ar(1581548927))), Nothing, dr(g.ar(1581548927)))
        Me._userID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        Me._updateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
    End Sub
    Public Property ID() As Object
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As Object)
            Me._ID = Value
        End Set
    End Property


    Public Property Name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal Value As String)
            Me._name = Value
        End Set
    End Property

    Public Property Name2() As String
        Get
            Return Me._name2
        End Get
        Set(ByVal Value As String)
            Me._name2 = Value
        End Set
    End Property


    Public Property Note() As String
        Get
            Return Me._note
        End Get
        Set(ByVal Value As String)
            Me._note = Value
        End Set
    End Property


    Public Property AdjustedType() As Object
        Get
            Return Me._adjustedType
        End Get
        Set(ByVal Value As Object)
            Me._adjustedType = Value
        End Set
    End Property


    Public Property UserID() As String
        Get
            Return Me._userID
        End Get
        Set(ByVal Value As String)
            Me._userID = Value
        End Set
    End Property


    Public Property UpdateTime() As Date
        Get
            Return Me._updateTime
        End Get
        Set(ByVal Value As Date)
            Me._updateTime = Value
        End Set
    End Property


End Class
