' Holds one row of invoice page data: an ID, a name and an InvoiceListIssueID. It can be built
' empty, from explicit values, or from a DataRow or DataRowView. The row constructors read the
' columns ID, name and InvoiceListIssueID by name and turn DBNull into Nothing, so each of those
' columns must exist in the source table.
Imports System.Data.SqlClient
Public Class InvoicePageEntity
    Private _ID As Object
    Private _name As String
    Private _InvoiceListIssueID As Object
#Region "Contructor"
    Public Sub New()
    End Sub

    Public Sub New(ByVal _ID As Object, ByVal _name As String, ByVal _InvoiceListIssueID As Object, ByVal _centerLogo As Object)
        Me._ID = _ID
        Me._name = _name
        Me._InvoiceListIssueID = _InvoiceListIssueID
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches and returns Object. Because ID and InvoiceListIssueID are
        ' typed Object, a non-null cell keeps its database type, so an integer key stays a boxed
        ' Int32.
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._name = IIf(IsDBNull(dr.Item("name")), Nothing, dr.Item("name"))
        Me._InvoiceListIssueID = IIf(IsDBNull(dr.Item("InvoiceListIssueID")), Nothing, dr.Item("InvoiceListIssueID"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        Me._name = IIf(IsDBNull(dr.Item("name")), Nothing, dr.Item("name"))
        Me._InvoiceListIssueID = IIf(IsDBNull(dr.Item("InvoiceListIssueID")), Nothing, dr.Item("InvoiceListIssueID"))
    End Sub
#End Region
#Region "Properties"
    Public Property ID() As Object
        Get
            Return _ID
        End Get
        Set(ByVal Value As Object)
            _ID = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal Value As String)
            _name = Value
        End Set
    End Property
    Public Property InvoiceListIssueID() As Object
        Get
            Return _InvoiceListIssueID
        End Get
        Set(ByVal Value As Object)
            _InvoiceListIssueID = Value
        End Set
    End Property
#End Region
End Class
