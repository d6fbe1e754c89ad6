''' <summary>
''' Holds the header of a product sheet, with its identity, number, sign, date, status, root
''' reference and audit fields, as read/write properties. It is built empty with both dates set to
''' today, or from a DataRow or DataRowView whose named columns are copied with database nulls
''' turned into Nothing.
''' </summary>
Public Class ProductSheetEntity
#Region "Member"
    Private _ID As String
    Private _Number As String
    Private _Sign As String
    ''' <summary>
    ''' A null Date or UpdateTime column arrives as the default Date value, because Nothing converts
    ''' to that default rather than to an absent date.
    ''' </summary>
    Private _Date As Date
    Private _UpdateTime As Date
    Private _UserID As String
    ''' <summary>
    ''' Object keeps the column's own type, and Nothing here stands for a null Status column.
    ''' </summary>
    Private _Status As Object
    Private _RootID As String

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Now.Date drops the time of day, so both dates read as midnight of the current day until
    ''' changed, while ID, Number and the other strings stay Nothing.
    ''' </summary>
    Public Sub New()
        _UpdateTime = Now.Date
        _Date = Now.Date
    End Sub

    ''' <summary>
    ''' IIf reads dr(column) for both branches, so all eight columns must exist in the row's table,
    ''' and each String field gets the value converted by late binding.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _Sign = IIf(IsDBNull(dr("Sign")), Nothing, dr("Sign"))
        _Number = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        _Date = IIf(IsDBNull(dr("Date")), Nothing, dr("Date"))
        _UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        _UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        _Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        _RootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
    End Sub

    ''' <summary>
    ''' Mirrors the DataRow constructor column for column, so a change to one list needs the same
    ''' change here.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        _ID = IIf(IsDBNull(dr("ID")), Nothing, dr("ID"))
        _Sign = IIf(IsDBNull(dr("Sign")), Nothing, dr("Sign"))
        _Number = IIf(IsDBNull(dr("Number")), Nothing, dr("Number"))
        _Date = IIf(IsDBNull(dr("Date")), Nothing, dr("Date"))
        _UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
        _UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        _Status = IIf(IsDBNull(dr("Status")), Nothing, dr("Status"))
        _RootID = IIf(IsDBNull(dr("RootID")), Nothing, dr("RootID"))
    End Sub
#End Region

#Region "Property"
    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(value As String)
            _ID = value
        End Set
    End Property
    Public Property Sign() As String
        Get
            Return _Sign
        End Get
        Set(value As String)
            _Sign = value
        End Set
    End Property
    Public Property Number() As String
        Get
            Return _Number
        End Get
        Set(value As String)
            _Number = value
        End Set
    End Property
    ''' <summary>
    ''' The brackets let the property use the keyword Date as its name.
    ''' </summary>
    Public Property [Date]() As Date
        Get
            Return _Date
        End Get
        Set(value As Date)
            _Date = value
        End Set
    End Property
    Public Property UpdateTime() As Date
        Get
            Return _UpdateTime
        End Get
        Set(value As Date)
            _UpdateTime = value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return _UserID
        End Get
        Set(value As String)
            _UserID = value
        End Set
    End Property
    Public Property Status() As Object
        Get
            Return _Status
        End Get
        Set(value As Object)
            _Status = value
        End Set
    End Property
    Public Property RootID() As String
        Get
            Return _RootID
        End Get
        Set(value As String)
            _RootID = value
        End Set
    End Property

#End Region

End Class
