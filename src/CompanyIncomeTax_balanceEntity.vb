' Holds four values of one row in a mutable object created from arguments, a DataRow or a
' DataRowView. The row constructors convert ID to Integer and Expression to String, but leave Year
' and Amount as the column's boxed value, with database nulls turned into Nothing.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

Public Class CompanyIncomeTax_balanceEntity

    Private _idValue As Integer
    ''' <summary>
    ''' Year and Amount are typed Object so a null can be held as Nothing; readers must check for
    ''' Nothing and cast before doing arithmetic.
    ''' </summary>
    Private _year As Object
    Private _expression As String
    Private _amount As Object
    Public Sub New()

    End Sub
    Public Sub New(ByVal _ID As Integer, ByVal _year As Object, ByVal _expression As String, ByVal _amount As Object)
        Me._idValue = _ID
        Me._year = _year
        Me._expression = _expression
        Me._amount = _amount
    End Sub
    Public Sub New(ByVal dr As DataRow)
        With dr
            ' A null ID becomes 0 through CInt(Nothing). A missing column makes Item throw an
            ' ArgumentException, and the constructor then fails as a whole.
            Me._idValue = CInt(IIf(IsDBNull(.Item("ID")), Nothing, .Item("ID")))
            Me._year = IIf(IsDBNull(.Item("Year")), Nothing, .Item("Year"))
            Me._expression = CStr(IIf(IsDBNull(.Item("Expression")), Nothing, .Item("Expression")))
            Me._amount = IIf(IsDBNull(.Item("Amount")), Nothing, .Item("Amount"))
        End With
    End Sub
    ''' <summary>
    ''' Applies the same conversions as the DataRow constructor, reading the row version the view
    ''' currently exposes.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        With dr
            Me._idValue = CInt(IIf(IsDBNull(.Item("ID")), Nothing, .Item("ID")))
            Me._year = IIf(IsDBNull(.Item("Year")), Nothing, .Item("Year"))
            Me._expression = CStr(IIf(IsDBNull(.Item("Expression")), Nothing, .Item("Expression")))
            Me._amount = IIf(IsDBNull(.Item("Amount")), Nothing, .Item("Amount"))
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

    Public Property Year() As Object
        Get
            Return Me._year
        End Get
        Set(ByVal Value As Object)
            Me._year = Value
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

    Public Property Amount() As Object
        Get
            Return Me._amount
        End Get
        Set(ByVal Value As Object)
            Me._amount = Value
        End Set
    End Property


End Class
