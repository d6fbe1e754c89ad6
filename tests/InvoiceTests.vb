''' <summary>
''' Checks that each invoice-related entity copies every listed column of a data row into the
''' matching property, from invoice headers and their voucher, export, import and cost links through
''' free invoices, issue records, pages, types, declare items, use cases and tax rates. Each
''' AssertReads call names the entity as its type argument and passes column and property pairs. The
''' shared module builds a two-row table typed from the properties, then constructs the entity from
''' a DataRow and, where the entity has that constructor, from a DataRowView. It compares each
''' property with its column. A failing call throws, so the calls after it in the test do not run.
''' </summary>
Public Class InvoiceTests
    <Fact>
    Public Sub InvoicesReadTheirRows()
        ' The first string of each pair, here the result of a g.ar call, becomes a DataTable
        ' column name, so the names within one call must differ or Columns.Add throws before
        ' anything is read. The second string is matched to a property ignoring case, and a
        ' misspelt property fails with the has-no-property message.
        AssertReads(Of InvoiceEntity)(g.ar(1581549708), "ID", g.ar(1581549098), "DeclareItem",
            g.ar(1581553687), "UseCaseID", g.ar(1581549150), "SeriNumber", g.ar(1581549135), "InvoiceNumber",
            g.ar(1581549171), "InvoiceDate", g.ar(1581547878), "DueDate", g.ar(1581547550), "TaxRate",
            g.ar(1581549523), "ObjectID", g.ar(1581549506), "ObjectName", g.ar(1581549555), "ObjectAddress",
            g.ar(1581549543), "ObjectTaxCode", g.ar(1581548051), "BankAccount", g.ar(1581549216), "PaymentMethod",
            g.ar(1581550932), "Description", g.ar(1581554301), "BuyerName", g.ar(1581549770), "UpdateTime",
            g.ar(1581549819), "UserID", g.ar(1581551572), "Status", g.ar(1581549235), "RootID")
        ' UserID and UpdateTime take the same arguments as in InvoiceEntity, which causes no
        ' conflict because each call builds its own table. Samples follow the column position:
        ' TaxRateID is column 4, so a numeric property expects 5 from row 0 and 105 from row 1. A
        ' Boolean such as IsCancel at column 3 would read False in both rows, since adding 100
        ' keeps the parity.
        AssertReads(Of Invoice_VoucherEntity)(g.ar(1581555707), "VoucherID", g.ar(1581555691), "Type",
            g.ar(1581555686), "PrintNumber", g.ar(1581555208), "IsCancel", g.ar(1581555207), "TaxRateID",
            g.ar(1581549819), "UserID", g.ar(1581549770), "UpdateTime")
        ' The export and import detail links pass the same columns in the same order, apart from
        ' the detail key and its property.
        AssertReads(Of Invoice_expdtEntity)("INVOICE_ID", "InvoiceID", "EXPORT_DETAIL_ID", "ExportDetailID",
            "DESCRIPTION", "Description", "ALTER_PRONAME", "AlterProName", "QUANTITY", "Quantity",
            "AMOUNT", "Amount", "TAX_AMOUNT", "TaxAmount", "UPDATE_TIME", "UpdateTime", "USER_ID", "UserID")
        ' Cost lines carry STATUS where the detail links carry QUANTITY. ALTER_PRONAME is column
        ' 3, so a string property expects "v3" and "v103".
        AssertReads(Of Invoice_impCostEntity)("INVOICE_ID", "InvoiceID", "IMPORT_COST_ID", "ImportCostID",
            "DESCRIPTION", "Description", "ALTER_PRONAME", "AlterProName", "AMOUNT", "Amount",
            "TAX_AMOUNT", "TaxAmount", "USER_ID", "UserID", "UPDATE_TIME", "UpdateTime", "STATUS", "Status")
        AssertReads(Of Invoice_impdtEntity)("INVOICE_ID", "InvoiceID", "IMPORT_DETAIL_ID", "ImportDetailID",
            "DESCRIPTION", "Description", "ALTER_PRONAME", "AlterProName", "QUANTITY", "Quantity",
            "AMOUNT", "Amount", "TAX_AMOUNT", "TaxAmount", "UPDATE_TIME", "UpdateTime", "USER_ID", "UserID")
        ' Every column here has the same name as its property, so a failure message names the
        ' field once under both roles.
        AssertReads(Of FreeInvoiceEntity)("ID", "ID", "DeclareItemID", "DeclareItemID", "SeriNumber", "SeriNumber",
            "InvoiceNumber", "InvoiceNumber", "InvoiceDate", "InvoiceDate", "DueDate", "DueDate",
            "BuyerName", "BuyerName", "ObjectID", "ObjectID", "ObjectName", "ObjectName",
            "ObjectAddress", "ObjectAddress", "ObjectTaxCode", "ObjectTaxCode",
            "BankAccountNumber", "BankAccountNumber", "PaymentMethod", "PaymentMethod", "Note", "Note",
            "UpdateTime", "UpdateTime", "UserID", "UserID", "Status", "Status", "RootID", "RootID")
        ' Each value depends on its column position, so a constructor that filled Amount2 from
        ' Amount would show as a mismatch. In row 0 a numeric Amount at column 4 expects 5, while
        ' Amount2 at column 5 expects 6.
        AssertReads(Of FreeInvoiceDetailEntity)("ID", "ID", "FreeInvoiceID", "FreeInvoiceID",
            "Description", "Description", "AlterProName", "AlterProName", "Amount", "Amount", "Amount2", "Amount2",
            "TaxRate", "TaxRate", "TaxAmount", "TaxAmount", "TaxAmount2", "TaxAmount2",
            "DebitAccount", "DebitAccount", "DebitDetail1", "DebitDetail1", "DebitDetail2", "DebitDetail2",
            "CreditAccount", "CreditAccount", "CreditDetail1", "CreditDetail1", "CreditDetail2", "CreditDetail2",
            "UpdateTime", "UpdateTime", "UserID", "UserID")
        AssertReads(Of InvoiceIssueEntity)(CommonConstant.FIELD_ID, "ID",
            CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_NAME, "CompanyName",
            CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TAX_CODE, "CompanyTaxCode",
            CommonConstant.FIELD_INVOICE_ISSUE.HEAD_OFFICE_ADDRESS, "HeadOfficeAddress",
            CommonConstant.FIELD_INVOICE_ISSUE.COMPANY_TEL, "CompanyTel",
            CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_NAME, "ChargeName",
            CommonConstant.FIELD_INVOICE_ISSUE.CHARGE_TAX_CODE, "ChargeTaxCode",
            CommonConstant.FIELD_INVOICE_ISSUE.TAX_ORGAN_NAME, "TaxOrganName",
            CommonConstant.FIELD_UPDATE_TIME, "UpdateTime", CommonConstant.FIELD_USER_ID, "UserID")
        ' RulesTests builds a row from this same set of CommonConstant names to check how the
        ' detail entity handles DBNull. Here every column holds a value.
        AssertReads(Of InvoiceIssueDetailEntity)(CommonConstant.FIELD_ID, "ID",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_ISSUE_ID, "InvoiceIssueID",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.INVOICE_LIST_ISSUE_ID, "InvoiceListIssueID",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.NAME, "Name",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.MODEL, "Model",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.SIGN, "Sign",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.QUANTITY, "Quantity",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.FROM_NUMBER, "FromNumber",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TO_NUMBER, "ToNumber",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_ISSUE, "DateIssue",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.DATE_USE, "DateUse",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.COMPANY_PRINT_NAME, "CompanyPrintName",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.TAX_CODE, "TaxCode",
            CommonConstant.FIELD_INVOICE_ISSUE_DETAIL.IS_USING, "IsUsing",
            CommonConstant.FIELD_UPDATE_TIME, "UpdateTime", CommonConstant.FIELD_USER_ID, "UserID")
        AssertReads(Of InvoiceListIssueEntity)(CommonConstant.FIELD_ID, "ID",
            CommonConstant.FIELD_INVOICE_LIST_ISSUE.NAME, "Name",
            CommonConstant.FIELD_INVOICE_LIST_ISSUE.TOP_LOGO, "TopLogo",
            CommonConstant.FIELD_INVOICE_LIST_ISSUE.CENTER_LOGO, "CenterLogo")
        AssertReads(Of InvoicePageEntity)("ID", "ID", "name", "Name", "InvoiceListIssueID", "InvoiceListIssueID")
        AssertReads(Of InvoiceTypeEntity)("ID", "ID", "name", "Name", "note", "Note")
        ' The only pair in this call whose two names differ: the column "InvoiceType" fills
        ' InvoiceTypeID.
        AssertReads(Of DeclareItemEntity)("ID", "ID", "InvoiceType", "InvoiceTypeID", "Name", "Name", "Note", "Note")
        AssertReads(Of UseCaseGoodsAndServiceEntity)(FieldName.KeyForeign, "ID", FieldName.Name, "Name",
            FieldName.Note, "Note")
        ' nof, nom and noValue give the column names. Value is compared as invariant-culture text,
        ' so a Decimal or Double property expects 3 and 103.
        AssertReads(Of TaxRateEntity)(nof, "ID", nom, "Name", noValue, "Value")
    End Sub
End Class
