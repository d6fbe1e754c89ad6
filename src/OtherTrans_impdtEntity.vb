' Holds one record that links an OtherTransID entry to an ImportDetailID entry, together with two
' amounts, an apportion type, an update time and a user ID. It can be built empty, from seven
' explicit values, or from a DataRow or DataRowView whose column names match the property names.
' Database nulls become Nothing, and each value sits in a private field behind a plain get/set
' property.
Imports System

Public Class OtherTrans_impdtEntity

#Region " Class Member Declarations "
    Private _otherTransID, _importDetailID As String
    ''' <summary>
    ''' These are Object-typed, so they hold the column's own type, or Nothing for a null column;
    ''' convert them before calculating with them.
    ''' </summary>
    Private _amount, _amount2, _apportionType As Object
    ''' <summary>
    ''' Starts as today's date at midnight, so the empty constructor yields the current date unless
    ''' UpdateTime is set.
    ''' </summary>
    Private _updateTime As DateTime = Now.Date
    Private _userID As String
#End Region

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The parameter names hide the private fields, so each value is assigned through its property
    ''' inside With Me.
    ''' </summary>
    Public Sub New(ByVal _otherTransID As String, ByVal _importDetailID As String, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _apportionType As Object, ByVal _updateTime As DateTime, ByVal _userID As String)
        With Me
            .OtherTransID = _otherTransID
            .ImportDetailID = _importDetailID
            .Amount = _amount
            .Amount2 = _amount2
            .ApportionType = _apportionType
            .UpdateTime = _updateTime
            .UserID = _userID
        End With
    End Sub

    ''' <summary>
    ''' Both IIf branches are always evaluated, so each named column must exist in the row or the
    ''' indexer throws. A null UpdateTime is assigned Nothing, which for a DateTime becomes
    ''' DateTime.MinValue rather than the field's today default.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With Me
            ' The Object from IIf is converted implicitly when assigned to a String property, so
            ' non-text ID columns are stored as their string form.
            .OtherTransID = IIf(IsDBNull(dr("OtherTransID")), Nothing, dr("OtherTransID"))
            .ImportDetailID = IIf(IsDBNull(dr("ImportDetailID")), Nothing, dr("ImportDetailID"))
            .Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
            .Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
            .ApportionType = IIf(IsDBNull(dr("ApportionType")), Nothing, dr("ApportionType"))
            .UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
            .UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        End With
    End Sub

    ''' <summary>
    ''' Mirrors the DataRow constructor for rows taken from a DataView, with the same required
    ''' columns and null mapping.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        With Me
            .OtherTransID = IIf(IsDBNull(dr("OtherTransID")), Nothing, dr("OtherTransID"))
            .ImportDetailID = IIf(IsDBNull(dr("ImportDetailID")), Nothing, dr("ImportDetailID"))
            .Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
            .Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
            .ApportionType = IIf(IsDBNull(dr("ApportionType")), Nothing, dr("ApportionType"))
            .UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
            .UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        End With
    End Sub

#Region " Class Property Declarations "
    Public Property [OtherTransID]() As String
        Get
            Return _otherTransID
        End Get
        Set(ByVal Value As String)
            _otherTransID = Value
        End Set
    End Property
    Public Property [ImportDetailID]() As String
        Get
            Return _importDetailID
        End Get
        Set(ByVal Value As String)
            _importDetailID = Value
        End Set
    End Property
    Public Property [Amount]() As Object
        Get
            Return _amount
        End Get
        Set(ByVal Value As Object)
            _amount = Value
        End Set
    End Property
    Public Property [Amount2]() As Object
        Get
            Return _amount2
        End Get
        Set(ByVal Value As Object)
            _amount2 = Value
        End Set
    End Property
    Public Property [ApportionType]() As Object
        Get
            Return _apportionType
        End Get
        Set(ByVal Value As Object)
            _apportionType = Value
        End Set
    End Property
    Public Property [UpdateTime]() As DateTime
        Get
            Return _updateTime
        End Get
        Set(ByVal Value As DateTime)
            _updateTime = Value
        End Set
    End Property
    Public Property [UserID]() As String
        Get
            Return _userID
        End Get
        Set(ByVal Value As String)
            _userID = Value
        End Set
    End Property
#End Region

End Class
