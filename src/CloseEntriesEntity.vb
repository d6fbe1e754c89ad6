' Holds one record of fourteen values in a mutable object that can be filled from individual
' arguments, from a DataRow, or from a DataRowView, and is then read or changed through one
' property per field. Both row constructors read the same fourteen column names and turn database
' nulls into Nothing, so callers test for Nothing rather than DBNull. The object keeps no shared
' state and needs no call order; each property only returns or replaces its backing field.
Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic

Public Class CloseEntriesEntity

    ''' <summary>
    ''' The ID, amount and rate fields are typed Object, so they hold whatever boxed value the
    ''' column supplies (for example a Decimal or an Integer), or Nothing, with no conversion;
    ''' callers must cast them before use.
    ''' </summary>
    Private _idValue As Object
    Private _description As String
    Private _amount As Object
    Private _amount2 As Object
    Private _rate As Object
    Private _debitAccount As String
    Private _debitDetail1 As String
    Private _debitDetail2 As String
    Private _creditAccount As String
    Private _creditDetail1 As String
    Private _creditDetail2 As String
    Private _source As String
    Private _userID As String
    Private _updateTime As Date
    ''' <summary>
    ''' Leaves every field at its default: the strings and Object fields are Nothing, and UpdateTime
    ''' is Date's default value, midnight on 1 January of year 1.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Copies each argument into its field without validation. The parameters share the fields'
    ''' names and shadow them, which is why every assignment needs Me to reach the field.
    ''' </summary>
    Public Sub New(ByVal _ID As Object, ByVal _description As String, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _rate As Object, ByVal _debitAccount As String, ByVal _debitDetail1 As String, ByVal _debitDetail2 As String, ByVal _creditAccount As String, ByVal _creditDetail1 As String, ByVal _creditDetail2 As String, ByVal _source As String, ByVal _userID As String, ByVal _updateTime As Date)
        Me._idValue = _ID
        Me._description = _description
        Me._amount = _amount
        Me._amount2 = _amount2
        Me._rate = _rate
        Me._debitAccount = _debitAccount
        Me._debitDetail1 = _debitDetail1
        Me._debitDetail2 = _debitDetail2
        Me._creditAccount = _creditAccount
        Me._creditDetail1 = _creditDetail1
        Me._creditDetail2 = _creditDetail2
        Me._source = _source
        Me._userID = _userID
        Me._updateTime = _updateTime
    End Sub
    ''' <summary>
    ''' Columns are read by name, so the row's table must contain all fourteen columns or Item
    ''' throws an ArgumentException; column order doesn't matter.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        With dr
            ' IIf always evaluates both branches, which is harmless here because each branch is
            ' only a column read. A DBNull value becomes Nothing, and any other value passes
            ' through as the same boxed object.
            Me._idValue = IIf(IsDBNull(.Item("ID")), Nothing, .Item("ID"))
            ' CStr of Nothing gives Nothing, so a null text column stays Nothing rather than
            ' becoming an empty string; a non-string column, such as a number, is converted to its
            ' text form.
            Me._description = CStr(IIf(IsDBNull(.Item("Description")), Nothing, .Item("Description")))
            Me._amount = IIf(IsDBNull(.Item("Amount")), Nothing, .Item("Amount"))
            Me._amount2 = IIf(IsDBNull(.Item("Amount2")), Nothing, .Item("Amount2"))
            Me._rate = IIf(IsDBNull(.Item("Rate")), Nothing, .Item("Rate"))
            Me._debitAccount = CStr(IIf(IsDBNull(.Item("DebitAccount")), Nothing, .Item("DebitAccount")))
            Me._debitDetail1 = CStr(IIf(IsDBNull(.Item("DebitDetail1")), Nothing, .Item("DebitDetail1")))
            Me._debitDetail2 = CStr(IIf(IsDBNull(.Item("DebitDetail2")), Nothing, .Item("DebitDetail2")))
            Me._creditAccount = CStr(IIf(IsDBNull(.Item("CreditAccount")), Nothing, .Item("CreditAccount")))
            Me._creditDetail1 = CStr(IIf(IsDBNull(.Item("CreditDetail1")), Nothing, .Item("CreditDetail1")))
            Me._creditDetail2 = CStr(IIf(IsDBNull(.Item("CreditDetail2")), Nothing, .Item("CreditDetail2")))
            Me._source = CStr(IIf(IsDBNull(.Item("Source")), Nothing, .Item("Source")))
            Me._userID = CStr(IIf(IsDBNull(.Item("UserID")), Nothing, .Item("UserID")))
            ' CDate of Nothing gives Date's default value, so a null UpdateTime is stored as
            ' midnight on 1 January of year 1 instead of raising an error.
            Me._updateTime = CDate(IIf(IsDBNull(.Item("UpdateTime")), Nothing, .Item("UpdateTime")))
        End With
    End Sub
    ''' <summary>
    ''' Uses the same column-to-field mapping as the DataRow constructor, but reads through a view
    ''' row, so it sees the row version the view currently exposes. Any change to the column list
    ''' must be made in both constructors.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        With dr
            Me._idValue = IIf(IsDBNull(.Item("ID")), Nothing, .Item("ID"))
            Me._description = CStr(IIf(IsDBNull(.Item("Description")), Nothing, .Item("Description")))
            Me._amount = IIf(IsDBNull(.Item("Amount")), Nothing, .Item("Amount"))
            Me._amount2 = IIf(IsDBNull(.Item("Amount2")), Nothing, .Item("Amount2"))
            Me._rate = IIf(IsDBNull(.Item("Rate")), Nothing, .Item("Rate"))
            Me._debitAccount = CStr(IIf(IsDBNull(.Item("DebitAccount")), Nothing, .Item("DebitAccount")))
            Me._debitDetail1 = CStr(IIf(IsDBNull(.Item("DebitDetail1")), Nothing, .Item("DebitDetail1")))
            Me._debitDetail2 = CStr(IIf(IsDBNull(.Item("DebitDetail2")), Nothing, .Item("DebitDetail2")))
            Me._creditAccount = CStr(IIf(IsDBNull(.Item("CreditAccount")), Nothing, .Item("CreditAccount")))
            Me._creditDetail1 = CStr(IIf(IsDBNull(.Item("CreditDetail1")), Nothing, .Item("CreditDetail1")))
            Me._creditDetail2 = CStr(IIf(IsDBNull(.Item("CreditDetail2")), Nothing, .Item("CreditDetail2")))
            Me._source = CStr(IIf(IsDBNull(.Item("Source")), Nothing, .Item("Source")))
            Me._userID = CStr(IIf(IsDBNull(.Item("UserID")), Nothing, .Item("UserID")))
            Me._updateTime = CDate(IIf(IsDBNull(.Item("UpdateTime")), Nothing, .Item("UpdateTime")))
        End With
    End Sub
    ''' <summary>
    ''' This and the properties below are plain pass-throughs with no validation or change
    ''' notification; setting a value doesn't write back to the row the object was built from.
    ''' </summary>
    Public Property ID() As Object
        Get
            Return Me._idValue
        End Get
        Set(ByVal Value As Object)
            Me._idValue = Value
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

    Public Property Amount() As Object
        Get
            Return Me._amount
        End Get
        Set(ByVal Value As Object)
            Me._amount = Value
        End Set
    End Property

    Public Property Amount2() As Object
        Get
            Return Me._amount2
        End Get
        Set(ByVal Value As Object)
            Me._amount2 = Value
        End Set
    End Property

    Public Property Rate() As Object
        Get
            Return Me._rate
        End Get
        Set(ByVal Value As Object)
            Me._rate = Value
        End Set
    End Property

    Public Property DebitAccount() As String
        Get
            Return Me._debitAccount
        End Get
        Set(ByVal Value As String)
            Me._debitAccount = Value
        End Set
    End Property

    Public Property DebitDetail1() As String
        Get
            Return Me._debitDetail1
        End Get
        Set(ByVal Value As String)
            Me._debitDetail1 = Value
        End Set
    End Property

    Public Property DebitDetail2() As String
        Get
            Return Me._debitDetail2
        End Get
        Set(ByVal Value As String)
            Me._debitDetail2 = Value
        End Set
    End Property

    Public Property CreditAccount() As String
        Get
            Return Me._creditAccount
        End Get
        Set(ByVal Value As String)
            Me._creditAccount = Value
        End Set
    End Property

    Public Property CreditDetail1() As String
        Get
            Return Me._creditDetail1
        End Get
        Set(ByVal Value As String)
            Me._creditDetail1 = Value
        End Set
    End Property

    Public Property CreditDetail2() As String
        Get
            Return Me._creditDetail2
        End Get
        Set(ByVal Value As String)
            Me._creditDetail2 = Value
        End Set
    End Property

    Public Property Source() As String
        Get
            Return Me._source
        End Get
        Set(ByVal Value As String)
            Me._source = Value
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
    ''' A Date can't hold a null, so assigning Nothing stores Date's default value.
    ''' </summary>
    Public Property UpdateTime() As Date
        Get
            Return Me._updateTime
        End Get
        Set(ByVal Value As Date)
            Me._updateTime = Value
        End Set
    End Property
End Class
