' Holds one record that links an OtherTransID entry to an ImexpDetailID entry, with two amounts,
' an apportion type, an update time and a user ID. An instance can be built empty, from seven
' explicit values, or from a DataRow or DataRowView whose column names match the property names.
' The row constructors turn database nulls into Nothing, and each value is kept in a private field
' behind a plain get/set property.
Imports System

Public Class OtherTrans_imexpdtEntity

#Region " Class Member Declarations "
    Private _otherTransID, _imexpDetailID As String
    ''' <summary>
    ''' These are typed as Object, so they keep whatever type the source column supplies, or Nothing
    ''' for a null column; callers must convert them before doing arithmetic.
    ''' </summary>
    Private _amount, _amount2, _apportionType As Object
    ''' <summary>
    ''' Defaults to today's date at midnight, so an instance made with the empty constructor has a
    ''' date without the caller setting one.
    ''' </summary>
    Private _updateTime As DateTime = Now.Date
    Private _userID As String
#End Region

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The parameters shadow the private field names, so the values are assigned through the
    ''' properties with With Me.
    ''' </summary>
    Public Sub New(ByVal _otherTransID As String, ByVal _imexpDetailID As String, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _apportionType As Object, ByVal _updateTime As DateTime, ByVal _userID As String)
        With Me
            .OtherTransID = _otherTransID
            .ImexpDetailID = _imexpDetailID
            .Amount = _amount
            .Amount2 = _amount2
            .ApportionType = _apportionType
            .UpdateTime = _updateTime
            .UserID = _userID
        End With
    End Sub

    ''' <summary>
    ''' IIf evaluates both branches, so every column is read even when its value is null, and a
    ''' missing column throws. A null UpdateTime becomes Nothing, which for a DateTime is
    ''' DateTime.MinValue rather than today's date.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With Me
            ' IIf returns Object, and the String properties convert it implicitly, so a numeric ID
            ' column is stored as its text form.
            .OtherTransID = IIf(IsDBNull(dr("OtherTransID")), Nothing, dr("OtherTransID"))
            .ImexpDetailID = IIf(IsDBNull(dr("ImexpDetailID")), Nothing, dr("ImexpDetailID"))
            .Amount = IIf(IsDBNull(dr("Amount")), Nothing, dr("Amount"))
            .Amount2 = IIf(IsDBNull(dr("Amount2")), Nothing, dr("Amount2"))
            .ApportionType = IIf(IsDBNull(dr("ApportionType")), Nothing, dr("ApportionType"))
            .UpdateTime = IIf(IsDBNull(dr("UpdateTime")), Nothing, dr("UpdateTime"))
            .UserID = IIf(IsDBNull(dr("UserID")), Nothing, dr("UserID"))
        End With
    End Sub

    ''' <summary>
    ''' Uses the same column names and null handling as the DataRow constructor, for rows reached
    ''' through a DataView.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        With Me
            .OtherTransID = IIf(IsDBNull(dr("OtherTransID")), Nothing, dr("OtherTransID"))
            .ImexpDetailID = IIf(IsDBNull(dr("ImexpDetailID")), Nothing, dr("ImexpDetailID"))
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
    Public Property [ImexpDetailID]() As String
        Get
            Return _imexpDetailID
        End Get
        Set(ByVal Value As String)
            _imexpDetailID = Value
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
