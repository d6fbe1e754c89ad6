''' <summary>
''' Stores an entity's ID, two names, user, update time and note, each in a private field behind a
''' public property that reads and writes it with no checks or conversion. Because the fields are
''' private, derived classes such as BranchEntity can set them only through these properties, and
''' any string left unset stays Nothing.
''' </summary>
Public Class BaseEntity
    Private _ID As String
    Private _Name As String
    Private _Name2 As String
    Private _UserID As String
    Private _Note As String
    ''' <summary>
    ''' A DateTime cannot be Nothing, so an entity whose time is never set reports
    ''' DateTime.MinValue.
    ''' </summary>
    Private _UpdateTime As DateTime

    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As String)
            Me._ID = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal Value As String)
            Me._Name = Value
        End Set
    End Property

    Public Property Name2() As String
        Get
            Return Me._Name2
        End Get
        Set(ByVal Value As String)
            Me._Name2 = Value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return Me._UserID
        End Get
        Set(ByVal Value As String)
            Me._UserID = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts DateTime.MinValue like any other value, so a time set to it cannot be
    ''' told apart from one never set.
    ''' </summary>
    Public Property UpdateTime() As DateTime
        Get
            Return Me._UpdateTime
        End Get
        Set(ByVal Value As DateTime)
            Me._UpdateTime = Value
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

End Class
