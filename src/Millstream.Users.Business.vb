' Defines plain data holders for the users area: one menu entry, and two message records that each
' pair a caption and a text in VN and EN form. Each class can be built empty, from explicit
' values, or from a DataRow whose column names are fixed in the constructor; MenuEntity also
' accepts a DataRowView. Every row constructor maps DBNull to Nothing with IIf. Implicit
' conversion then turns that Nothing into 0 or False for Int32 and Boolean fields. The classes
' share no state and never query the database themselves.
Imports System.Data.SqlClient
''' <summary>
''' Mirrors the eleven columns Item_ID through Limit of a menu row. Every field except orderDisplay,
''' actionValue and limit is a reference type and so can hold Nothing.
''' </summary>
Public Class MenuEntity
    Private _itemID As String
    Private _parentID As String
    Private _formID As String
    Private _prompt As String
    Private _prompt2 As String
    Private _picture As String
    Private _command As String
    Private _type As Object
    ''' <summary>
    ''' These Int32 fields can never hold Nothing, so a missing value always reads back as 0.
    ''' </summary>
    Private _orderDisplay As Int32
    Private _actionValue As Int32
    ''' <summary>
    ''' False by default, and also when the Limit column is DBNull.
    ''' </summary>
    Private _limit As Boolean
#Region "Khai báo hàm khởi tạo (Contructor)"
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Arguments are stored in the order shown. Several neighbours share the String type (itemID,
    ''' parentID and formID; prompt and prompt2), so swapping them still compiles.
    ''' </summary>
    Public Sub New(ByVal _itemID As String, ByVal _parentID As String, ByVal _formID As String, ByVal _prompt As String, ByVal _prompt2 As String, ByVal _picture As String, ByVal _command As String, ByVal _type As Object, ByVal _orderDisplay As Int32, ByVal _actionValue As Object, ByVal _limit As Boolean)
        Me._itemID = _itemID
        Me._parentID = _parentID
        Me._formID = _formID
        Me._prompt = _prompt
        Me._prompt2 = _prompt2
        Me._picture = _picture
        Me._command = _command
        Me._type = _type
        Me._orderDisplay = _orderDisplay
        ' The parameter is Object but the field is Int32, so the value is converted here. A boxed
        ' 5 or the string "5" becomes 5, Nothing becomes 0, and text that is not a number throws
        ' InvalidCastException.
        Me._actionValue = _actionValue
        Me._limit = _limit
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' Lookup by column name throws ArgumentException if the table lacks any of these eleven
        ' columns, so the query must return all of them. IIf evaluates both branches, so each cell
        ' is read twice.
        Me._itemID = IIf(IsDBNull(dr.Item("Item_ID")), Nothing, dr.Item("Item_ID"))
        Me._parentID = IIf(IsDBNull(dr.Item("Parent_ID")), Nothing, dr.Item("Parent_ID"))
        Me._formID = IIf(IsDBNull(dr.Item("Form_ID")), Nothing, dr.Item("Form_ID"))
        Me._prompt = IIf(IsDBNull(dr.Item("Prompt")), Nothing, dr.Item("Prompt"))
        Me._prompt2 = IIf(IsDBNull(dr.Item("Prompt2")), Nothing, dr.Item("Prompt2"))
        Me._picture = IIf(IsDBNull(dr.Item("Picture")), Nothing, dr.Item("Picture"))
        Me._command = IIf(IsDBNull(dr.Item("Command")), Nothing, dr.Item("Command"))
        Me._type = IIf(IsDBNull(dr.Item("Type")), Nothing, dr.Item("Type"))
        ' A DBNull Order_Display yields Nothing, which converts to 0 for the Int32 field, so a
        ' null order and a stored 0 look the same afterwards.
        Me._orderDisplay = IIf(IsDBNull(dr.Item("Order_Display")), Nothing, dr.Item("Order_Display"))
        Me._actionValue = IIf(IsDBNull(dr.Item("Action_Value")), Nothing, dr.Item("Action_Value"))
        ' Likewise a DBNull Limit becomes False. A non-null value must convert to Boolean; for
        ' example, a bit column holding 1 gives True.
        Me._limit = IIf(IsDBNull(dr.Item("Limit")), Nothing, dr.Item("Limit"))
    End Sub
    ''' <summary>
    ''' Applies the same mapping through a DataRowView, so rows taken from a filtered or sorted
    ''' DataView can be wrapped without reaching the underlying DataRow.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._itemID = IIf(IsDBNull(dr.Item("Item_ID")), Nothing, dr.Item("Item_ID"))
        Me._parentID = IIf(IsDBNull(dr.Item("Parent_ID")), Nothing, dr.Item("Parent_ID"))
        Me._formID = IIf(IsDBNull(dr.Item("Form_ID")), Nothing, dr.Item("Form_ID"))
        Me._prompt = IIf(IsDBNull(dr.Item("Prompt")), Nothing, dr.Item("Prompt"))
        Me._prompt2 = IIf(IsDBNull(dr.Item("Prompt2")), Nothing, dr.Item("Prompt2"))
        Me._picture = IIf(IsDBNull(dr.Item("Picture")), Nothing, dr.Item("Picture"))
        Me._command = IIf(IsDBNull(dr.Item("Command")), Nothing, dr.Item("Command"))
        Me._type = IIf(IsDBNull(dr.Item("Type")), Nothing, dr.Item("Type"))
        Me._orderDisplay = IIf(IsDBNull(dr.Item("Order_Display")), Nothing, dr.Item("Order_Display"))
        ' Writes through the actionValue property instead of the field. The setter converts into
        ' the same Int32 field, so the result matches the DataRow constructor: DBNull still ends
        ' as 0.
        Me.actionValue = IIf(IsDBNull(dr.Item("Action_Value")), Nothing, dr.Item("Action_Value"))
        Me._limit = IIf(IsDBNull(dr.Item("Limit")), Nothing, dr.Item("Limit"))
    End Sub
#End Region
#Region "Properties"
    Public Property orderDisplay() As Int32
        Get
            Return _orderDisplay
        End Get
        Set(ByVal Value As Int32)
            _orderDisplay = Value
        End Set
    End Property
    Public Property itemID() As String
        Get
            Return _itemID
        End Get
        Set(ByVal Value As String)
            _itemID = Value
        End Set
    End Property
    Public Property parentID() As String
        Get
            Return _parentID
        End Get
        Set(ByVal Value As String)
            _parentID = Value
        End Set
    End Property
    Public Property formID() As String
        Get
            Return _formID
        End Get
        Set(ByVal Value As String)
            _formID = Value
        End Set
    End Property
    Public Property prompt() As String
        Get
            Return _prompt
        End Get
        Set(ByVal Value As String)
            _prompt = Value
        End Set
    End Property
    Public Property prompt2() As String
        Get
            Return _prompt2
        End Get
        Set(ByVal Value As String)
            _prompt2 = Value
        End Set
    End Property
    Public Property picture() As String
        Get
            Return _picture
        End Get
        Set(ByVal Value As String)
            _picture = Value
        End Set
    End Property
    Public Property command() As String
        Get
            Return _command
        End Get
        Set(ByVal Value As String)
            _command = Value
        End Set
    End Property
    Public Property type() As Object
        Get
            Return _type
        End Get
        Set(ByVal Value As Object)
            _type = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposed as Object although the backing field is Int32. Reads return a boxed Int32, and
    ''' writes convert the value, so assigning text that is not a number throws
    ''' InvalidCastException.
    ''' </summary>
    Public Property actionValue() As Object
        Get
            Return _actionValue
        End Get
        Set(ByVal Value As Object)
            _actionValue = Value
        End Set
    End Property
    Public Property Limit() As Boolean
        Get
            Return _limit
        End Get
        Set(ByVal Value As Boolean)
            _limit = Value
        End Set
    End Property
#End Region
End Class

''' <summary>
''' Holds one message keyed by MessageID, with separate VN and EN caption and text.
''' </summary>
Public Class MessageEntity
#Region "Khai báo biến và các hàm Get Sét các biến đó"
    Private _messageID As String
    Private _vnCaption As String
    Private _vnText As String
    Private _enCaption As String
    Private _enText As String
#End Region

#Region "Khai báo hàm khởi tạo (Contructor)"
    ''' <summary>
    ''' Starts every field as String.Empty, whereas the DataRow constructor stores Nothing for
    ''' DBNull cells. Code reading these properties must therefore handle both an empty string and
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        _messageID = string.empty
        _enText = string.empty
        _enCaption = string.empty
        _vnText = string.empty
        _vnCaption = string.empty
    End Sub

    ''' <summary>
    ''' Parameters come in the order VN caption, VN text, EN caption, EN text, unlike the assignment
    ''' order below. All are String, so a mix-up is not caught when compiling.
    ''' </summary>
    Public Sub New(ByVal messageID As string, ByVal captionVN As String, ByVal textVN As String, ByVal captionEN As String, ByVal textEN As String)
        Me._messageID = messageID
        Me._enCaption = captionEN
        Me._vnCaption = captionVN
        Me._enText = textEN
        Me._vnText = textVN
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' Reads the columns MessageID, vn_Text, vn_Caption, en_Text and en_Caption by name; a
        ' table missing any of them throws ArgumentException.
        _messageID = IIf(IsDBNull(dr.Item("MessageID")), Nothing, dr.Item("MessageID"))
        _vnText = IIf(IsDBNull(dr.Item("vn_Text")), Nothing, dr.Item("vn_Text"))
        _vnCaption = IIf(IsDBNull(dr.Item("vn_Caption")), Nothing, dr.Item("vn_Caption"))
        _enText = IIf(IsDBNull(dr.Item("en_Text")), Nothing, dr.Item("en_Text"))
        _enCaption = IIf(IsDBNull(dr.Item("en_Caption")), Nothing, dr.Item("en_Caption"))
    End Sub

#End Region

#Region "Khai báo các Properties"
    Public Property MessageID() As string
        Get
            Return _messageID
        End Get
        Set(ByVal Value As string)
            _messageID = Value
        End Set
    End Property

    Public Property VnCaption() As String
        Get
            Return _vnCaption
        End Get
        Set(ByVal Value As String)
            _vnCaption = Value
        End Set

    End Property

    Public Property VnText() As String
        Get
            Return _vnText
        End Get
        Set(ByVal Value As String)
            _vnText = Value
        End Set

    End Property

    Public Property EnCaption() As String
        Get
            Return _enCaption
        End Get
        Set(ByVal Value As String)
            _enCaption = Value
        End Set
    End Property

    Public Property EnText() As String
        Get
            Return _enText
        End Get
        Set(ByVal Value As String)
            _enText = Value
        End Set
    End Property

    ''' <summary>
    ''' Being Private, this method cannot be called from outside the class. It only sets the five
    ''' fields to Nothing and calls nothing else.
    ''' </summary>
    Private Sub Finalize()
        _messageID = Nothing
        _enCaption = Nothing
        _enText = Nothing
        _vnCaption = Nothing
        _vnText = Nothing
    End Sub

#End Region
End Class

''' <summary>
''' Has the same fields, constructors and column names as MessageEntity, so one message row can
''' build either type. The two share no base class, so neither converts to the other.
''' </summary>
Public Class MessageTextEntity
#Region "Khai báo biến và các hàm Get Sét các biến đó"
    Private _messageID As String
    Private _vnCaption As String
    Private _vnText As String
    Private _enCaption As String
    Private _enText As String
#End Region

#Region "Khai báo hàm khởi tạo (Contructor)"
    ''' <summary>
    ''' As in MessageEntity, an empty-built object holds empty strings, while one built from a row
    ''' may hold Nothing.
    ''' </summary>
    Public Sub New()
        _messageID = string.empty
        _enText = string.empty
        _enCaption = string.empty
        _vnText = string.empty
        _vnCaption = string.empty
    End Sub

    Public Sub New(ByVal messageID As string, ByVal captionVN As String, ByVal textVN As String, ByVal captionEN As String, ByVal textEN As String)
        Me._messageID = messageID
        Me._enCaption = captionEN
        Me._vnCaption = captionVN
        Me._enText = textEN
        Me._vnText = textVN
    End Sub

    ''' <summary>
    ''' Uses the same five column names as the MessageEntity row constructor, so both classes break
    ''' together if a column is renamed.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        _messageID = IIf(IsDBNull(dr.Item("MessageID")), Nothing, dr.Item("MessageID"))
        _vnText = IIf(IsDBNull(dr.Item("vn_Text")), Nothing, dr.Item("vn_Text"))
        _vnCaption = IIf(IsDBNull(dr.Item("vn_Caption")), Nothing, dr.Item("vn_Caption"))
        _enText = IIf(IsDBNull(dr.Item("en_Text")), Nothing, dr.Item("en_Text"))
        _enCaption = IIf(IsDBNull(dr.Item("en_Caption")), Nothing, dr.Item("en_Caption"))
    End Sub

#End Region

#Region "Khai báo các Properties"
    Public Property MessageID() As string
        Get
            Return _messageID
        End Get
        Set(ByVal Value As string)
            _messageID = Value
        End Set
    End Property

    Public Property VnCaption() As String
        Get
            Return _vnCaption
        End Get
        Set(ByVal Value As String)
            _vnCaption = Value
        End Set

    End Property

    Public Property VnText() As String
        Get
            Return _vnText
        End Get
        Set(ByVal Value As String)
            _vnText = Value
        End Set

    End Property

    Public Property EnCaption() As String
        Get
            Return _enCaption
        End Get
        Set(ByVal Value As String)
            _enCaption = Value
        End Set
    End Property

    Public Property EnText() As String
        Get
            Return _enText
        End Get
        Set(ByVal Value As String)
            _enText = Value
        End Set
    End Property

    Private Sub Finalize()
        _messageID = Nothing
        _enCaption = Nothing
        _enText = Nothing
        _vnCaption = Nothing
        _vnText = Nothing
    End Sub

#End Region
End Class
