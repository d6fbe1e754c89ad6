''' <summary>
''' Holds one cost-adjustment record in memory: an ID, a number, a date, an FAID, a reason ID and an
''' amount. It is built empty, from explicit values, or from a DataRow or DataRowView, where each
''' DBNull column becomes Nothing. The properties expose the fields without checks.
''' </summary>
Public Class FACostAdjustmentEntity
    Dim _ID As String
    Dim _number As String
    Dim _date As Date
    Dim _FAID As String
    ''' <summary>
    ''' ReasonID and Amount are typed Object, so they keep whatever boxed type the source or caller
    ''' supplies. For example, a Decimal amount of 250.75 stays a Decimal, and callers must cast it
    ''' before doing arithmetic.
    ''' </summary>
    Dim _reasonID As Object
    Dim _amount As Object


    Public Sub New()
    End Sub
    Public Sub New(ByVal _ID As String, ByVal _number As String, ByVal _date As Date, ByVal _FAID As String, ByVal _reasonID As Object, ByVal _amount As Object)
        Me._ID = _ID
        Me._number = _number
        Me._date = _date
        Me._FAID = _FAID
        Me._reasonID = _reasonID
        Me._amount = _amount
    End Sub
    Public Sub New(ByVal dr As DataRow)
        Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me._number = IIf(IsDBNull(dr(g.ar(1581549459))), Nothing, dr(g.ar(1581549459)))
        ' A DBNull date becomes the default Date value rather than Nothing, so this entity cannot
        ' tell a missing date from one that was never set.
        Me._date = IIf(IsDBNull(dr(g.ar(1581550663))), Nothing, dr(g.ar(1581550663)))
        Me._FAID = IIf(IsDBNull(dr(g.ar(1581549268))), Nothing, dr(g.ar(1581549268)))
        Me._reasonID = IIf(IsDBNull(dr(g.ar(1581548898))), Nothing, dr(g.ar(1581548898)))
        Me._amount = IIf(IsDBNull(dr(g.ar(1581551551))), Nothing, dr(g.ar(1581551551)))
    End Sub
    ''' <summary>
    ''' Reads the same g.ar arguments as the DataRow overload, in the same order; adding or renaming
    ''' a column means changing both overloads.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        Me._number = IIf(IsDBNull(dr(g.ar(1581549459))), Nothing, dr(g.ar(1581549459)))
        Me._date = IIf(IsDBNull(dr(g.ar(1581550663))), Nothing, dr(g.ar(1581550663)))
        Me._FAID = IIf(IsDBNull(dr(g.ar(1581549268))), Nothing, dr(g.ar(1581549268)))
        Me._reasonID = IIf(IsDBNull(dr(g.ar(1581548898))), Nothing, dr(g.ar(1581548898)))
        Me._amount = IIf(IsDBNull(dr(g.ar(1581551551))), Nothing, dr(g.ar(1581551551)))
    End Sub
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As String)
            Me._ID = Value
        End Set
    End Property


    Public Property Number() As String
        Get
            Return Me._number
        End Get
        Set(ByVal Value As String)
            Me._number = Value
        End Set
    End Property


    ''' <summary>
    ''' The brackets are needed because Date is a Visual Basic keyword; callers still write
    ''' entity.Date as usual.
    ''' </summary>
    Public Property [Date]() As Date
        Get
            Return Me._date
        End Get
        Set(ByVal Value As Date)
            Me._date = Value
        End Set
    End Property


    Public Property FAID() As String
        Get
            Return Me._FAID
        End Get
        Set(ByVal Value As String)
            Me._FAID = Value
        End Set
    End Property


    Public Property ReasonID() As Object
        Get
            Return Me._reasonID
        End Get
        Set(ByVal Value As Object)
            Me._reasonID = Value
        End Set
    End Property


    Public Property Amount() As Object
        Get
            Return Me._amount
        End Get
        Set(ByVal Value As Object)
            Me._amount = Value
        End Set
    End Property


End Class
