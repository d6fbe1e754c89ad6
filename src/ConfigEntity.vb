' Holds one named setting with its value, a description, a user ID and an update time, built from
' a DataRow, a DataRowView or explicit arguments. The parameterless constructor stamps the update
' time with today's date, so a freshly created object starts with a real date unless one is
' assigned. The row constructors turn database nulls into Nothing for the strings and into Date's
' default value for the time.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

Public Class ConfigEntity

    Private _name As String
    Private _value As String
    Private _description As String
    Private _userID As String
    Private _updateTime As Date
    Public Sub New()
        ' Now.Date is the local date with the time cut to midnight, so a call made at 14:30 stores
        ' 00:00 of that same day.
        Me._updateTime = Now.Date
    End Sub
    Public Sub New(ByVal dr As DataRow)
        With dr
            Me._name = CStr(IIf(IsDBNull(.Item("Name")), Nothing, .Item("Name")))
            Me._value = CStr(IIf(IsDBNull(.Item("Value")), Nothing, .Item("Value")))
            Me._description = CStr(IIf(IsDBNull(.Item("Description")), Nothing, .Item("Description")))
            Me._userID = CStr(IIf(IsDBNull(.Item("UserID")), Nothing, .Item("UserID")))
            ' A null UpdateTime becomes Date's default value through CDate(Nothing), not the
            ' current date that the parameterless constructor would give.
            Me._updateTime = CDate(IIf(IsDBNull(.Item("UpdateTime")), Nothing, .Item("UpdateTime")))
        End With
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        With dr
            Me._name = CStr(IIf(IsDBNull(.Item("Name")), Nothing, .Item("Name")))
            Me._value = CStr(IIf(IsDBNull(.Item("Value")), Nothing, .Item("Value")))
            Me._description = CStr(IIf(IsDBNull(.Item("Description")), Nothing, .Item("Description")))
            Me._userID = CStr(IIf(IsDBNull(.Item("UserID")), Nothing, .Item("UserID")))
            Me._updateTime = CDate(IIf(IsDBNull(.Item("UpdateTime")), Nothing, .Item("UpdateTime")))
        End With
    End Sub
    ''' <summary>
    ''' The parameter names differ from the fields here, so Me only adds clarity; the values are
    ''' stored as given, with no validation or trimming.
    ''' </summary>
    Public Sub New(ByVal name As String, ByVal value As String, ByVal description As String, ByVal userID As String, ByVal updateTime As Date)
        Me._name = name
        Me._value = value
        Me._description = description
        Me._userID = userID
        Me._updateTime = updateTime
    End Sub

    Public Property Value() As String
        Get
            Return Me._value
        End Get
        Set(ByVal Value As String)
            Me._value = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return Me._description
        End Get
        Set(ByVal Value As String)
            Me._description = Value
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
    ''' <summary>
    ''' Name is a plain string; nothing in this type requires it to be unique or non-empty.
    ''' </summary>
    Public Property Name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal Value As String)
            Me._name = Value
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
