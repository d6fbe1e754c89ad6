' Holds one voucher record with seven fields, filled from explicit arguments or from a DataRow or
' DataRowView, with both row constructors using the same g.ar keys. A DBNull column becomes
' Nothing, which turns into False for the Boolean field and Date.MinValue for the Date field.
' Every field is then exposed through a plain read/write property.
Imports System.Data

Public Class Invoice_VoucherEntity
    Private _VoucherID As String
    Private _Type As String
    Private _PrintNumber As Object
    Private _IsCancel As Boolean
    Private _TaxRateID As String
    Private _UserID As String
    Private _UpdateTime As Date

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Positional callers must note that taxRateID comes before isCancel here, the reverse of the
    ''' field order; Me. is needed because each parameter name matches its field regardless of case.
    ''' </summary>
    Public Sub New(ByVal _voucherID As String, ByVal _type As String, ByVal _printNumber As Object, ByVal _taxRateID As String, ByVal _isCancel As Boolean, ByVal _userID As String, ByVal _updateTime As Date)
        Me._VoucherID = _voucherID
        Me._Type = _type
        Me._PrintNumber = _printNumber
        Me._IsCancel = _isCancel
        Me._TaxRateID = _taxRateID
        Me._UserID = _userID
        Me._UpdateTime = _updateTime
    End Sub

    ''' <summary>
    ''' UserID and UpdateTime use the same g.ar arguments as InvoiceEntity does. A DBNull IsCancel
    ''' becomes False, so a missing flag reads as not cancelled, and a DBNull UpdateTime becomes
    ''' 1/1/0001.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        _VoucherID = IIf(IsDBNull(dr.Item(g.ar(1581555707))), Nothing, dr.Item(g.ar(1581555707)))
        _Type = IIf(IsDBNull(dr.Item(g.ar(1581555691))), Nothing, dr.Item(g.ar(1581555691)))
        _PrintNumber = IIf(IsDBNull(dr.Item(g.ar(1581555686))), Nothing, dr.Item(g.ar(1581555686)))
        _IsCancel = IIf(IsDBNull(dr.Item(g.ar(1581555208))), Nothing, dr.Item(g.ar(1581555208)))
        _TaxRateID = IIf(IsDBNull(dr.Item(g.ar(1581555207))), Nothing, dr.Item(g.ar(1581555207)))
        _UserID = IIf(IsDBNull(dr.Item(g.ar(1581549819))), Nothing, dr.Item(g.ar(1581549819)))
        _UpdateTime = IIf(IsDBNull(dr.Item(g.ar(1581549770))), Nothing, dr.Item(g.ar(1581549770)))
    End Sub
    ''' <summary>
    ''' Must stay key for key in step with the DataRow constructor above.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        _VoucherID = IIf(IsDBNull(dr.Item(g.ar(1581555707))), Nothing, dr.Item(g.ar(1581555707)))
        _Type = IIf(IsDBNull(dr.Item(g.ar(1581555691))), Nothing, dr.Item(g.ar(1581555691)))
        _PrintNumber = IIf(IsDBNull(dr.Item(g.ar(1581555686))), Nothing, dr.Item(g.ar(1581555686)))
        _IsCancel = IIf(IsDBNull(dr.Item(g.ar(1581555208))), Nothing, dr.Item(g.ar(1581555208)))
        _TaxRateID = IIf(IsDBNull(dr.Item(g.ar(1581555207))), Nothing, dr.Item(g.ar(1581555207)))
        _UserID = IIf(IsDBNull(dr.Item(g.ar(1581549819))), Nothing, dr.Item(g.ar(1581549819)))
        _UpdateTime = IIf(IsDBNull(dr.Item(g.ar(1581549770))), Nothing, dr.Item(g.ar(1581549770)))
    End Sub

    Public Property VoucherID() As String
        Get
            Return _VoucherID
        End Get
        Set(ByVal Value As String)
            _VoucherID = Value
        End Set
    End Property
    Public Property Type() As String
        Get
            Return _Type
        End Get
        Set(ByVal Value As String)
            _Type = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the column value in its own type, or Nothing for DBNull.
    ''' </summary>
    Public Property PrintNumber() As Object
        Get
            Return _PrintNumber
        End Get
        Set(ByVal Value As Object)
            _PrintNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' Cannot distinguish false from missing, since both read as False.
    ''' </summary>
    Public Property IsCancel() As Boolean
        Get
            Return _IsCancel
        End Get
        Set(ByVal Value As Boolean)
            _IsCancel = Value
        End Set
    End Property
    Public Property TaxRateID() As String
        Get
            Return _TaxRateID
        End Get
        Set(ByVal Value As String)
            _TaxRateID = Value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return _UserID
        End Get
        Set(ByVal Value As String)
            _UserID = Value
        End Set
    End Property
    Public Property UpdateTime() As Date
        Get
            Return _UpdateTime
        End Get
        Set(ByVal Value As Date)
            _UpdateTime = Value
        End Set
    End Property

End Class
