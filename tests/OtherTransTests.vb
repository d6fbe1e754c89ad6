''' <summary>
''' Checks that other-transaction headers, their detail lines, types, VAT invoices, links to import
''' and import-export detail, and off-balance items and their types copy each listed column into its
''' property. Each is built from a DataRow and, where possible, from a DataRowView. Column names
''' come from lookups, shared constants, constants on the entity itself or plain literals.
''' AssertReads turns each set into a typed two-row table before comparing.
''' </summary>
Public Class OtherTransTests
    <Fact>
    Public Sub OtherTransactionsAndOffBalanceItemsReadTheirRows()
        ' There are twenty-one pairs, so row 1 samples run from 100 to 120, and AppVoucherID, the
        ' last pair, expects 21 and 121 for a numeric type. "Doccument" must match the property as
        ' the entity spells it, or the has-no-property check fails.
        AssertReads(Of OtherTransEntity)(g.ar(1581549708), "ID", g.ar(1581552500), "TransTypeID",
            g.ar(1581551290), "Sign", g.ar(1581549440), "Sign2", g.ar(1581549459), "Number",
            g.ar(1581549500), "Number2", g.ar(1581550663), "Date", g.ar(1581549482), "Date2",
            g.ar(1581550348), "CurrencyID", g.ar(1581549478), "ExRate", g.ar(1581549523), "ObjectID",
            g.ar(1581549506), "ObjectName", g.ar(1581549555), "ObjectAddress", g.ar(1581550932), "Description",
            g.ar(1581549114), "Doccument", g.ar(1581549770), "UpdateTime", g.ar(1581549819), "UserID",
            g.ar(1581551572), "Status", g.ar(1581549235), "RootID", g.ar(1581553747), "Autogeny",
            g.ar(1581552486), "AppVoucherID")
        ' The ID property is filled from the column named by RefConstants.csSalesID.
        AssertReads(Of OtherTransDetailEntity)(RefConstants.csSalesID, "ID",
            RefConstants.csOtherTransID, "OtherTransID", RefConstants.csDescription, "Description",
            RefConstants.csAmount, "Amount", RefConstants.csAmount2, "Amount2",
            RefConstants.csDebitAccount, "DebitAccount", RefConstants.csDebitDetail1, "DebitDetail1",
            RefConstants.csDebitDetail2, "DebitDetail2", RefConstants.csCreditAccount, "CreditAccount",
            RefConstants.csCreditDetail1, "CreditDetail1", RefConstants.csCreditDetail2, "CreditDetail2",
            RefConstants.csNote, "Note", RefConstants.csUpdateTime, "UpdateTime", RefConstants.csUserID, "UserID",
            RefConstants.csStatus, "Status")
        AssertReads(Of OtherTransTypeEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name",
            g.ar(1581551532), "Note")
        ' There are twenty-three pairs, with each column named like its property. PaymentMethod is
        ' column 22, so a string property expects "v22" and "v122".
        AssertReads(Of OtherTransVatInvoiceEntity)("ID", "ID", "OtherTransID", "OtherTransID",
            "Description", "Description", "Amount", "Amount", "Amount2", "Amount2", "TaxRate", "TaxRate",
            "TaxAmount", "TaxAmount", "TaxAmount2", "TaxAmount2", "DeclareItemID", "DeclareItemID",
            "BuyerName", "BuyerName", "SeriNumber", "SeriNumber", "InvoiceNumber", "InvoiceNumber",
            "InvoiceDate", "InvoiceDate", "ObjectID", "ObjectID", "ObjectName", "ObjectName",
            "ObjectTaxCode", "ObjectTaxCode", "Note", "Note", "UpdateTime", "UpdateTime", "UserID", "UserID",
            "Status", "Status", "BankAccount", "BankAccount", "BankName", "BankName",
            "PaymentMethod", "PaymentMethod")
        ' This link entity and the next one take the same columns apart from the detail key.
        AssertReads(Of OtherTrans_imexpdtEntity)("OtherTransID", "OtherTransID", "ImexpDetailID", "ImexpDetailID",
            "Amount", "Amount", "Amount2", "Amount2", "ApportionType", "ApportionType", "UpdateTime", "UpdateTime",
            "UserID", "UserID")
        AssertReads(Of OtherTrans_impdtEntity)("OtherTransID", "OtherTransID", "ImportDetailID", "ImportDetailID",
            "Amount", "Amount", "Amount2", "Amount2", "ApportionType", "ApportionType", "UpdateTime", "UpdateTime",
            "UserID", "UserID")
        ' The entity's own FIELD_ constants name the columns. FIELD_EXCHANGERATE fills ExRate and
        ' FIELD_IMPORTCONSIGMENTID fills ImportConsignmentID, both spelled exactly as declared.
        AssertReads(Of OffBalanceItemEntity)(OffBalanceItemEntity.FIELD_ID, "ID",
            OffBalanceItemEntity.FIELD_OFFBALANCETYPEID, "OffBalanceTypeID", OffBalanceItemEntity.FIELD_SIGN, "Sign",
            OffBalanceItemEntity.FIELD_NUMBER, "Number", OffBalanceItemEntity.FIELD_DATE, "Date",
            OffBalanceItemEntity.FIELD_DATE2, "Date2", OffBalanceItemEntity.FIELD_CURRENCYID, "CurrencyID",
            OffBalanceItemEntity.FIELD_EXCHANGERATE, "ExRate", OffBalanceItemEntity.FIELD_OBJECTID, "ObjectID",
            OffBalanceItemEntity.FIELD_OBJECTNAME, "ObjectName",
            OffBalanceItemEntity.FIELD_OBJECTADDRESS, "ObjectAddress",
            OffBalanceItemEntity.FIELD_OBJECTTAXCODE, "ObjectTaxCode",
            OffBalanceItemEntity.FIELD_REPRESENTATIVE, "Representative",
            OffBalanceItemEntity.FIELD_DESCRIPTION, "Description", OffBalanceItemEntity.FIELD_DOCUMMENT, "Doccument",
            OffBalanceItemEntity.FIELD_IMPORTCONSIGMENTID, "ImportConsignmentID",
            OffBalanceItemEntity.FIELD_UPDATETIME, "UpdateTime", OffBalanceItemEntity.FIELD_USERID, "UserID",
            OffBalanceItemEntity.FIELD_STATUS, "Status", OffBalanceItemEntity.FIELD_ROOTID, "RootID")
        ' AccountID is the last of four pairs, so a numeric property expects 4 and 104.
        AssertReads(Of OffBalanceItemTypeEntity)(OffBalanceItemTypeEntity.FIELD_ID, "ID",
            OffBalanceItemTypeEntity.FIELD_NAME, "Name", OffBalanceItemTypeEntity.FIELD_NOTE, "Note",
            OffBalanceItemTypeEntity.FIELD_ACCOUNTID, "AccountID")
    End Sub
End Class
