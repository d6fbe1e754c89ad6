''' <summary>
''' Holds one detail line of an inner import/export record: a product and store, quantity, two unit
''' prices, two amounts, debit and credit accounts with two detail codes each, and an update stamp
''' with the user ID. An instance can start empty, be filled from explicit values, or be read from a
''' DataRow or DataRowView. Both row constructors map database nulls to Nothing and read the same
''' set of column names. After construction, callers read and change every field through plain
''' properties that neither validate nor convert.
''' </summary>
Public Class InnerImExportDetailEntity
    Private m_ID As String
    Private m_InnerImExportID As String
    Private m_StoreID As String
    Private m_ProductID As String
    Private m_Description As String
    ''' <summary>
    ''' Quantity, prices and amounts are typed Object so they can hold the raw column value or
    ''' Nothing, which keeps an unset value distinct from a stored zero; callers must convert before
    ''' doing arithmetic.
    ''' </summary>
    Private m_Quantity As Object
    Private m_UnitPrice As Object
    Private m_UnitPrice2 As Object
    Private m_Amount As Object
    Private m_Amount2 As Object
    Private m_DebitAccount As String
    Private m_DebitDetail1 As String
    Private m_DebitDetail2 As String
    Private m_CreditAccount As String
    Private m_CreditDetail1 As String
    Private m_CreditDetail2 As String
    ''' <summary>
    ''' A Date is a value type, so it cannot be Nothing; an unset or null update time shows up as
    ''' Date.MinValue, not as an empty value.
    ''' </summary>
    Private m_UpdateTime As Date
    Private m_UserID As String
    ''' <summary>
    ''' Leaves every String and Object field Nothing and UpdateTime at Date.MinValue, for callers
    ''' that fill the entity through its properties.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Arguments are stored as given, in field order. Most of them are Strings and sit next to each
    ''' other, so the compiler will not catch two swapped arguments, such as debit and credit
    ''' accounts.
    ''' </summary>
    Public Sub New(ByVal _ID As String, ByVal _innerImExportID As String, ByVal _storeID As String, ByVal _productID As String, ByVal _description As String, ByVal _quantity As Object, ByVal _unitPrice As Object, ByVal _unitPrice2 As Object, ByVal _amount As Object, ByVal _amount2 As Object, ByVal _debitAccount As String, ByVal _debitDetail1 As String, ByVal _debitDetail2 As String, ByVal _creditAccount As String, ByVal _creditDetail1 As String, ByVal _creditDetail2 As String, ByVal _updateTime As Date, ByVal _userID As String)
        Me.m_ID = _ID
        Me.m_InnerImExportID = _innerImExportID
        Me.m_StoreID = _storeID
        Me.m_ProductID = _productID
        Me.m_Description = _description
        Me.m_Quantity = _quantity
        Me.m_UnitPrice = _unitPrice
        Me.m_UnitPrice2 = _unitPrice2
        Me.m_Amount = _amount
        Me.m_Amount2 = _amount2
        Me.m_DebitAccount = _debitAccount
        Me.m_DebitDetail1 = _debitDetail1
        Me.m_DebitDetail2 = _debitDetail2
        Me.m_CreditAccount = _creditAccount
        Me.m_CreditDetail1 = _creditDetail1
        Me.m_CreditDetail2 = _creditDetail2
        Me.m_UpdateTime = _updateTime
        Me.m_UserID = _userID
    End Sub
    ''' <summary>
    ''' Needs every listed column to exist in the row's table, because the indexer throws for an
    ''' unknown name. A DBNull value becomes Nothing; any other value is stored as read.
    ''' </summary>
    Public Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so the column is read even when it is null. The Object
        ' result converts implicitly to String, so a numeric ID column such as 15 is stored as
        ' "15".
        Me.m_ID = IIf(IsDBNull(dr("ID")) = True, Nothing, dr("ID"))
        Me.m_InnerImExportID = IIf(IsDBNull(dr("InnerImExportID")) = True, Nothing, dr("InnerImExportID"))
        Me.m_StoreID = IIf(IsDBNull(dr("StoreID")) = True, Nothing, dr("StoreID"))
        Me.m_ProductID = IIf(IsDBNull(dr("ProductID")) = True, Nothing, dr("ProductID"))
        Me.m_Description = IIf(IsDBNull(dr("Description")) = True, Nothing, dr("Description"))
        ' Numeric columns keep their database type, for example Decimal, boxed in Object; a null
        ' column leaves Nothing, not 0.
        Me.m_Quantity = IIf(IsDBNull(dr("Quantity")) = True, Nothing, dr("Quantity"))
        Me.m_UnitPrice = IIf(IsDBNull(dr("UnitPrice")) = True, Nothing, dr("UnitPrice"))
        Me.m_UnitPrice2 = IIf(IsDBNull(dr("UnitPrice2")) = True, Nothing, dr("UnitPrice2"))
        Me.m_Amount = IIf(IsDBNull(dr("Amount")) = True, Nothing, dr("Amount"))
        Me.m_Amount2 = IIf(IsDBNull(dr("Amount2")) = True, Nothing, dr("Amount2"))
        Me.m_DebitAccount = IIf(IsDBNull(dr("DebitAccount")) = True, Nothing, dr("DebitAccount"))
        Me.m_DebitDetail1 = IIf(IsDBNull(dr("DebitDetail1")) = True, Nothing, dr("DebitDetail1"))
        Me.m_DebitDetail2 = IIf(IsDBNull(dr("DebitDetail2")) = True, Nothing, dr("DebitDetail2"))
        Me.m_CreditAccount = IIf(IsDBNull(dr("CreditAccount")) = True, Nothing, dr("CreditAccount"))
        Me.m_CreditDetail1 = IIf(IsDBNull(dr("CreditDetail1")) = True, Nothing, dr("CreditDetail1"))
        Me.m_CreditDetail2 = IIf(IsDBNull(dr("CreditDetail2")) = True, Nothing, dr("CreditDetail2"))
        ' When the column is null, the Nothing from IIf converts to Date.MinValue, so callers
        ' cannot tell a null update time from a missing one.
        Me.m_UpdateTime = IIf(IsDBNull(dr("UpdateTime")) = True, Nothing, dr("UpdateTime"))
        Me.m_UserID = IIf(IsDBNull(dr("UserID")) = True, Nothing, dr("UserID"))
    End Sub
    ''' <summary>
    ''' Same column mapping as the DataRow constructor, used when rows come from a DataView. A
    ''' column added, renamed or removed in one of the two constructors must be changed in the other
    ''' as well, or the two paths will fill the entity differently.
    ''' </summary>
    Public Sub New(ByVal dr As DataRowView)
        Me.m_ID = IIf(IsDBNull(dr("ID")) = True, Nothing, dr("ID"))
        Me.m_InnerImExportID = IIf(IsDBNull(dr("InnerImExportID")) = True, Nothing, dr("InnerImExportID"))
        Me.m_StoreID = IIf(IsDBNull(dr("StoreID")) = True, Nothing, dr("StoreID"))
        Me.m_ProductID = IIf(IsDBNull(dr("ProductID")) = True, Nothing, dr("ProductID"))
        Me.m_Description = IIf(IsDBNull(dr("Description")) = True, Nothing, dr("Description"))
        Me.m_Quantity = IIf(IsDBNull(dr("Quantity")) = True, Nothing, dr("Quantity"))
        Me.m_UnitPrice = IIf(IsDBNull(dr("UnitPrice")) = True, Nothing, dr("UnitPrice"))
        Me.m_UnitPrice2 = IIf(IsDBNull(dr("UnitPrice2")) = True, Nothing, dr("UnitPrice2"))
        Me.m_Amount = IIf(IsDBNull(dr("Amount")) = True, Nothing, dr("Amount"))
        Me.m_Amount2 = IIf(IsDBNull(dr("Amount2")) = True, Nothing, dr("Amount2"))
        Me.m_DebitAccount = IIf(IsDBNull(dr("DebitAccount")) = True, Nothing, dr("DebitAccount"))
        Me.m_DebitDetail1 = IIf(IsDBNull(dr("DebitDetail1")) = True, Nothing, dr("DebitDetail1"))
        Me.m_DebitDetail2 = IIf(IsDBNull(dr("DebitDetail2")) = True, Nothing, dr("DebitDetail2"))
        Me.m_CreditAccount = IIf(IsDBNull(dr("CreditAccount")) = True, Nothing, dr("CreditAccount"))
        Me.m_CreditDetail1 = IIf(IsDBNull(dr("CreditDetail1")) = True, Nothing, dr("CreditDetail1"))
        Me.m_CreditDetail2 = IIf(IsDBNull(dr("CreditDetail2")) = True, Nothing, dr("CreditDetail2"))
        Me.m_UpdateTime = IIf(IsDBNull(dr("UpdateTime")) = True, Nothing, dr("UpdateTime"))
        Me.m_UserID = IIf(IsDBNull(dr("UserID")) = True, Nothing, dr("UserID"))
    End Sub

#Region "=== Khai bao cac thuoc tinh (Data Fields) ==="
    ''' <summary>
    ''' Each property reads and writes its backing field directly. Changes made here are not checked
    ''' and are not written back to any source row.
    ''' </summary>
    Public Property ID As String
        Get
            Return m_ID
        End Get
        Set(value As String)
            m_ID = value
        End Set
    End Property
    Public Property InnerImExportID As String
        Get
            Return m_InnerImExportID
        End Get
        Set(value As String)
            m_InnerImExportID = value
        End Set
    End Property
    Public Property StoreID As String
        Get
            Return m_StoreID
        End Get
        Set(value As String)
            m_StoreID = value
        End Set
    End Property
    Public Property ProductID As String
        Get
            Return m_ProductID
        End Get
        Set(value As String)
            m_ProductID = value
        End Set
    End Property
    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            m_Description = value
        End Set
    End Property
    ''' <summary>
    ''' May return Nothing or a boxed number of whatever type was assigned, so check for Nothing
    ''' before converting.
    ''' </summary>
    Public Property Quantity As Object
        Get
            Return m_Quantity
        End Get
        Set(value As Object)
            m_Quantity = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the value exactly as assigned. Nothing here ties it to Quantity or Amount, so no
    ''' product is computed or checked when any of them changes.
    ''' </summary>
    Public Property UnitPrice As Object
        Get
            Return m_UnitPrice
        End Get
        Set(value As Object)
            m_UnitPrice = value
        End Set
    End Property
    Public Property UnitPrice2 As Object
        Get
            Return m_UnitPrice2
        End Get
        Set(value As Object)
            m_UnitPrice2 = value
        End Set
    End Property
    Public Property Amount As Object
        Get
            Return m_Amount
        End Get
        Set(value As Object)
            m_Amount = value
        End Set
    End Property
    ''' <summary>
    ''' Like Amount, this value is stored without any check against the other fields and may be
    ''' Nothing.
    ''' </summary>
    Public Property Amount2 As Object
        Get
            Return m_Amount2
        End Get
        Set(value As Object)
            m_Amount2 = value
        End Set
    End Property
    Public Property DebitAccount As String
        Get
            Return m_DebitAccount
        End Get
        Set(value As String)
            m_DebitAccount = value
        End Set
    End Property
    Public Property DebitDetail1 As String
        Get
            Return m_DebitDetail1
        End Get
        Set(value As String)
            m_DebitDetail1 = value
        End Set
    End Property
    Public Property DebitDetail2 As String
        Get
            Return m_DebitDetail2
        End Get
        Set(value As String)
            m_DebitDetail2 = value
        End Set
    End Property
    Public Property CreditAccount As String
        Get
            Return m_CreditAccount
        End Get
        Set(value As String)
            m_CreditAccount = value
        End Set
    End Property
    Public Property CreditDetail1 As String
        Get
            Return m_CreditDetail1
        End Get
        Set(value As String)
            m_CreditDetail1 = value
        End Set
    End Property
    Public Property CreditDetail2 As String
        Get
            Return m_CreditDetail2
        End Get
        Set(value As String)
            m_CreditDetail2 = value
        End Set
    End Property
    ''' <summary>
    ''' Returns Date.MinValue when no time was supplied or the source column was null.
    ''' </summary>
    Public Property UpdateTime As Date
        Get
            Return m_UpdateTime
        End Get
        Set(value As Date)
            m_UpdateTime = value
        End Set
    End Property
    Public Property UserID As String
        Get
            Return m_UserID
        End Get
        Set(value As String)
            m_UserID = value
        End Set
    End Property
#End Region
End Class
