''' <summary>
''' Extends BaseEntity with an address. The row constructors fill the inherited ID, Name, Note,
''' UserID and UpdateTime properties and the class's own address field, turning null columns into
''' Nothing.
''' </summary>
Public Class StoreEntity
    Inherits BaseEntity

#Region "Constructors"
    Public Sub New()
        ' A new store starts with today's date, with the time stripped, as its UpdateTime. The row
        ' constructors do not do this, so a null UpdateTime there passes Nothing to the base
        ' property instead.
        MyBase.UpdateTime = Now.Date
    End Sub
    Public Sub New(ByVal dr As DataRow)
        MyBase.ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        MyBase.Name = IIf(IsDBNull(dr.Item("Name")), Nothing, dr.Item("Name"))
        Me._address = IIf(IsDBNull(dr.Item("Address")), Nothing, dr.Item("Address"))
        MyBase.Note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        MyBase.UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        MyBase.UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
    End Sub
    Public Sub New(ByVal dr As DataRowView)
        MyBase.ID = IIf(IsDBNull(dr.Item("ID")), Nothing, dr.Item("ID"))
        MyBase.Name = IIf(IsDBNull(dr.Item("Name")), Nothing, dr.Item("Name"))
        Me._address = IIf(IsDBNull(dr.Item("Address")), Nothing, dr.Item("Address"))
        MyBase.Note = IIf(IsDBNull(dr.Item("Note")), Nothing, dr.Item("Note"))
        MyBase.UserID = IIf(IsDBNull(dr.Item("UserID")), Nothing, dr.Item("UserID"))
        MyBase.UpdateTime = IIf(IsDBNull(dr.Item("UpdateTime")), Nothing, dr.Item("UpdateTime"))
    End Sub
#End Region

#Region "Properties"
    Dim _address As String
    Public Property Address() As String
        Get
            Return _address
        End Get
        Set(ByVal Value As String)
            _address = Value
        End Set
    End Property
#End Region

End Class
