''' <summary>
''' Defines three small data holders: a reward amount keyed by SeniorityID and PositionID, and
''' value/text pairs for filling a combo box or a list box. Only the reward class reads a DataRow,
''' mapping DBNull to Nothing through its properties. The two list holders are built from explicit
''' strings, and start as String.Empty when created empty. None of the classes share state.
''' </summary>
Public Class NewYearRewardEntity
    Private _SeniorityID As Integer
    Private _PositionID As String
    Private _amount As Object
#Region "Contructor"
    Public Sub New()
    End Sub
    Public Sub New(ByVal dr As DataRow)
        ' Assigns through the properties rather than the fields. A DBNull SeniorityID becomes
        ' Nothing and then 0 in the Integer property, so a null seniority looks like seniority 0.
        ' A missing column throws ArgumentException.
        Me.SeniorityID = IIf(IsDBNull(dr.Item("SeniorityID")), Nothing, dr.Item("SeniorityID"))
        Me.PositionID = IIf(IsDBNull(dr.Item("PositionID")), Nothing, dr.Item("PositionID"))
        ' Amount is Object, so a non-null value keeps its database type, such as a boxed Decimal,
        ' and DBNull stays Nothing instead of turning into 0.
        Me.Amount = IIf(IsDBNull(dr.Item("Amount")), Nothing, dr.Item("Amount"))
    End Sub
#End Region
#Region "Properties"

    Public Property SeniorityID() As Integer
        Get
            Return _SeniorityID
        End Get
        Set(ByVal Value As Integer)
            _SeniorityID = Value
        End Set
    End Property
    Public Property PositionID() As String
        Get
            Return _PositionID
        End Get
        Set(ByVal Value As String)
            _PositionID = Value
        End Set
    End Property
    Public Property Amount() As Object
        Get
            Return _amount
        End Get
        Set(ByVal Value As Object)
            _amount = Value
        End Set
    End Property
#End Region
End Class

''' <summary>
''' Combines one value with a TextVN and a TextEN label. The empty constructor gives three empty
''' strings, so a freshly built object holds no Nothing.
''' </summary>
Public Class ObjectForComboBox
#Region "Khai báo biến "
    Private _valueMember As String
    Private _textVN As String
    Private _textEN As String
#End Region
#Region "Khai báo hàm khởi tạo (Contructor)"
    Public Sub New()
        _valueMember = String.Empty
        _textVN = String.Empty
        _textEN = String.Empty
    End Sub
    Public Sub New(ByVal valueMember As String, ByVal textVN As String, ByVal textEN As String)
        Me._valueMember = valueMember
        Me._textVN = textVN
        Me._textEN = textEN
    End Sub
#End Region

#Region "Properties"
    Public Property ValueMember() As String
        Get
            Return _valueMember
        End Get
        Set(ByVal Value As String)
            _valueMember = Value
        End Set
    End Property
    Public Property TextVN() As String
        Get
            Return _textVN
        End Get
        Set(ByVal Value As String)
            _textVN = Value
        End Set
    End Property
    Public Property TextEN() As String
        Get
            Return _textEN
        End Get
        Set(ByVal Value As String)
            _textEN = Value
        End Set
    End Property
#End Region

End Class

''' <summary>
''' Pairs a value with one display text. Both start as String.Empty when built empty, and either can
''' be replaced later through its property.
''' </summary>
Public Class ObjectForListBox
#Region "Khai báo biến "
    Private _valueMember As String
    Private _displayMember As String
#End Region
#Region "Khai báo hàm khởi tạo (Contructor)"
    Public Sub New()
        _valueMember = String.Empty
        _displayMember = String.Empty
    End Sub
    Public Sub New(ByVal valueMember As String, ByVal displayMember As String)
        Me._valueMember = valueMember
        Me._displayMember = displayMember
    End Sub
#End Region

#Region "Properties"
    Public Property ValueMember() As String
        Get
            Return _valueMember
        End Get
        Set(ByVal Value As String)
            _valueMember = Value
        End Set
    End Property
    Public Property DisplayMember() As String
        Get
            Return _displayMember
        End Get
        Set(ByVal Value As String)
            _displayMember = Value
        End Set
    End Property
#End Region
End Class
