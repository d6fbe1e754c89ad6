''' <summary>
''' Carries one record of import cost data: a description, two amounts, a tax rate with two tax
''' amounts, three account codes (stock, payable, tax) each with two detail codes, and the user and
''' date of the last change. An instance is filled in one of three ways: field by field through the
''' full constructor, or from a DataRow or DataRowView whose column names match the property names.
''' Database nulls become Nothing on the way in. The properties only read and write the private
''' fields, with no checks, so any rule on the values lies with the callers.
''' </summary>
Public Class ImportCostEntity

    Private _ID As String
    Private _importID As String
    Private _description As String
    ''' <summary>
    ''' These are typed Object, not Decimal, so they can hold Nothing when the source column was
    ''' null. Callers must test for Nothing before doing arithmetic, and must map it back to
    ''' DBNull.Value themselves if they write it to a table.
    ''' </summary>
    Private _amount, _amount2 As Object
    Private _taxRate, _taxAmount, _taxAmount2 As Object
    Private _stockAccount As String
    Private _stockDetail1 As String
    Private _stockDetail2 As String
    Private _payableAccount As String
    Private _payableDetail1 As String
    Private _payableDetail2 As String
    Private _taxAccount As String
    Private _taxDetail1 As String
    Private _taxDetail2 As String
    Private _userID As String
    ''' <summary>
    ''' This is a Date value type, so it can never be Nothing. When it is built from a row whose
    ''' UpdateTime is null, it ends up as Date.MinValue (1/1/0001 00:00).
    ''' </summary>
    Private _updateTime As Date

#Region " Constructor "

    ''' <summary>
    ''' Only the update date is set here, and every other field keeps its default of Nothing.
    ''' Now.Date drops the time of day, so a call at 15:42 stores today at 00:00.
    ''' </summary>
    Public Sub New()
        _updateTime = Now.Date
    End Sub

    ''' <summary>
    ''' The parameters share their names with the fields, so the Me. prefix is what directs each
    ''' value into the field rather than back into the parameter. Every value is stored as given,
    ''' with no validation or conversion.
    ''' </summary>
    Public Sub New(ByVal _ID As String, _
                   ByVal _importID As String, _
                   ByVal _description As String, _
                   ByVal _amount As Object, _
                   ByVal _amount2 As Object, _
                   ByVal _taxRate As Object, _
                   ByVal _taxAmount As Object, _
                   ByVal _taxAmount2 As Object, _
                   ByVal _stockAccount As String, _
                   ByVal _stockDetail1 As String, _
                   ByVal _stockDetail2 As String, _
                   ByVal _payableAccount As String, _
                   ByVal _payableDetail1 As String, _
                   ByVal _payableDetail2 As String, _
                   ByVal _taxAccount As String, _
                   ByVal _taxDetail1 As String, _
                   ByVal _taxDetail2 As String, _
                   ByVal _userID As String, _
                   ByVal _updateTime As Date)

        Me._ID = _ID
        Me._importID = _importID
        Me._description = _description
        Me._amount = _amount
        Me._amount2 = _amount2
        Me._taxRate = _taxRate
        Me._taxAmount = _taxAmount
        Me._taxAmount2 = _taxAmount2
        Me._stockAccount = _stockAccount
        Me._stockDetail1 = _stockDetail1
        Me._stockDetail2 = _stockDetail2
        Me._payableAccount = _payableAccount
        Me._payableDetail1 = _payableDetail1
        Me._payableDetail2 = _payableDetail2
        Me._taxAccount = _taxAccount
        Me._taxDetail1 = _taxDetail1
        Me._taxDetail2 = _taxDetail2
        Me._userID = _userID
        Me._updateTime = _updateTime

    End Sub


    ''' <summary>
    ''' Every column named below must exist in the row's table, or the indexer throws. IIf evaluates
    ''' both branches, so each column is read even when it is null. IIf returns Object, and the
    ''' assignments into String and Date fields rely on implicit conversion, which needs Option
    ''' Strict Off.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        Me._ID = IIf(IsDBNull(dr("ID")) = True, Nothing, dr("ID"))
        Me._importID = IIf(IsDBNull(dr("ImportID")) = True, Nothing, dr("ImportID"))
        Me._description = IIf(IsDBNull(dr("Description")) = True, Nothing, dr("Description"))
        ' The amount and tax columns keep whatever numeric type the table gives them. A null
        ' becomes Nothing rather than DBNull.Value.
        Me._amount = IIf(IsDBNull(dr("Amount")) = True, Nothing, dr("Amount"))
        Me._amount2 = IIf(IsDBNull(dr("Amount2")) = True, Nothing, dr("Amount2"))
        Me._taxRate = IIf(IsDBNull(dr("TaxRate")) = True, Nothing, dr("TaxRate"))
        Me._taxAmount = IIf(IsDBNull(dr("TaxAmount")) = True, Nothing, dr("TaxAmount"))
        Me._taxAmount2 = IIf(IsDBNull(dr("TaxAmount2")) = True, Nothing, dr("TaxAmount2"))
        Me._stockAccount = IIf(IsDBNull(dr("StockAccount")) = True, Nothing, dr("StockAccount"))
        Me._stockDetail1 = IIf(IsDBNull(dr("StockDetail1")) = True, Nothing, dr("StockDetail1"))
        Me._stockDetail2 = IIf(IsDBNull(dr("StockDetail2")) = True, Nothing, dr("StockDetail2"))
        Me._payableAccount = IIf(IsDBNull(dr("PayableAccount")) = True, Nothing, dr("PayableAccount"))
        Me._payableDetail1 = IIf(IsDBNull(dr("PayableDetail1")) = True, Nothing, dr("PayableDetail1"))
        Me._payableDetail2 = IIf(IsDBNull(dr("PayableDetail2")) = True, Nothing, dr("PayableDetail2"))
        Me._taxAccount = IIf(IsDBNull(dr("TaxAccount")) = True, Nothing, dr("TaxAccount"))
        Me._taxDetail1 = IIf(IsDBNull(dr("TaxDetail1")) = True, Nothing, dr("TaxDetail1"))
        Me._taxDetail2 = IIf(IsDBNull(dr("TaxDetail2")) = True, Nothing, dr("TaxDetail2"))
        Me._userID = IIf(IsDBNull(dr("UserID")) = True, Nothing, dr("UserID"))
        ' If UpdateTime is null, Nothing is converted to Date and stores Date.MinValue, not the
        ' current date that the parameterless constructor would set.
        Me._updateTime = IIf(IsDBNull(dr("UpdateTime")) = True, Nothing, dr("UpdateTime"))
    End Sub

    ''' <summary>
    ''' This mirrors the DataRow constructor column for column, so a change to one should be made to
    ''' the other. Values come through the view's indexer, so while the view is being edited they
    ''' reflect the row version the view exposes, such as a proposed value.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me._ID = IIf(IsDBNull(dr("ID")) = True, Nothing, dr("ID"))
        Me._importID = IIf(IsDBNull(dr("ImportID")) = True, Nothing, dr("ImportID"))
        Me._description = IIf(IsDBNull(dr("Description")) = True, Nothing, dr("Description"))
        Me._amount = IIf(IsDBNull(dr("Amount")) = True, Nothing, dr("Amount"))
        Me._amount2 = IIf(IsDBNull(dr("Amount2")) = True, Nothing, dr("Amount2"))
        Me._taxRate = IIf(IsDBNull(dr("TaxRate")) = True, Nothing, dr("TaxRate"))
        Me._taxAmount = IIf(IsDBNull(dr("TaxAmount")) = True, Nothing, dr("TaxAmount"))
        Me._taxAmount2 = IIf(IsDBNull(dr("TaxAmount2")) = True, Nothing, dr("TaxAmount2"))
        Me._stockAccount = IIf(IsDBNull(dr("StockAccount")) = True, Nothing, dr("StockAccount"))
        Me._stockDetail1 = IIf(IsDBNull(dr("StockDetail1")) = True, Nothing, dr("StockDetail1"))
        Me._stockDetail2 = IIf(IsDBNull(dr("StockDetail2")) = True, Nothing, dr("StockDetail2"))
        Me._payableAccount = IIf(IsDBNull(dr("PayableAccount")) = True, Nothing, dr("PayableAccount"))
        Me._payableDetail1 = IIf(IsDBNull(dr("PayableDetail1")) = True, Nothing, dr("PayableDetail1"))
        Me._payableDetail2 = IIf(IsDBNull(dr("PayableDetail2")) = True, Nothing, dr("PayableDetail2"))
        Me._taxAccount = IIf(IsDBNull(dr("TaxAccount")) = True, Nothing, dr("TaxAccount"))
        Me._taxDetail1 = IIf(IsDBNull(dr("TaxDetail1")) = True, Nothing, dr("TaxDetail1"))
        Me._taxDetail2 = IIf(IsDBNull(dr("TaxDetail2")) = True, Nothing, dr("TaxDetail2"))
        Me._userID = IIf(IsDBNull(dr("UserID")) = True, Nothing, dr("UserID"))
        ' As in the DataRow overload, a null here leaves Date.MinValue.
        Me._updateTime = IIf(IsDBNull(dr("UpdateTime")) = True, Nothing, dr("UpdateTime"))
    End Sub

#End Region

#Region " Property "

    ''' <summary>
    ''' The property names match the column names that the row constructors read. The setter accepts
    ''' any string, Nothing included.
    ''' </summary>
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set(ByVal Value As String)
            Me._ID = Value
        End Set
    End Property

    Public Property ImportID() As String
        Get
            Return Me._importID
        End Get
        Set(ByVal Value As String)
            Me._importID = Value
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

    ''' <summary>
    ''' The getter returns Nothing for a value that was null in the source row, or whatever object
    ''' was last set. The setter does not check that the value is numeric.
    ''' </summary>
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

    ''' <summary>
    ''' This stores the rate exactly as given. Nothing here works out TaxAmount or TaxAmount2 from
    ''' it, so callers must keep the rate and the amounts consistent.
    ''' </summary>
    Public Property TaxRate() As Object
        Get
            Return Me._taxRate
        End Get
        Set(ByVal Value As Object)
            Me._taxRate = Value
        End Set
    End Property

    Public Property TaxAmount() As Object
        Get
            Return Me._taxAmount
        End Get
        Set(ByVal Value As Object)
            Me._taxAmount = Value
        End Set
    End Property

    Public Property TaxAmount2() As Object
        Get
            Return Me._taxAmount2
        End Get
        Set(ByVal Value As Object)
            Me._taxAmount2 = Value
        End Set
    End Property

    ''' <summary>
    ''' The stock, payable and tax groups each pair an account code with two detail codes. All six
    ''' detail values are plain strings, and nothing here links a detail code to its account.
    ''' </summary>
    Public Property StockAccount() As String
        Get
            Return Me._stockAccount
        End Get
        Set(ByVal Value As String)
            Me._stockAccount = Value
        End Set
    End Property

    Public Property StockDetail1() As String
        Get
            Return Me._stockDetail1
        End Get
        Set(ByVal Value As String)
            Me._stockDetail1 = Value
        End Set
    End Property

    Public Property StockDetail2() As String
        Get
            Return Me._stockDetail2
        End Get
        Set(ByVal Value As String)
            Me._stockDetail2 = Value
        End Set
    End Property

    Public Property PayableAccount() As String
        Get
            Return Me._payableAccount
        End Get
        Set(ByVal Value As String)
            Me._payableAccount = Value
        End Set
    End Property

    Public Property PayableDetail1() As String
        Get
            Return Me._payableDetail1
        End Get
        Set(ByVal Value As String)
            Me._payableDetail1 = Value
        End Set
    End Property

    Public Property PayableDetail2() As String
        Get
            Return Me._payableDetail2
        End Get
        Set(ByVal Value As String)
            Me._payableDetail2 = Value
        End Set
    End Property

    Public Property TaxAccount() As String
        Get
            Return Me._taxAccount
        End Get
        Set(ByVal Value As String)
            Me._taxAccount = Value
        End Set
    End Property

    Public Property TaxDetail1() As String
        Get
            Return Me._taxDetail1
        End Get
        Set(ByVal Value As String)
            Me._taxDetail1 = Value
        End Set
    End Property

    Public Property TaxDetail2() As String
        Get
            Return Me._taxDetail2
        End Get
        Set(ByVal Value As String)
            Me._taxDetail2 = Value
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
    ''' The value is Date.MinValue when the source row had a null UpdateTime. It is today at
    ''' midnight for an object made with the parameterless constructor and never set.
    ''' </summary>
    Public Property UpdateTime() As Date
        Get
            Return Me._updateTime
        End Get
        Set(ByVal Value As Date)
            Me._updateTime = Value
        End Set
    End Property

#End Region

End Class
