''' <summary>
''' Column names of the off-balance-sheet tables, read by OffBalanceItemEntity and
''' OffBalanceItemTypeEntity through their FIELD_ constants.
''' </summary>
Namespace Global
    ''' <summary>
    ''' The enclosing Namespace Global puts Constants outside the project's root namespace, so code
    ''' reaches it as Constants or Global.Constants. Each member name joins a table prefix to a
    ''' column, and only that prefix tells the item table's names from the type table's.
    ''' </summary>
    Public Class Constants
        Public Const FIELD_OFFBALANCEITEM_ID As String = "ID"
        Public Const FIELD_OFFBALANCEITEM_OffBalanceTypeID As String = "OffBalanceTypeID"
        Public Const FIELD_OFFBALANCEITEM_Sign As String = "Sign"
        Public Const FIELD_OFFBALANCEITEM_Number As String = "Number"
        Public Const FIELD_OFFBALANCEITEM_Date As String = "Date"
        Public Const FIELD_OFFBALANCEITEM_Date2 As String = "Date2"
        Public Const FIELD_OFFBALANCEITEM_CurrencyID As String = "CurrencyID"
        Public Const FIELD_OFFBALANCEITEM_ExRate As String = "ExRate"
        Public Const FIELD_OFFBALANCEITEM_ObjectID As String = "ObjectID"
        Public Const FIELD_OFFBALANCEITEM_ObjectName As String = "ObjectName"
        Public Const FIELD_OFFBALANCEITEM_ObjectAddress As String = "ObjectAddress"
        Public Const FIELD_OFFBALANCEITEM_ObjectTaxCode As String = "ObjectTaxCode"
        Public Const FIELD_OFFBALANCEITEM_Representative As String = "Representative"
        Public Const FIELD_OFFBALANCEITEM_Description As String = "Description"
        ''' <summary>
        ''' The value keeps the same double-c spelling as the Libs and ColumnNames values for this
        ''' column.
        ''' </summary>
        Public Const FIELD_OFFBALANCEITEM_Doccument As String = "Doccument"
        Public Const FIELD_OFFBALANCEITEM_ImportConsignmentID As String = "ImportConsignmentID"
        Public Const FIELD_OFFBALANCEITEM_UpdateTime As String = "UpdateTime"
        Public Const FIELD_OFFBALANCEITEM_UserID As String = "UserID"
        Public Const FIELD_OFFBALANCEITEM_Status As String = "Status"
        Public Const FIELD_OFFBALANCEITEM_RootID As String = "RootID"

        ''' <summary>
        ''' FIELD_OFFBALANCETYPE_ID and FIELD_OFFBALANCEITEM_ID both hold "ID", so choosing the
        ''' wrong one still finds an ID column in either table.
        ''' </summary>
        Public Const FIELD_OFFBALANCETYPE_ID As String = "ID"
        Public Const FIELD_OFFBALANCETYPE_Name As String = "Name"
        Public Const FIELD_OFFBALANCETYPE_Note As String = "Note"
        Public Const FIELD_OFFBALANCETYPE_AccountID As String = "AccountID"
    End Class
End Namespace
