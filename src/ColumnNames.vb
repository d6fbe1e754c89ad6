''' <summary>
''' Column names that the entity classes read their rows by. Each constant holds the column of the
''' field it fills, spelled as the property that the field backs. The FieldName members, and the
''' generated names of SQLEQ, netQVDTKN, TAx and nets, hold their own names.
''' </summary>
Namespace Util
    ''' <summary>
    ''' Libs is declared inside Namespace Util, so code in another namespace writes Util.Libs.CH0_ID
    ''' or imports Util first. Being Const, every value in this file is copied into the calling code
    ''' at compile time, so a caller compiled separately sees a changed value only after it is
    ''' rebuilt.
    ''' </summary>
    Public Class Libs
        ''' <summary>
        ''' CH0_ID through CH0_RootID share many strings with the literal column keys
        ''' SaleReturnEntity reads, such as Sign, Number, CurrencyID and SeriNumber, but that entity
        ''' uses literals and not these constants, so renaming a column means changing both places.
        ''' </summary>
        Public Const CH0_ID As String = "ID"
        Public Const CH0_ImportTypeID As String = "ImportTypeID"
        Public Const CH0_Sign As String = "Sign"
        Public Const CH0_Sign2 As String = "Sign2"
        Public Const CH0_Number As String = "Number"
        Public Const CH0_Number2 As String = "Number2"
        Public Const CH0_Date As String = "Date"
        Public Const CH0_Date2 As String = "Date2"
        Public Const CH0_CurrencyID As String = "CurrencyID"
        Public Const CH0_ExRate As String = "ExRate"
        Public Const CH0_TaxableExRate As String = "TaxableExRate"
        Public Const CH0_ObjectID As String = "ObjectID"
        Public Const CH0_ObjectName As String = "ObjectName"
        Public Const CH0_ObjectAddress As String = "ObjectAddress"
        Public Const CH0_ObjectTaxCode As String = "ObjectTaxCode"
        Public Const CH0_Deliverer As String = "Deliverer"
        Public Const CH0_DeclareItemID As String = "DeclareItemID"
        Public Const CH0_UseCaseID As String = "UseCaseID"
        Public Const CH0_SeriNumber As String = "SeriNumber"
        Public Const CH0_InvoiceNumber As String = "InvoiceNumber"
        Public Const CH0_InvoiceDate As String = "InvoiceDate"
        Public Const CH0_DueDate As String = "DueDate"
        Public Const CH0_ContractID As String = "ContractID"
        Public Const CH0_Description As String = "Description"
        ''' <summary>
        ''' The value keeps the double c because SaleReturnEntity reads its column by exactly
        ''' "Doccument"; a lookup spelled any other way would not reach that column.
        ''' </summary>
        Public Const CH0_Doccument As String = "Doccument"
        Public Const CH0_UpdateTime As String = "UpdateTime"
        Public Const CH0_UserID As String = "UserID"
        Public Const CH0_Status As String = "Status"
        Public Const CH0_RootID As String = "RootID"
    End Class
End Namespace

''' <summary>
''' Many members differ only in their last two characters, such as CXSbhC9, CXSbhn0, CXSbhLk and
''' CXSbh1E, or CXSsuu7 and CXSsuH4, so picking the wrong neighbour still compiles and yields
''' another valid string.
''' </summary>
Public Class SQLEQ
    Public Const CXSktq As String = "CXSktq"
    Public Const CXSkZt As String = "CXSkZt"
    Public Const CXSszQ As String = "CXSszQ"
    Public Const CXSbpX As String = "CXSbpX"
    Public Const CXSkFx As String = "CXSkFx"
    Public Const CXSsLZt As String = "CXSsLZt"
    Public Const CXSdjYt As String = "CXSdjYt"
    Public Const CXSdj7M As String = "CXSdj7M"
    Public Const CXSje8M As String = "CXSje8M"
    Public Const CXSjes1 As String = "CXSjes1"
    Public Const CXSdjnW As String = "CXSdjnW"
    Public Const CXSdjpw As String = "CXSdjpw"
    Public Const CXSbhC9 As String = "CXSbhC9"
    Public Const CXSbhn0 As String = "CXSbhn0"
    Public Const CXSsZbl As String = "CXSsZbl"
    Public Const CXSsuu7 As String = "CXSsuu7"
    Public Const CXSsuH4 As String = "CXSsuH4"
    Public Const CXSkra4 As String = "CXSkra4"
    Public Const CXSkmOr As String = "CXSkmOr"
    Public Const CXSkJf4 As String = "CXSkJf4"
    Public Const CXSeQbj As String = "CXSeQbj"
    Public Const CXSbhLk As String = "CXSbhLk"
    Public Const CXSbh1E As String = "CXSbh1E"
    Public Const CXSkia1 As String = "CXSkia1"
    Public Const CXSkur8 As String = "CXSkur8"
    Public Const CXSkgt0 As String = "CXSkgt0"
    Public Const CXSssFv As String = "CXSssFv"
    Public Const CXSssI5 As String = "CXSssI5"
    Public Const CXSssXf As String = "CXSssXf"
    Public Const CXSssU1 As String = "CXSssU1"
    Public Const CXSssk6 As String = "CXSssk6"
    Public Const CXSssP0 As String = "CXSssP0"
    Public Const CXSmsx As String = "CXSmsx"
    Public Const CXSbzx As String = "CXSbzx"
    Public Const CXSgdA As String = "CXSgdA"
    ''' <summary>
    ''' CXodci is the only member without the S after CX, so a search for the CXS prefix misses it.
    ''' </summary>
    Public Const CXodci As String = "CXodci"
End Class

''' <summary>
''' Three names sit at the top level and the rest in nested classes, so a reference reads
''' CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_NAME, with the nested class name part of each one.
''' </summary>
Public Class CommonConstant
    Public Const FIELD_ID As String = "ID"
    Public Const FIELD_UPDATE_TIME As String = "UpdateTime"
    Public Const FIELD_USER_ID As String = "UserID"

    Public Class FIELD_INVOICE_ISSUE
        ''' <summary>
        ''' Members are upper case with underscores while the values are PascalCase without them, so
        ''' COMPANY_TAX_CODE holds "CompanyTaxCode" and no simple case change turns a member name
        ''' into its value.
        ''' </summary>
        Public Const COMPANY_NAME As String = "CompanyName"
        Public Const COMPANY_TAX_CODE As String = "CompanyTaxCode"
        Public Const HEAD_OFFICE_ADDRESS As String = "HeadOfficeAddress"
        Public Const COMPANY_TEL As String = "CompanyTel"
        Public Const CHARGE_NAME As String = "ChargeName"
        Public Const CHARGE_TAX_CODE As String = "ChargeTaxCode"
        Public Const TAX_ORGAN_NAME As String = "TaxOrganName"
    End Class

    Public Class FIELD_INVOICE_ISSUE_DETAIL
        Public Const INVOICE_ISSUE_ID As String = "InvoiceIssueID"
        Public Const INVOICE_LIST_ISSUE_ID As String = "InvoiceListIssueID"
        ''' <summary>
        ''' This NAME and FIELD_INVOICE_LIST_ISSUE.NAME both hold "Name" but are separate constants,
        ''' so either can change without touching the other.
        ''' </summary>
        Public Const NAME As String = "Name"
        Public Const MODEL As String = "Model"
        Public Const SIGN As String = "Sign"
        Public Const QUANTITY As String = "Quantity"
        Public Const FROM_NUMBER As String = "FromNumber"
        Public Const TO_NUMBER As String = "ToNumber"
        Public Const DATE_USE As String = "DateUse"
        Public Const DATE_ISSUE As String = "DateIssue"
        Public Const COMPANY_PRINT_NAME As String = "CompanyPrintName"
        Public Const TAX_CODE As String = "TaxCode"
        Public Const IS_USING As String = "IsUsing"
    End Class

    Public Class FIELD_INVOICE_LIST_ISSUE
        Public Const NAME As String = "Name"
        Public Const TOP_LOGO As String = "TopLogo"
        Public Const CENTER_LOGO As String = "CenterLogo"
    End Class
End Class

''' <summary>
''' VB accepts the leading underscore on _token and its members because a letter follows it; each
''' value drops that underscore, so _RootID holds "RootID".
''' </summary>
Public Class _token
    Public Const _ID As String = "ID"
    Public Const _TimeSheetID As String = "TimeSheetID"
    Public Const _EmployeeID As String = "EmployeeID"
    Public Const _PositionName As String = "PositionName"
    Public Const _Year As String = "Year"
    Public Const _PeriodRealWork As String = "PeriodRealWork"
    Public Const _PeriodTestWork As String = "PeriodTestWork"
    Public Const _MonthlyBonus As String = "MonthlyBonus"
    Public Const _TotalBonus As String = "TotalBonus"
    Public Const _Quantity As String = "Quantity"
    Public Const _Advance As String = "Advance"
    Public Const _Allowance2 As String = "Allowance2"
    Public Const _CheckOut As String = "CheckOut"
    Public Const _Note As String = "Note"
    Public Const _UpdateTime As String = "UpdateTime"
    Public Const _UserID As String = "UserID"
    Public Const _Status As String = "Status"
    Public Const _RootID As String = "RootID"
    ''' <summary>
    ''' The member is spelled with a lowercase i while its value "CheckIn" has a capital I; VB
    ''' resolves the member name regardless of case, but the string handed on is the value as
    ''' written.
    ''' </summary>
    Public Const _Checkin As String = "CheckIn"
End Class

''' <summary>
''' Name, Note, Month and Year reuse identifiers found elsewhere, so write FieldName.Name in full:
''' inside a type that has its own Name member, such as BaseEntity, an unqualified Name binds to
''' that member instead.
''' </summary>
Public Class FieldName
    Public Const KeyForeign As String = "KeyForeign"
    Public Const KeyID As String = "KeyID"
    Public Const Keyword As String = "Keyword"
    Public Const Numeric As String = "Numeric"
    Public Const Name As String = "Name"
    Public Const Note As String = "Note"
    Public Const Description As String = "Description"
    Public Const UserName As String = "UserName"
    Public Const Password As String = "Password"
    Public Const IsPrimary As String = "IsPrimary"
    Public Const Month As String = "Month"
    Public Const Year As String = "Year"
    Public Const Amount As String = "Amount"
    Public Const BeginAmount As String = "BeginAmount"
    Public Const DebitAccount As String = "DebitAccount"
    Public Const DebitDetail1 As String = "DebitDetail1"
    Public Const DebitDetail2 As String = "DebitDetail2"
    Public Const CreditAccount As String = "CreditAccount"
    Public Const CreditDetail1 As String = "CreditDetail1"
    Public Const CreditDetail2 As String = "CreditDetail2"
    Public Const RoomNumber As String = "RoomNumber"
End Class

Public Class RefConstants
    ''' <summary>
    ''' csSalesID holds "ID", while every other cs member holds its own name without the cs prefix,
    ''' as csOtherTransID holding "OtherTransID" shows.
    ''' </summary>
    Public Const csSalesID As String = "ID"
    Public Const csOtherTransID As String = "OtherTransID"
    Public Const csDescription As String = "Description"
    Public Const csDebitAccount As String = "DebitAccount"
    Public Const csDebitDetail1 As String = "DebitDetail1"
    Public Const csDebitDetail2 As String = "DebitDetail2"
    Public Const csCreditAccount As String = "CreditAccount"
    Public Const csCreditDetail1 As String = "CreditDetail1"
    Public Const csCreditDetail2 As String = "CreditDetail2"
    Public Const csAmount As String = "Amount"
    Public Const csAmount2 As String = "Amount2"
    Public Const csNote As String = "Note"
    Public Const csUpdateTime As String = "UpdateTime"
    Public Const csUserID As String = "UserID"
    Public Const csStatus As String = "Status"
End Class

Namespace Cls
    ''' <summary>
    ''' DE_BALANCE sits in the Cls namespace, so callers outside it write Cls.DE_BALANCE.APP01. The
    ''' values are App01 to App12, padded to two digits: "App" &amp; n.ToString("00") gives "App03"
    ''' for 3 and "App12" for 12, while "App" &amp; 3 gives "App3", which none of them holds.
    ''' </summary>
    Public Class DE_BALANCE
        Public Const DEID As String = "DEID"
        Public Const YEAR As String = "Year"
        Public Const APP01 As String = "App01"
        Public Const APP02 As String = "App02"
        Public Const APP03 As String = "App03"
        Public Const APP04 As String = "App04"
        Public Const APP05 As String = "App05"
        Public Const APP06 As String = "App06"
        Public Const APP07 As String = "App07"
        Public Const APP08 As String = "App08"
        Public Const APP09 As String = "App09"
        Public Const APP10 As String = "App10"
        Public Const APP11 As String = "App11"
        Public Const APP12 As String = "App12"
    End Class
End Namespace

''' <summary>
''' Item, Property, Print, FontStyle and Mark match literal keys that BalanceSheetEntity reads, but
''' the values of sgeid, sgrepcode, sgdesc, sgexp, sggroup and sgheader are not among the keys its
''' row constructors read.
''' </summary>
Public Class clsDBSettings
    Public Const sgeid As String = "ID"
    Public Const sgstatement As String = "Item"
    Public Const sgrepcode As String = "Code"
    Public Const sgdesc As String = "Description"
    Public Const sgexp As String = "Expression"
    Public Const sgproperty As String = "Property"
    Public Const sgprint As String = "Print"
    Public Const sgfontstyle As String = "FontStyle"
    Public Const sgmark As String = "Mark"
    Public Const sggroup As String = "Group"
    Public Const sgheader As String = "Header"
End Class

''' <summary>
''' These are the same seven column names, in the same order, that the example program adds to its
''' Account table as literal strings before building AccountEntity objects.
''' </summary>
Public Class DB_TB_Account
    Public Const SF_ID As String = "ID"
    Public Const SF_Name As String = "Name"
    Public Const SF_Name2 As String = "Name2"
    Public Const SF_ParentID As String = "ParentID"
    Public Const SF_Property As String = "Property"
    Public Const SF_UpdateTime As String = "UpdateTime"
    Public Const SF_UserID As String = "UserID"
End Class

Public Class DB_TB_AccDt1Dt2
    Public Const SF_AccountID As String = "AccountID"
    Public Const SF_Dt1ID As String = "Detail1ID"
    Public Const SF_Dt2ID As String = "Detail2ID"
End Class

Public Class DB_TB_ApportionTool
    Public Const SF_ExportDate As String = "ExportDate"
    Public Const SF_InnerImExportRootID As String = "InnerImExportRootID"
    Public Const SF_VoucherNumber As String = "VoucherNumber"
    Public Const SF_ProductID As String = "ProductID"
    Public Const SF_Quantity As String = "Quantity"
    Public Const SF_Amount As String = "Amount"
    Public Const SF_ApportionDate As String = "ApportionDate"
    Public Const SF_ApportionPeriodNumber As String = "ApportionPeriodNumber"
    Public Const SF_ApportionTypeID As String = "ApportionTypeID"
    Public Const SF_DepartmentID As String = "DepartmentID"
End Class

Public Class DB_TB_ApportionType
    Public Const SF_ID As String = "ID"
    Public Const SF_Name As String = "Name"
    Public Const SF_Note As String = "Note"
End Class

Public Class DB_TB_Authorities
    ''' <summary>
    ''' All four values start with a lowercase letter, so SF_userID holds "userID" while other
    ''' classes here hold "UserID"; a case-sensitive comparison treats the two as different strings.
    ''' </summary>
    Public Const SF_userID As String = "userID"
    Public Const SF_itemID As String = "itemID"
    Public Const SF_status As String = "status"
    Public Const SF_rightValue As String = "rightValue"
End Class

''' <summary>
''' Because ColumnNames is a Module, its constants can be used without qualification wherever its
''' namespace is in scope, so nof or FldID can appear bare; a local or member with one of these
''' names hides the module's constant.
''' </summary>
Public Module ColumnNames
    ''' <summary>
    ''' nof, FldID and FldInnerImExID all hold "ID", and nom and FldName both hold "Name"; they are
    ''' separate constants, so changing one leaves the others as they are.
    ''' </summary>
    Public Const nof As String = "ID"
    Public Const nom As String = "Name"
    Public Const noa As String = "Address"
    Public Const non As String = "Note"
    Public Const nou As String = "UserID"
    Public Const noupd As String = "UpdateTime"
    Public Const noValue As String = "Value"
    Public Const nostrn As String = "StoreID"
    Public Const nomstrn As String = "SummaryStoreID"
    Public Const noi As String = "Item"
    Public Const noc As String = "Code"
    Public Const noSaleNumber As String = "SaleNumber"
    Public Const noTaxNumber As String = "TaxNumber"
    Public Const netQVDTKN As String = "netQVDTKN"
    Public Const TAx As String = "TAx"
    Public Const noYear As String = "Year"
    Public Const noMonth As String = "Month"
    Public Const noTaxAmount As String = "TaxAmount"
    Public Const nets As String = "nets"
    Public Const FldID As String = "ID"
    Public Const FldName As String = "Name"
    Public Const FldNote As String = "Note"
    ''' <summary>
    ''' The InnerImEx prefix appears only in the member names: FldInnerImExSign holds "Sign", and
    ''' FldInnerImExTypeID, holding "InnerImExTypeID", is the one value that keeps it.
    ''' </summary>
    Public Const FldInnerImExID As String = "ID"
    Public Const FldInnerImExSign As String = "Sign"
    Public Const FldInnerImExSign2 As String = "Sign2"
    Public Const FldInnerImExNumber As String = "Number"
    Public Const FldInnerImExNumber2 As String = "Number2"
    Public Const FldInnerImExDate As String = "Date"
    Public Const FldInnerImExDate2 As String = "Date2"
    Public Const FldInnerImExCurrencyID As String = "CurrencyID"
    Public Const FldInnerImExExRate As String = "ExRate"
    Public Const FldInnerImExObjectID As String = "ObjectID"
    Public Const FldInnerImExObjectName As String = "ObjectName"
    Public Const FldInnerImExObjectAddress As String = "ObjectAddress"
    Public Const FldInnerImExDeliverer As String = "Deliverer"
    Public Const FldInnerImExDescription As String = "Description"
    Public Const FldInnerImExStatus As String = "Status"
    Public Const FldInnerImExRootID As String = "RootID"
    Public Const FldInnerImExAutogeny As String = "Autogeny"
    Public Const FldInnerImExTypeID As String = "InnerImExTypeID"
    ''' <summary>
    ''' The member is spelled Document but holds "Doccument", the same string as Libs.CH0_Doccument,
    ''' so a value rebuilt from the member name would differ from it.
    ''' </summary>
    Public Const FldInnerImExDocument As String = "Doccument"
    Public Const FldUpdateTime As String = "UpdateTime"
    Public Const FldUserID As String = "UserID"
End Module

Partial Public Class PositionEntity
    ''' <summary>
    ''' Partial lets these constants join any other declaration of PositionEntity in the same
    ''' namespace, where they can be used unqualified as FN_ID, FN_Name and FN_Note.
    ''' </summary>
    Public Const FN_ID As String = "ID"
    Public Const FN_Name As String = "Name"
    Public Const FN_Note As String = "Note"
End Class

Partial Public Class PayVacationEntity
    ''' <summary>
    ''' FN_QuantityDay is the only member here whose value no other type in this file holds; the
    ''' rest repeat strings such as "EmployeeID", "PositionName" and "Month" that _token or
    ''' FieldName also hold.
    ''' </summary>
    Public Const FN_ID As String = "ID"
    Public Const FN_Month As String = "Month"
    Public Const FN_Year As String = "Year"
    Public Const FN_EmployeeID As String = "EmployeeID"
    Public Const FN_Note As String = "Note"
    Public Const FN_PositionName As String = "PositionName"
    Public Const FN_QuantityDay As String = "QuantityDay"
    Public Const FN_Amount As String = "Amount"
    Public Const FN_UpdateTime As String = "UpdateTime"
    Public Const FN_UserID As String = "UserID"
    Public Const FN_Status As String = "Status"
    Public Const FN_RootID As String = "RootID"
End Class
