''' <summary>
''' Represents one record with an ID, two names, a user ID, an update time, a due date, a hide flag
''' and a year. It can be built from explicit values or read from a DataRow or DataRowView. The
''' fields that are not inherited are exposed through the DueDate, Hide and HideYear properties.
''' </summary>
Public Class Detail2Entity
    Inherits BaseEntity
    Dim m_hide As Boolean
    Dim hYear As Integer
    Dim d_dueDate As Date
    ''' <summary>
    ''' Sets both the update time and the due date to today, with the time part dropped.
    ''' </summary>
    Sub New()
        With Me
            .UpdateTime = Now.Date
        End With
        d_dueDate = Now.Date
    End Sub
    ''' <summary>
    ''' dueDate is typed Object and converted to Date when it is assigned, so a value that cannot
    ''' convert throws here.
    ''' </summary>
    Sub New(id As String, name As String, name2 As String, dueDate As Object, userID As String,
            updateTime As Date, hide As Boolean, hideYear As Integer)
        Me.ID = id
        Me.Name = name
        Me.Name2 = name2
        Me.UserID = userID
        Me.UpdateTime = updateTime
        d_dueDate = dueDate
        m_hide = hide
        Me.hYear = hideYear
    End Sub
    ''' <summary>
    ''' Each column is looked up by a key from g.ar. DBNull becomes Nothing, which gives the default
    ''' date, False, or 0. IIf evaluates both branches, so each column is read twice.
    ''' </summary>
    Sub New(dr As DataRow)
        ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        d_dueDate = IIf(IsDBNull(dr(g.ar(1581547878))), Nothing, dr(g.ar(1581547878)))
        UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        m_hide = IIf(IsDBNull(dr(g.ar(1581550668))), Nothing, dr(g.ar(1581550668)))
        hYear = IIf(IsDBNull(dr(g.ar(1581548422))), Nothing, dr(g.ar(1581548422)))
    End Sub
    ''' <summary>
    ''' Same mapping as the DataRow constructor, so a change to one must be made in both.
    ''' </summary>
    Sub New(dr As DataRowView)
        ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Name = IIf(IsDBNull(dr(g.ar(1581549701))), Nothing, dr(g.ar(1581549701)))
        Name2 = IIf(IsDBNull(dr(g.ar(1581549744))), Nothing, dr(g.ar(1581549744)))
        UserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))
        d_dueDate = IIf(IsDBNull(dr(g.ar(1581547878))), Nothing, dr(g.ar(1581547878)))
        UpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        m_hide = IIf(IsDBNull(dr(g.ar(1581550668))), Nothing, dr(g.ar(1581550668)))
        hYear = IIf(IsDBNull(dr(g.ar(1581548422))), Nothing, dr(g.ar(1581548422)))
    End Sub
    Property DueDate As Date
        Get
            DueDate = d_dueDate
        End Get
        Set(value As Date)
            d_dueDate = value
        End Set
    End Property
    Property Hide As Boolean
        Get
            Hide = m_hide
        End Get
        Set(value As Boolean)
            m_hide = value
        End Set
    End Property
    ''' <summary>
    ''' This property has no declared type, so it is Object, and the setter converts the value to
    ''' Integer.
    ''' </summary>
    Property HideYear
        Get
            HideYear = hYear
        End Get
        Set(value)
            hYear = value
        End Set
    End Property

End Class
