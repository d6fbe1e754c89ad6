' Holds six values of one row in a mutable object built from arguments, a DataRow or a
' DataRowView, and exposes them through matching read-write properties. The row constructors
' convert ID to Integer, Print to Boolean and the text columns to String as they read, so a
' database null becomes 0, False or Nothing. FontStyle is the only value left unconverted.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

Public Class CompanyIncomeTaxEntity

    Private _idValue As Integer
    Private _item As String
    Private _code As String
    Private _expression As String
    Private _print As Boolean
    ''' <summary>
    ''' Keeps whatever boxed value the FontStyle column holds, or Nothing for a database null.
    ''' </summary>
    Private _fontStyle As Object
    Public Sub New()

    End Sub
    Public Sub New(ByVal _ID As Integer, ByVal _item As String, ByVal _code As String, ByVal _expression As String, ByVal _print As Boolean, ByVal _fontStyle As Object)
        Me._idValue = _ID
        Me._item = _item
        Me._code = _code
        Me._expression = _expression
        Me._print = _print
        Me._fontStyle = _fontStyle
    End Sub
    Public Sub New(ByVal dr As DataRow)
        With dr
            ' CInt of Nothing gives 0, so a null ID reads the same as a stored 0. A fractional
            ' numeric value is rounded with banker's rounding, so 2.5 becomes 2.
            Me._idValue = CInt(IIf(IsDBNull(.Item("ID")), Nothing, .Item("ID")))
            Me._item = CStr(IIf(IsDBNull(.Item("Item")), Nothing, .Item("Item")))
            Me._code = CStr(IIf(IsDBNull(.Item("Code")), Nothing, .Item("Code")))
            Me._expression = CStr(IIf(IsDBNull(.Item("Expression")), Nothing, .Item("Expression")))
            ' CBool of Nothing gives False, so a null Print reads as False; a numeric column
            ' converts to True for any non-zero value.
            Me._print = CBool(IIf(IsDBNull(.Item("Print")), Nothing, .Item("Print")))
            Me._fontStyle = IIf(IsDBNull(.Item("FontStyle")), Nothing, .Item("FontStyle"))
        End With
    End Sub
    ''' <summary>
    ''' Mirrors the DataRow constructor column for column; keep the two in step when columns change.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        With dr
            Me._idValue = CInt(IIf(IsDBNull(.Item("ID")), Nothing, .Item("ID")))
            Me._item = CStr(IIf(IsDBNull(.Item("Item")), Nothing, .Item("Item")))
            Me._code = CStr(IIf(IsDBNull(.Item("Code")), Nothing, .Item("Code")))
            Me._expression = CStr(IIf(IsDBNull(.Item("Expression")), Nothing, .Item("Expression")))
            Me._print = CBool(IIf(IsDBNull(.Item("Print")), Nothing, .Item("Print")))
            Me._fontStyle = IIf(IsDBNull(.Item("FontStyle")), Nothing, .Item("FontStyle"))
        End With
    End Sub


    Public Property ID() As Integer
        Get
            Return Me._idValue
        End Get
        Set(ByVal Value As Integer)
            Me._idValue = Value
        End Set
    End Property

    Public Property Item() As String
        Get
            Return Me._item
        End Get
        Set(ByVal Value As String)
            Me._item = Value
        End Set
    End Property

    Public Property Code() As String
        Get
            Return Me._code
        End Get
        Set(ByVal Value As String)
            Me._code = Value
        End Set
    End Property

    Public Property Expression() As String
        Get
            Return Me._expression
        End Get
        Set(ByVal Value As String)
            Me._expression = Value
        End Set
    End Property

    Public Property Print() As Boolean
        Get
            Return Me._print
        End Get
        Set(ByVal Value As Boolean)
            Me._print = Value
        End Set
    End Property

    Public Property FontStyle() As Object
        Get
            Return Me._fontStyle
        End Get
        Set(ByVal Value As Object)
            Me._fontStyle = Value
        End Set
    End Property


End Class
