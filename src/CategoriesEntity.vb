''' <summary>
''' Builds a category record on top of BaseEntity from a DataRow or DataRowView. It maps columns
''' looked up by g.ar keys onto the inherited ID, Name, Name2, Note, UserID and UpdateTime, plus its
''' own OutsideTrack flag. DBNull cells become Nothing before assignment. The parameterless
''' constructor only runs the base constructor.
''' </summary>
Public Class CategoriesEntity
    Inherits EntityTier.BaseEntity

    Sub New()
        MyBase.New()
    End Sub

    Sub New(ByVal dr As DataRow)
        MyBase.New()
        ' The inherited properties are assigned only after MyBase.New() has run, so these row
        ' values override any defaults the base sets.
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me.Name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me.Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        ' Writes the backing field directly rather than going through OutsideTrack. A DBNull cell
        ' yields Nothing, which converts to False for this Boolean, so a null flag reads the same
        ' as an explicit False.
        Me.m_OutsideTrack = IIf(IsDBNull(dr(g.ar(1581550871))), Nothing, dr(g.ar(1581550871)))
        Me.UserID = IIf(IsDBNull(dr(g.ar(1581550906))), Nothing, dr(g.ar(1581550906)))
        Me.UpdateTime = IIf(IsDBNull(dr(g.ar(1581550903))), Nothing, dr(g.ar(1581550903)))
    End Sub

    Sub New(ByVal dr As DataRowView)
        MyBase.New()
        Me.ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me.Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Me.Name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        Me.Note = IIf(IsDBNull(dr(g.ar(1581551532))), Nothing, dr(g.ar(1581551532)))
        Me.m_OutsideTrack = IIf(IsDBNull(dr(g.ar(1581550871))), Nothing, dr(g.ar(1581550871)))
        Me.UserID = IIf(IsDBNull(dr(g.ar(1581550906))), Nothing, dr(g.ar(1581550906)))
        Me.UpdateTime = IIf(IsDBNull(dr(g.ar(1581550903))), Nothing, dr(g.ar(1581550903)))
    End Sub

    Private m_OutsideTrack As Boolean
    Public Property OutsideTrack() As Boolean
        Get
            Return m_OutsideTrack
        End Get
        Set(ByVal Value As Boolean)
            m_OutsideTrack = Value
        End Set
    End Property
End Class
