' Holds one detail line of an other-transaction record: a description, two amounts, a debit and a
' credit account with two detail codes each, a note, and audit fields for update time, user and
' status. Instances start empty, come from a long positional argument list, or are filled from a
' DataRow or DataRowView whose column names come from RefConstants. Every column read turns a
' database null into Nothing before storing it. The properties store and return values with no
' checks, so callers may change any field after construction.
Imports System
Public Class OtherTransDetailEntity

    'Khai bao cac thuoc tinh
    Private _ID As String
    Private _otherTransID As String
    Private _description As String
    ''' <summary>
    ''' Stays Object, so it holds whatever boxed numeric type the row column delivered, or Nothing;
    ''' callers must convert it before doing arithmetic.
    ''' </summary>
    Private _amount As Object
    Private _amount2 As Object
    ''' <summary>
    ''' One As String clause covers all three names, so each of the debit fields is a String.
    ''' </summary>
    Private _debitAccount, _debitDetail1, _debitDetail2 As String
    Private _creditAccount, _creditDetail1, _creditDetail2 As String
    Private _note As String

    ''' <summary>
    ''' Date is a value type, so assigning Nothing here stores Date.MinValue rather than a null;
    ''' code testing for a missing time must compare against that value.
    ''' </summary>
    Private _updateTime As Date
    Private _userID As String
    Private _status As Object

    Public Sub New()
        ' Now.Date keeps today with the time part set to midnight, so two entities built on the
        ' same day carry equal update times; every other field stays Nothing.
        _updateTime = Now.Date
    End Sub

    ''' <summary>
    ''' Parameters share the field names, so Me. is needed to reach the fields. Because many
    ''' arguments are Strings in a long positional list, a call that shifts one position still
    ''' compiles and stores values in the wrong fields.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _otherTransID As String, ByVal _description As String, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _taxRate As Object, ByVal _taxAmount As Object, ByVal _taxAmount2 As Object, ByVal _debitAccount As String, ByVal _debitDetail1 As String, ByVal _debitDetail2 As String, ByVal _creditAccount As String, ByVal _creditDetail1 As String, ByVal _creditDetail2 As String, ByVal _taxAccount As String, ByVal _taxDetail1 As String, ByVal _taxDetail2 As String, ByVal _declareItemID As Object, ByVal _useCaseID As Object, ByVal _seriNumber As String, ByVal _invoiceNumber As String, ByVal _invoiceDate As Date, ByVal _objectID As String, ByVal _objectName As String, ByVal _objectAddress As String, ByVal _objectTaxCode As String, ByVal _note As String, ByVal _updateTime As Date, ByVal _userID As String, ByVal _status As Object, ByVal _alterProName As String, ByVal _ProName As String, ByVal _paymentMethod As String)
        Me._ID = _ID
        Me._otherTransID = _otherTransID
        Me._description = _description
        Me._amount = _amount
        Me._amount2 = _amount2
        Me._debitAccount = _debitAccount
        Me._debitDetail1 = _debitDetail1
        Me._debitDetail2 = _debitDetail2
        Me._creditAccount = _creditAccount
        Me._creditDetail1 = _creditDetail1
        Me._creditDetail2 = _creditDetail2
        Me._note = _note

        Me._updateTime = _updateTime
        Me._userID = _userID
        Me._status = _status
    End Sub

    Public Sub New(ByVal dr As DataRow)
        ' The ID is read from the csSalesID column. IIf evaluates both branches, so the column is
        ' always indexed, and a column name missing from the table throws ArgumentException even
        ' when the value would be null.
        Me._ID = IIf(IsDBNull(dr(RefConstants.csSalesID)), Nothing, dr(RefConstants.csSalesID))
        Me._otherTransID = IIf(IsDBNull(dr(RefConstants.csOtherTransID)), Nothing, dr(RefConstants.csOtherTransID))
        Me._description = IIf(IsDBNull(dr(RefConstants.csDescription)), Nothing, dr(RefConstants.csDescription))
        ' A DBNull amount becomes Nothing here, so Amount never returns DBNull for rows loaded
        ' this way, though the setter still accepts any object.
        Me._amount = IIf(IsDBNull(dr(RefConstants.csAmount)), Nothing, dr(RefConstants.csAmount))
        Me._amount2 = IIf(IsDBNull(dr(RefConstants.csAmount2)), Nothing, dr(RefConstants.csAmount2))

        Me._debitAccount = IIf(IsDBNull(dr(RefConstants.csDebitAccount)), Nothing, dr(RefConstants.csDebitAccount))
        Me._debitDetail1 = IIf(IsDBNull(dr(RefConstants.csDebitDetail1)), Nothing, dr(RefConstants.csDebitDetail1))
        Me._debitDetail2 = IIf(IsDBNull(dr(RefConstants.csDebitDetail2)), Nothing, dr(RefConstants.csDebitDetail2))
        Me._creditAccount = IIf(IsDBNull(dr(RefConstants.csCreditAccount)), Nothing, dr(RefConstants.csCreditAccount))
        Me._creditDetail1 = IIf(IsDBNull(dr(RefConstants.csCreditDetail1)), Nothing, dr(RefConstants.csCreditDetail1))
        Me._creditDetail2 = IIf(IsDBNull(dr(RefConstants.csCreditDetail2)), Nothing, dr(RefConstants.csCreditDetail2))
        Me._note = IIf(IsDBNull(dr(RefConstants.csNote)), Nothing, dr(RefConstants.csNote))
        ' A DBNull update time becomes Nothing, which converts to Date.MinValue; a value that
        ' cannot convert to Date throws InvalidCastException at runtime.
        Me._updateTime = IIf(IsDBNull(dr(RefConstants.csUpdateTime)), Nothing, dr(RefConstants.csUpdateTime))
        ' IIf returns Object, so storing into a String field relies on late-bound conversion; a
        ' numeric user ID column, for example 15, is stored as the text "15".
        Me._userID = IIf(IsDBNull(dr(RefConstants.csUserID)), Nothing, dr(RefConstants.csUserID))
        Me._status = IIf(IsDBNull(dr(RefConstants.csStatus)), Nothing, dr(RefConstants.csStatus))
    End Sub

    Public Sub New(ByVal dr As DataRowView)
        ' Reset runs before any field is filled, a step the DataRow constructor does not take; the
        ' assignments below then overwrite whatever fields they name.
        Reset()
        ' Indexing the view by column name reads the row version the DataRowView exposes, so an
        ' edit still in progress through the view is what gets copied.
        Me._ID = IIf(IsDBNull(dr(RefConstants.csSalesID)), Nothing, dr(RefConstants.csSalesID))
        Me._otherTransID = IIf(IsDBNull(dr(RefConstants.csOtherTransID)), Nothing, dr(RefConstants.csOtherTransID))
        Me._description = IIf(IsDBNull(dr(RefConstants.csDescription)), Nothing, dr(RefConstants.csDescription))
        Me._amount = IIf(IsDBNull(dr(RefConstants.csAmount)), Nothing, dr(RefConstants.csAmount))
        Me._amount2 = IIf(IsDBNull(dr(RefConstants.csAmount2)), Nothing, dr(RefConstants.csAmount2))

        Me._debitAccount = IIf(IsDBNull(dr(RefConstants.csDebitAccount)), Nothing, dr(RefConstants.csDebitAccount))
        Me._debitDetail1 = IIf(IsDBNull(dr(RefConstants.csDebitDetail1)), Nothing, dr(RefConstants.csDebitDetail1))
        Me._debitDetail2 = IIf(IsDBNull(dr(RefConstants.csDebitDetail2)), Nothing, dr(RefConstants.csDebitDetail2))
        Me._creditAccount = IIf(IsDBNull(dr(RefConstants.csCreditAccount)), Nothing, dr(RefConstants.csCreditAccount))
        Me._creditDetail1 = IIf(IsDBNull(dr(RefConstants.csCreditDetail1)), Nothing, dr(RefConstants.csCreditDetail1))
        Me._creditDetail2 = IIf(IsDBNull(dr(RefConstants.csCreditDetail2)), Nothing, dr(RefConstants.csCreditDetail2))
        Me._note = IIf(IsDBNull(dr(RefConstants.csNote)), Nothing, dr(RefConstants.csNote))
        Me._updateTime = IIf(IsDBNull(dr(RefConstants.csUpdateTime)), Nothing, dr(RefConstants.csUpdateTime))
        Me._userID = IIf(IsDBNull(dr(RefConstants.csUserID)), Nothing, dr(RefConstants.csUserID))
        Me._status = IIf(IsDBNull(dr(RefConstants.csStatus)), Nothing, dr(RefConstants.csStatus))
    End Sub

    'Thuoc tinh ben ngoai
    Public Property ID() As String
        Get
            ' Returns the value from the sales ID column when built from a row, not a separate
            ' detail-ID column.
            Return _ID
        End Get
        Set(ByVal value As String)
            _ID = value
        End Set
    End Property


    Public Property OtherTransID() As String
        Get
            Return _otherTransID
        End Get
        Set(ByVal value As String)
            _otherTransID = value
        End Set
    End Property


    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property


    Public Property Amount() As Object
        Get
            ' May return Nothing, a boxed number, or any object a caller assigned; nothing here
            ' normalizes its type.
            Return _amount
        End Get
        Set(ByVal value As Object)
            _amount = value
        End Set
    End Property


    Public Property Amount2() As Object
        Get
            Return _amount2
        End Get
        Set(ByVal value As Object)
            _amount2 = value
        End Set
    End Property


    Public Property DebitAccount() As String
        Get
            Return _debitAccount
        End Get
        Set(ByVal value As String)
            _debitAccount = value
        End Set
    End Property

    Public Property DebitDetail1() As String
        Get
            Return _debitDetail1
        End Get
        Set(ByVal value As String)
            _debitDetail1 = value
        End Set
    End Property

    Public Property DebitDetail2() As String
        Get
            Return _debitDetail2
        End Get
        Set(ByVal value As String)
            _debitDetail2 = value
        End Set
    End Property


    Public Property CreditAccount() As String
        Get
            Return _creditAccount
        End Get
        Set(ByVal value As String)
            _creditAccount = value
        End Set
    End Property

    Public Property CreditDetail1() As String
        Get
            Return _creditDetail1
        End Get
        Set(ByVal value As String)
            _creditDetail1 = value
        End Set
    End Property

    Public Property CreditDetail2() As String
        Get
            Return _creditDetail2
        End Get
        Set(ByVal value As String)
            _creditDetail2 = value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return _note
        End Get
        Set(ByVal value As String)
            _note = value
        End Set
    End Property

    Public Property UpdateTime() As Date
        Get
            ' Never null: it holds today at midnight, a loaded value, or Date.MinValue when the
            ' source was null.
            Return _updateTime
        End Get
        Set(ByVal value As Date)
            _updateTime = value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return _userID
        End Get
        Set(ByVal value As String)
            _userID = value
        End Set
    End Property

    Public Property Status() As Object
        Get
            ' Status is Object, so its type matches whatever the status column or caller supplied,
            ' or Nothing when the column was null.
            Return _status
        End Get
        Set(ByVal value As Object)
            _status = value
        End Set
    End Property

End Class
