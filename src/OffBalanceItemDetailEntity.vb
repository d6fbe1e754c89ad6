' Carries the 22 values of one detail line: identifiers, a description, a quantity, several unit
' prices and amounts, debit and credit accounts with detail codes, and an update time and user. It
' can be built empty, from explicit arguments, or from a DataRow or DataRowView, and is then read
' or changed only through plain properties. The row constructors turn each database null into
' Nothing. That Nothing stays Nothing in the String and Object fields but becomes Date's default
' in the update time. The numeric values are held as Object, so a null stays distinguishable from
' zero.
Imports VELRIVIA.AppTools
Public Class OffBalanceItemDetailEntity


    Public Sub New()
    End Sub

    ''' <summary>
    ''' Stores the 22 arguments in the fields as given, without checks or conversion. The numeric
    ''' arguments are Object, so a caller can pass Nothing for an unknown value or a boxed number
    ''' otherwise. The same Object is what the matching property later returns.
    ''' </summary>
    Public Sub New(ByVal _ID As String, _
                   ByVal _offBalanceItemID As String, _
                   ByVal _storeID As String, _
                   ByVal _productID As String, _
                   ByVal _description As String, _
                   ByVal _quantity As Object, _
                   ByVal _unitPrice As Object, _
                   ByVal _unitPrice2 As Object, _
                   ByVal _processingUnitPrice As Object, _
                   ByVal _processingUnitPrice2 As Object, _
                   ByVal _amount As Object, _
                   ByVal _amount2 As Object, _
                   ByVal _processingAmount As Object, _
                   ByVal _processingAmount2 As Object, _
                   ByVal _debitAccount As String, _
                   ByVal _debitDetail1 As String, _
                   ByVal _debitDetail2 As String, _
                   ByVal _creditAccount As String, _
                   ByVal _creditDetail1 As String, _
                   ByVal _creditDetail2 As String, _
                   ByVal _updateTime As Date, _
                   ByVal _userID As String)

        mID = _ID
        mOffBalanceItemID = _offBalanceItemID
        mStoreID = _storeID
        mProductID = _productID
        mDescription = _description
        mQuantity = _quantity
        mUnitPrice = _unitPrice
        mUnitPrice2 = _unitPrice2
        mProcessingUnitPrice = _processingUnitPrice
        mProcessingUnitPrice2 = _processingUnitPrice2
        mAmount = _amount
        mAmount2 = _amount2
        mProcessingAmount = _processingAmount
        mProcessingAmount2 = _processingAmount2
        mDebitAccount = _debitAccount
        mDebitDetail1 = _debitDetail1
        mDebitDetail2 = _debitDetail2
        mCreditAccount = _creditAccount
        mCreditDetail1 = _creditDetail1
        mCreditDetail2 = _creditDetail2
        ' _updateTime is a Date, so no null can be passed; Nothing arrives as Date.MinValue, the
        ' same value the row constructors give a null column.
        mUpdateTime = _updateTime
        mUserID = _userID
    End Sub

    ''' <summary>
    ''' IIf evaluates both branches before choosing, so each of the 22 keys is read twice, and a key
    ''' the row lacks throws an exception rather than giving Nothing. Keys and target fields match
    ''' the DataRowView constructor one for one, so a column change must be made in both.
    ''' </summary>
    Public Sub New(ByVal dr As Data.DataRow)

        ' mID is a String here, unlike the Integer ID of ObjectGroupEntity. A null gives Nothing,
        ' and a non-string column value is converted to its text on assignment, so an integer 42
        ' becomes "42".
        mID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        mOffBalanceItemID = IIf(IsDBNull(dr(g.ar(1581554844))), Nothing, dr(g.ar(1581554844)))
        mStoreID = IIf(IsDBNull(dr(g.ar(1581547907))), Nothing, dr(g.ar(1581547907)))
        mProductID = IIf(IsDBNull(dr(g.ar(1581549800))), Nothing, dr(g.ar(1581549800)))
        mDescription = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
        ' The Object fields take the boxed column value as is. A decimal column yields a boxed
        ' Decimal, and a null yields Nothing, never DBNull, so callers must convert before doing
        ' arithmetic.
        mQuantity = IIf(IsDBNull(dr(g.ar(1581551488))), Nothing, dr(g.ar(1581551488)))
        mUnitPrice = IIf(IsDBNull(dr(g.ar(1581547940))), Nothing, dr(g.ar(1581547940)))
        mUnitPrice2 = IIf(IsDBNull(dr(g.ar(1581547988))), Nothing, dr(g.ar(1581547988)))
        mProcessingUnitPrice = IIf(IsDBNull(dr(g.ar(1581554819))), Nothing, dr(g.ar(1581554819)))
        mProcessingUnitPrice2 = IIf(IsDBNull(dr(g.ar(1581554861))), Nothing, dr(g.ar(1581554861)))
        mAmount = IIf(IsDBNull(dr(g.ar(1581551551))), Nothing, dr(g.ar(1581551551)))
        mAmount2 = IIf(IsDBNull(dr(g.ar(1581550918))), Nothing, dr(g.ar(1581550918)))
        mProcessingAmount = IIf(IsDBNull(dr(g.ar(1581554888))), Nothing, dr(g.ar(1581554888)))
        mProcessingAmount2 = IIf(IsDBNull(dr(g.ar(1581554943))), Nothing, dr(g.ar(1581554943)))
        mDebitAccount = IIf(IsDBNull(dr(g.ar(1581550959))), Nothing, dr(g.ar(1581550959)))
        mDebitDetail1 = IIf(IsDBNull(dr(g.ar(1581550994))), Nothing, dr(g.ar(1581550994)))
        mDebitDetail2 = IIf(IsDBNull(dr(g.ar(1581550981))), Nothing, dr(g.ar(1581550981)))
        mCreditAccount = IIf(IsDBNull(dr(g.ar(1581551016))), Nothing, dr(g.ar(1581551016)))
        mCreditDetail1 = IIf(IsDBNull(dr(g.ar(1581551068))), Nothing, dr(g.ar(1581551068)))
        mCreditDetail2 = IIf(IsDBNull(dr(g.ar(1581551040))), Nothing, dr(g.ar(1581551040)))
        ' Nothing converted to Date is Date.MinValue, so a null update time cannot be told apart
        ' from a stored Date.MinValue. A value that cannot be converted to Date throws.
        mUpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        mUserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))

    End Sub

    ''' <summary>
    ''' Same mapping as the DataRow constructor, read through the view's indexer. That indexer
    ''' returns the row version the view exposes, for example the proposed values while the row is
    ''' being edited through the view.
    ''' </summary>
    Public Sub New(ByVal dr As Data.DataRowView)

        mID = IIf(IsDBNull(dr(g.ar(1581549708))), Nothing, dr(g.ar(1581549708)))
        mOffBalanceItemID = IIf(IsDBNull(dr(g.ar(1581554844))), Nothing, dr(g.ar(1581554844)))
        mStoreID = IIf(IsDBNull(dr(g.ar(1581547907))), Nothing, dr(g.ar(1581547907)))
        mProductID = IIf(IsDBNull(dr(g.ar(1581549800))), Nothing, dr(g.ar(1581549800)))
        mDescription = IIf(IsDBNull(dr(g.ar(1581550932))), Nothing, dr(g.ar(1581550932)))
        mQuantity = IIf(IsDBNull(dr(g.ar(1581551488))), Nothing, dr(g.ar(1581551488)))
        mUnitPrice = IIf(IsDBNull(dr(g.ar(1581547940))), Nothing, dr(g.ar(1581547940)))
        mUnitPrice2 = IIf(IsDBNull(dr(g.ar(1581547988))), Nothing, dr(g.ar(1581547988)))
        mProcessingUnitPrice = IIf(IsDBNull(dr(g.ar(1581554819))), Nothing, dr(g.ar(1581554819)))
        mProcessingUnitPrice2 = IIf(IsDBNull(dr(g.ar(1581554861))), Nothing, dr(g.ar(1581554861)))
        mAmount = IIf(IsDBNull(dr(g.ar(1581551551))), Nothing, dr(g.ar(1581551551)))
        mAmount2 = IIf(IsDBNull(dr(g.ar(1581550918))), Nothing, dr(g.ar(1581550918)))
        mProcessingAmount = IIf(IsDBNull(dr(g.ar(1581554888))), Nothing, dr(g.ar(1581554888)))
        mProcessingAmount2 = IIf(IsDBNull(dr(g.ar(1581554943))), Nothing, dr(g.ar(1581554943)))
        mDebitAccount = IIf(IsDBNull(dr(g.ar(1581550959))), Nothing, dr(g.ar(1581550959)))
        mDebitDetail1 = IIf(IsDBNull(dr(g.ar(1581550994))), Nothing, dr(g.ar(1581550994)))
        mDebitDetail2 = IIf(IsDBNull(dr(g.ar(1581550981))), Nothing, dr(g.ar(1581550981)))
        mCreditAccount = IIf(IsDBNull(dr(g.ar(1581551016))), Nothing, dr(g.ar(1581551016)))
        mCreditDetail1 = IIf(IsDBNull(dr(g.ar(1581551068))), Nothing, dr(g.ar(1581551068)))
        mCreditDetail2 = IIf(IsDBNull(dr(g.ar(1581551040))), Nothing, dr(g.ar(1581551040)))
        mUpdateTime = IIf(IsDBNull(dr(g.ar(1581549770))), Nothing, dr(g.ar(1581549770)))
        mUserID = IIf(IsDBNull(dr(g.ar(1581549819))), Nothing, dr(g.ar(1581549819)))


    End Sub

#Region "khai báo biến"
    ''' <summary>
    ''' These strings hold keys of related records and codes; Nothing means the column was null or
    ''' the value was never set.
    ''' </summary>
    Private mID As String
    Private mOffBalanceItemID As String
    Private mStoreID As String
    Private mProductID As String
    Private mDescription As String
    ''' <summary>
    ''' Object keeps whatever numeric type was stored and lets Nothing stand for a null. The
    ''' numbered and processing variants follow the same rule as the first ones.
    ''' </summary>
    Private mQuantity As Object
    Private mUnitPrice As Object
    Private mUnitPrice2 As Object
    Private mProcessingUnitPrice As Object
    Private mProcessingUnitPrice2 As Object
    Private mAmount As Object
    Private mAmount2 As Object
    Private mProcessingAmount As Object
    Private mProcessingAmount2 As Object
    Private mDebitAccount As String
    Private mDebitDetail1 As String
    Private mDebitDetail2 As String
    Private mCreditAccount As String
    Private mCreditDetail1 As String
    Private mCreditDetail2 As String
    ''' <summary>
    ''' Holds Date.MinValue for an instance built with the empty constructor.
    ''' </summary>
    Private mUpdateTime As Date
    Private mUserID As String
#End Region

#Region "khai báo thuộc tính"
    ''' <summary>
    ''' Every property reads and writes its field directly, with no validation or change
    ''' notification. Setting one never affects another, so changing Quantity or UnitPrice leaves
    ''' Amount as it was.
    ''' </summary>
    Public Property ID() As String
        Get
            Return mID
        End Get
        Set(ByVal Value As String)
            mID = Value
        End Set
    End Property

    Public Property OffBalanceItemID() As String
        Get
            Return mOffBalanceItemID
        End Get
        Set(ByVal Value As String)
            mOffBalanceItemID = Value
        End Set
    End Property

    Public Property StoreID() As String
        Get
            Return mStoreID
        End Get
        Set(ByVal Value As String)
            mStoreID = Value
        End Set
    End Property

    Public Property ProductID() As String
        Get
            Return mProductID
        End Get
        Set(ByVal Value As String)
            mProductID = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns whatever Object was stored, which may be Nothing or any boxed numeric type. Compare
    ''' with Nothing before converting, since Nothing converted to a number yields 0.
    ''' </summary>
    Public Property Quantity() As Object
        Get
            Return mQuantity
        End Get
        Set(ByVal Value As Object)
            mQuantity = Value
        End Set
    End Property

    Public Property UnitPrice() As Object
        Get
            Return mUnitPrice
        End Get
        Set(ByVal Value As Object)
            mUnitPrice = Value
        End Set
    End Property

    Public Property UnitPrice2() As Object
        Get
            Return mUnitPrice2
        End Get
        Set(ByVal Value As Object)
            mUnitPrice2 = Value
        End Set
    End Property

    Public Property ProcessingUnitPrice() As Object
        Get
            Return mProcessingUnitPrice
        End Get
        Set(ByVal Value As Object)
            mProcessingUnitPrice = Value
        End Set
    End Property

    Public Property ProcessingUnitPrice2() As Object
        Get
            Return mProcessingUnitPrice2
        End Get
        Set(ByVal Value As Object)
            mProcessingUnitPrice2 = Value
        End Set
    End Property

    Public Property Amount() As Object
        Get
            Return mAmount
        End Get
        Set(ByVal Value As Object)
            mAmount = Value
        End Set
    End Property

    Public Property Amount2() As Object
        Get
            Return mAmount2
        End Get
        Set(ByVal Value As Object)
            mAmount2 = Value
        End Set
    End Property

    Public Property ProcessingAmount() As Object
        Get
            Return mProcessingAmount
        End Get
        Set(ByVal Value As Object)
            mProcessingAmount = Value
        End Set
    End Property

    Public Property ProcessingAmount2() As Object
        Get
            Return mProcessingAmount2
        End Get
        Set(ByVal Value As Object)
            mProcessingAmount2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Account and detail codes are independent strings; nothing here requires a debit account to
    ''' come with a credit account or with its detail codes.
    ''' </summary>
    Public Property DebitAccount() As String
        Get
            Return mDebitAccount
        End Get
        Set(ByVal Value As String)
            mDebitAccount = Value
        End Set
    End Property

    Public Property DebitDetail1() As String
        Get
            Return mDebitDetail1
        End Get
        Set(ByVal Value As String)
            mDebitDetail1 = Value
        End Set
    End Property

    Public Property DebitDetail2() As String
        Get
            Return mDebitDetail2
        End Get
        Set(ByVal Value As String)
            mDebitDetail2 = Value
        End Set
    End Property

    Public Property CreditAccount() As String
        Get
            Return mCreditAccount
        End Get
        Set(ByVal Value As String)
            mCreditAccount = Value
        End Set
    End Property

    Public Property CreditDetail1() As String
        Get
            Return mCreditDetail1
        End Get
        Set(ByVal Value As String)
            mCreditDetail1 = Value
        End Set
    End Property

    Public Property CreditDetail2() As String
        Get
            Return mCreditDetail2
        End Get
        Set(ByVal Value As String)
            mCreditDetail2 = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns Date.MinValue when the source row had a null update time or none was set.
    ''' </summary>
    Public Property UpdateTime() As Date
        Get
            Return mUpdateTime
        End Get
        Set(ByVal Value As Date)
            mUpdateTime = Value
        End Set
    End Property

    Public Property UserID() As String
        Get
            Return mUserID
        End Get
        Set(ByVal Value As String)
            mUserID = Value
        End Set
    End Property
#End Region

End Class
