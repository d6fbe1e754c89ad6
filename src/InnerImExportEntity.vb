''' <summary>
''' Holds one inner import/export record as plain properties, filled in one of four ways: defaults,
''' explicit arguments, or a DataRow or DataRowView read column by column. The two row-based
''' constructors apply the same mapping and must be kept in step when a column is added or renamed.
''' A row column holding DBNull becomes Nothing, which VB turns into the property type's default
''' value. So a missing date reads back as Date.MinValue and a missing Autogeny as False, rather
''' than raising an error.
''' </summary>
Public Class InnerImExportEntity
    Sub New()
        ' Only the three date properties get a value here, each set to today's date with the time
        ' part at midnight. Strings and the Object properties stay Nothing, and Autogeny stays
        ' False.
        UpdateTime = Now.Date
        [Date] = Now.Date
        Date2 = Now.Date
    End Sub

    ''' <summary>
    ''' Copies each argument straight into the matching property with no checks, so Nothing strings
    ''' and any value passed for the Object properties pass through as given.
    ''' </summary>
    Sub New(_ID As String, _
    _innerImExTypeID As Object, _
    _sign As String, _
    _sign2 As String, _
    _number As String, _
    _number2 As String, _
    _date As Date, _
    _date2 As Date, _
    _currencyID As String, _
    _exRate As Object, _
    _objectID As String, _
    _objectName As String, _
    _objectAddress As String, _
    _deliverer As String, _
    _description As String, _
    _doccument As String, _
    _updateTime As Date, _
    _userID As String, _
    _status As Object, _
    _rootID As String, _
    _autogeny As Boolean)
        ID = _ID
        InnerImExTypeID = _innerImExTypeID
        Sign = _sign
        Sign2 = _sign2
        Number = _number
        Number2 = _number2
        [Date] = _date
        Date2 = _date2
        CurrencyID = _currencyID
        ExRate = _exRate
        ObjectID = _objectID
        ObjectName = _objectName
        ObjectAddress = _objectAddress
        Deliverer = _deliverer
        Description = _description
        Doccument = _doccument
        UpdateTime = _updateTime
        UserID = _userID
        Status = _status
        RootID = _rootID
        Autogeny = _autogeny
    End Sub

    ''' <summary>
    ''' Reads each property from the column named by the matching Fld constant. A column missing
    ''' from the row's table makes the DataRow indexer throw, so the table must carry all twenty-one
    ''' columns.
    ''' </summary>
    Sub New(ByVal dr As DataRow)
        ' IIf evaluates both branches, so each column is read twice, and a DBNull value becomes
        ' Nothing before the assignment.
        ID = IIf(IsDBNull(dr(FldInnerImExID)), Nothing, dr(FldInnerImExID))
        InnerImExTypeID = IIf(IsDBNull(dr(FldInnerImExTypeID)), Nothing, dr(FldInnerImExTypeID))
        Sign = IIf(IsDBNull(dr(FldInnerImExSign)), Nothing, dr(FldInnerImExSign))
        Sign2 = IIf(IsDBNull(dr(FldInnerImExSign2)), Nothing, dr(FldInnerImExSign2))
        Number = IIf(IsDBNull(dr(FldInnerImExNumber)), Nothing, dr(FldInnerImExNumber))
        Number2 = IIf(IsDBNull(dr(FldInnerImExNumber2)), Nothing, dr(FldInnerImExNumber2))
        ' For the Date properties Nothing converts to Date.MinValue, so a DBNull date cannot be
        ' told apart from a stored minimum date. For example, a row with no second date gives
        ' Date2 = Date.MinValue, not today as the parameterless constructor would.
        [Date] = IIf(IsDBNull(dr(FldInnerImExDate)), Nothing, dr(FldInnerImExDate))
        Date2 = IIf(IsDBNull(dr(FldInnerImExDate2)), Nothing, dr(FldInnerImExDate2))
        CurrencyID = IIf(IsDBNull(dr(FldInnerImExCurrencyID)), Nothing, dr(FldInnerImExCurrencyID))
        ExRate = IIf(IsDBNull(dr(FldInnerImExExRate)), Nothing, dr(FldInnerImExExRate))
        ObjectID = IIf(IsDBNull(dr(FldInnerImExObjectID)), Nothing, dr(FldInnerImExObjectID))
        ObjectName = IIf(IsDBNull(dr(FldInnerImExObjectName)), Nothing, dr(FldInnerImExObjectName))
        ObjectAddress = IIf(IsDBNull(dr(FldInnerImExObjectAddress)), Nothing, dr(FldInnerImExObjectAddress))
        Deliverer = IIf(IsDBNull(dr(FldInnerImExDeliverer)), Nothing, dr(FldInnerImExDeliverer))
        Description = IIf(IsDBNull(dr(FldInnerImExDescription)), Nothing, dr(FldInnerImExDescription))
        Doccument = IIf(IsDBNull(dr(FldInnerImExDocument)), Nothing, dr(FldInnerImExDocument))
        UpdateTime = IIf(IsDBNull(dr(FldUpdateTime)), Nothing, dr(FldUpdateTime))
        UserID = IIf(IsDBNull(dr(FldUserID)), Nothing, dr(FldUserID))
        Status = IIf(IsDBNull(dr(FldInnerImExStatus)), Nothing, dr(FldInnerImExStatus))
        RootID = IIf(IsDBNull(dr(FldInnerImExRootID)), Nothing, dr(FldInnerImExRootID))
        ' A DBNull Autogeny column yields False, the same as a stored false.
        Autogeny = IIf(IsDBNull(dr(FldInnerImExAutogeny)), Nothing, dr(FldInnerImExAutogeny))
    End Sub

    ''' <summary>
    ''' Uses the same mapping as the DataRow constructor, reading through the view's indexer. Any
    ''' change to one mapping needs the same change here.
    ''' </summary>
    Sub New(ByVal dr As DataRowView)
        ID = IIf(IsDBNull(dr(FldInnerImExID)), Nothing, dr(FldInnerImExID))
        InnerImExTypeID = IIf(IsDBNull(dr(FldInnerImExTypeID)), Nothing, dr(FldInnerImExTypeID))
        Sign = IIf(IsDBNull(dr(FldInnerImExSign)), Nothing, dr(FldInnerImExSign))
        Sign2 = IIf(IsDBNull(dr(FldInnerImExSign2)), Nothing, dr(FldInnerImExSign2))
        Number = IIf(IsDBNull(dr(FldInnerImExNumber)), Nothing, dr(FldInnerImExNumber))
        Number2 = IIf(IsDBNull(dr(FldInnerImExNumber2)), Nothing, dr(FldInnerImExNumber2))
        [Date] = IIf(IsDBNull(dr(FldInnerImExDate)), Nothing, dr(FldInnerImExDate))
        Date2 = IIf(IsDBNull(dr(FldInnerImExDate2)), Nothing, dr(FldInnerImExDate2))
        CurrencyID = IIf(IsDBNull(dr(FldInnerImExCurrencyID)), Nothing, dr(FldInnerImExCurrencyID))
        ExRate = IIf(IsDBNull(dr(FldInnerImExExRate)), Nothing, dr(FldInnerImExExRate))
        ObjectID = IIf(IsDBNull(dr(FldInnerImExObjectID)), Nothing, dr(FldInnerImExObjectID))
        ObjectName = IIf(IsDBNull(dr(FldInnerImExObjectName)), Nothing, dr(FldInnerImExObjectName))
        ObjectAddress = IIf(IsDBNull(dr(FldInnerImExObjectAddress)), Nothing, dr(FldInnerImExObjectAddress))
        Deliverer = IIf(IsDBNull(dr(FldInnerImExDeliverer)), Nothing, dr(FldInnerImExDeliverer))
        Description = IIf(IsDBNull(dr(FldInnerImExDescription)), Nothing, dr(FldInnerImExDescription))
        Doccument = IIf(IsDBNull(dr(FldInnerImExDocument)), Nothing, dr(FldInnerImExDocument))
        UpdateTime = IIf(IsDBNull(dr(FldUpdateTime)), Nothing, dr(FldUpdateTime))
        UserID = IIf(IsDBNull(dr(FldUserID)), Nothing, dr(FldUserID))
        Status = IIf(IsDBNull(dr(FldInnerImExStatus)), Nothing, dr(FldInnerImExStatus))
        RootID = IIf(IsDBNull(dr(FldInnerImExRootID)), Nothing, dr(FldInnerImExRootID))
        Autogeny = IIf(IsDBNull(dr(FldInnerImExAutogeny)), Nothing, dr(FldInnerImExAutogeny))

    End Sub

#Region "Property"
    Public Property ID As String
    ''' <summary>
    ''' InnerImExTypeID, ExRate and Status are kept as Object, so they hold whatever value the row
    ''' or caller supplied, with no conversion.
    ''' </summary>
    Public Property InnerImExTypeID As Object
    Public Property Sign As String
    Public Property Sign2 As String
    Public Property Number As String
    Public Property Number2 As String
    Public Property [Date] As Date
    Public Property Date2 As Date
    Public Property CurrencyID As String
    Public Property ExRate As Object
    Public Property ObjectID As String
    Public Property ObjectName As String
    Public Property ObjectAddress As String
    Public Property Deliverer As String
    Public Property Description As String
    Public Property Doccument As String
    Public Property UpdateTime As Date
    Public Property UserID As String
    Public Property Status As Object
    Public Property RootID As String
    Public Property Autogeny As Boolean
#End Region
End Class
