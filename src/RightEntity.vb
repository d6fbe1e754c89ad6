''' <summary>
''' Represents four permissions, add, delete, edit and print, packed into an integer bitmask with
''' weights 1, 2, 4 and 8. The integer constructor unpacks a mask into four Boolean flags. The
''' read-only weight and label properties let callers build masks and show a name for each
''' permission. The flags and Value are stored separately and neither updates the other, so after
''' flags change Value still holds whatever was last assigned to it.
''' </summary>
Public Class RightEntity
#Region "Member"
    Private _isAdd As Boolean = False
    Private _isDelete As Boolean = False
    Private _isEdit As Boolean = False
    Private _isPrint As Boolean = False
    ''' <summary>
    ''' Neither constructor sets it, so it reads 0 until assigned, even when the flags were decoded
    ''' from a mask.
    ''' </summary>
    Private _Value As Integer
    ''' <summary>
    ''' The weights are distinct powers of two, so each mask from 0 to 15 names exactly one set of
    ''' flags; for example 6 = 4 + 2 sets Edit and Delete.
    ''' </summary>
    Private _AddValue As Integer = 1
    Private _DeleteValue As Integer = 2
    Private _EditValue As Integer = 4
    Private _PrintValue As Integer = 8

    ''' <summary>
    ''' Display labels paired with the four weights, and the second group holds an alternative label
    ''' for each permission.
    ''' </summary>
    Private _AddName As String = "Thêm"
    Private _DeleteName As String = "Xóa"
    Private _EditName As String = "Sửa"
    Private _PrintName As String = "In"
    Private _AddName2 As String = "Nhân bản"
    Private _DeleteName2 As String = "Xóa bản ghi nháp"
    Private _EditName2 As String = "Sửa bản ghi nháp/ bản khôi phục"
    Private _PrintName2 As String = "In bản ghi nháp/ bản khôi phục"
#End Region

#Region "Constructor"
    Public Sub New()
    End Sub
    ''' <summary>
    ''' A mask of 0 or less skips the loop and leaves all four flags False.
    ''' </summary>
    Public Sub New(ByVal value As Integer)
        ' Subtracts greedily from the largest weight. Each pass lowers value by at least 1, so the
        ' loop always ends. For example, 13 sets Print (5 left), then Edit (1 left), then Add,
        ' since 13 = 8 + 4 + 1. Above 15 the surplus falls into the Print branch again: 20 gives
        ' 12, then 4, which sets only Print and Edit.
        Do While value > 0
            If value >= _PrintValue Then
                _isPrint = True
                value = value - _PrintValue
            ElseIf value >= _EditValue Then
                _isEdit = True
                value = value - _EditValue
            ElseIf value >= _DeleteValue Then
                _isDelete = True
                value = value - _DeleteValue
            ElseIf value = _AddValue Then
                _isAdd = True
                value = 0
            End If
        Loop
    End Sub
#End Region

#Region "Property"
    Public Property isAdd() As Boolean
        Get
            Return _isAdd
        End Get
        Set(value As Boolean)
            _isAdd = value
        End Set
    End Property
    Public Property isDelete() As Boolean
        Get
            Return _isDelete
        End Get
        Set(value As Boolean)
            _isDelete = value
        End Set
    End Property
    Public Property isEdit() As Boolean
        Get
            Return _isEdit
        End Get
        Set(value As Boolean)
            _isEdit = value
        End Set
    End Property
    Public Property isPrint() As Boolean
        Get
            Return _isPrint
        End Get
        Set(value As Boolean)
            _isPrint = value
        End Set
    End Property
    Public Property Value() As Integer
        Get
            Return _Value
        End Get
        Set(value As Integer)
            _Value = value
        End Set
    End Property
    ''' <summary>
    ''' Callers can add weights to form a mask: AddValue + EditValue = 5, and New(5) takes Edit
    ''' first (1 left), then Add, setting isAdd and isEdit.
    ''' </summary>
    Public ReadOnly Property AddValue() As Integer
        Get
            Return _AddValue
        End Get
    End Property
    Public ReadOnly Property DeleteValue() As Integer
        Get
            Return _DeleteValue
        End Get
    End Property
    Public ReadOnly Property EditValue() As Integer
        Get
            Return _EditValue
        End Get
    End Property
    Public ReadOnly Property PrintValue() As Integer
        Get
            Return _PrintValue
        End Get
    End Property

    Public ReadOnly Property AddName() As String
        Get
            Return _AddName
        End Get
    End Property
    Public ReadOnly Property DeleteName() As String
        Get
            Return _DeleteName
        End Get
    End Property
    Public ReadOnly Property EditName() As String
        Get
            Return _EditName
        End Get
    End Property
    Public ReadOnly Property PrintName() As String
        Get
            Return _PrintName
        End Get
    End Property
    Public ReadOnly Property AddName2() As String
        Get
            Return _AddName2
        End Get
    End Property
    Public ReadOnly Property DeleteName2() As String
        Get
            Return _DeleteName2
        End Get
    End Property
    Public ReadOnly Property EditName2() As String
        Get
            Return _EditName2
        End Get
    End Property
    Public ReadOnly Property PrintName2() As String
        Get
            Return _PrintName2
        End Get
    End Property
#End Region

End Class
