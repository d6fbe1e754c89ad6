' Holds eight values (ID, RootID, Sign, Number, Date, UpdateTime, UserID, Status) that are filled
' either by the default constructor or from a DataRow or DataRowView whose column names match the
' properties. Database nulls become Nothing. The properties are plain pass-throughs with no
' validation, so callers must check the values themselves.
Imports System.Math
Public Class TimeSheetEntity
    Private _ID As String
    Private _RootID As String
    Private _Sign As String
    Private _Number As String
    Private _Date As DateTime
    Private _UpdateTime As DateTime
    Private _UserID As String
    ''' <summary>
    ''' Status is typed Object, so it keeps whatever type the column held, and a DBNull is stored as
    ''' Nothing rather than as DBNull.
    ''' </summary>
    Private _Status As Object

    ''' <summary>
    ''' Only the two dates are set here, and the string fields and Status stay Nothing. Now.Date
    ''' drops the time of day, so both dates start at today's midnight.
    ''' </summary>
    Public Sub New()
        Me._UpdateTime = Now.Date
        Me._Date = Now.Date
    End Sub

    ''' <summary>
    ''' The row's table must contain all eight named columns, or the lookup throws. IIf evaluates
    ''' both branches, so each column is read even when it is null. A null date yields Nothing,
    ''' which becomes DateTime.MinValue rather than today as in the default constructor. String
    ''' fields take the column value converted to text, so a numeric ID of 42 becomes "42".
    ''' </summary>
    Public Sub New(ByVal dr As System.Data.DataRow)
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._Sign = IIf(IsDBNull(dr.Item("Sign")), Nothing, dr.Item("Sign"))
        Me._Number = IIf(IsDBNull(dr.Item("Number")), Nothing, dr.Item("Number"))
        Me._Date = IIf(IsDBNull(dr.Item("Date")), Nothing, dr.Item("Date"))
        Me._UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
        Me._UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        Me._Status = IIf(IsDBNull(dr.Item("Status")), Nothing, dr.Item("Status"))
        Me._RootID = IIf(IsDBNull(dr.Item("RootID")), Nothing, dr.Item("RootID"))
    End Sub
    ''' <summary>
    ''' This overload uses the same column-to-field mapping as the DataRow overload, so a row
    ''' reached through a DataView yields the same entity. A mapping change made in one overload
    ''' must be repeated in the other.
    ''' </summary>
    Public Sub New(ByVal dr As System.Data.DataRowView)
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._Sign = IIf(IsDBNull(dr.Item("Sign")), Nothing, dr.Item("Sign"))
        Me._Number = IIf(IsDBNull(dr.Item("Number")), Nothing, dr.Item("Number"))
        Me._Date = IIf(IsDBNull(dr.Item("Date")), Nothing, dr.Item("Date"))
        Me._UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
        Me._UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        Me._Status = IIf(IsDBNull(dr.Item("Status")), Nothing, dr.Item("Status"))
        Me._RootID = IIf(IsDBNull(dr.Item("RootID")), Nothing, dr.Item("RootID"))
    End Sub

#Region "Public Properties"

    Public Property ID() As String
        Get
            Return _ID
        End Get
        Set(ByVal Value As String)
            _ID = Value
        End Set
    End Property

    Public Property Sign() As String
        Get
            Return _Sign
        End Get
        Set(ByVal Value As String)
            _Sign = Value
        End Set
    End Property

    Public Property Number() As String
        Get
            Return _Number
        End Get
        Set(ByVal Value As String)
            _Number = Value
        End Set
    End Property

    Public Property [Date]() As DateTime
        Get
            Return _Date
        End Get
        Set(ByVal Value As DateTime)
            _Date = Value
        End Set
    End Property
    Public Property UpdateTime() As DateTime
        Get
            Return _UpdateTime
        End Get
        Set(ByVal Value As DateTime)
            _UpdateTime = Value
        End Set
    End Property
    Public Property UserID() As String
        Get
            Return _UserID
        End Get
        Set(ByVal Value As String)
            _UserID = Value
        End Set
    End Property
    Public Property Status() As Object
        Get
            Return _Status
        End Get
        Set(ByVal Value As Object)
            _Status = Value
        End Set
    End Property
    Public Property RootID() As String
        Get
            Return _RootID
        End Get
        Set(ByVal Value As String)
            _RootID = Value
        End Set
    End Property


#End Region

End Class
