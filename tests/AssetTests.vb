''' <summary>
''' Checks that each fixed-asset, tool and deferred-expense entity reads its row, with one
''' AssertReads call per type inside a single xUnit test. Each call pairs a column key with the
''' member name it fills. The keys come from literals, from g constants and g.ar (which returns its
''' argument's digits), and from the DB_TB_*, FieldName and Cls.DE_BALANCE constant sets. In every
''' call that uses them, g.ar(1581549708) pairs with ID, 1581549819 with UserID and 1581549770 with
''' UpdateTime, as in AccountsTests.
''' </summary>
Public Class AssetTests
    ''' <summary>
    ''' All entity checks run as this one xUnit test, in the order written.
    ''' </summary>
    <Fact>
    Public Sub AssetsToolsAndDeferredExpensesReadTheirRows()
        ' All 25 pairs are literals that match their member names. Quantity and DepValueMonthly
        ' come last, after UpdateTime.
        AssertReads(Of FixedAssetEntity)("ID", "ID", "Number", "Number", "Name", "Name", "Name2", "Name2",
            "AssetAccount", "AssetAccount", "DepAccount", "DepAccount", "DepExpenseAccount", "DepExpenseAccount",
            "UsedDepartment", "UsedDepartment", "Description", "Description", "ProductionYear", "ProductionYear",
            "MadeIn", "MadeIn", "IncreasedDate", "IncreasedDate", "IncreasedReason", "IncreasedReason",
            "OrgCost", "OrgCost", "PurchaseInvoiceNo", "PurchaseInvoiceNo", "OpenDep", "OpenDep",
            "DepStartDate", "DepStartDate", "DepYearQty", "DepYearQty", "DepRateByYear", "DepRateByYear",
            "UsedDate", "UsedDate", "DepMethodID", "DepMethodID", "UserID", "UserID", "UpdateTime", "UpdateTime",
            "Quantity", "Quantity", "DepValueMonthly", "DepValueMonthly")
        ' g.FAID, g.YE and g.Dep01 to g.Dep12 are constants equal to their member names; for
        ' example, g.YE is "Year". Each of these 14 pairs names the same column and member.
        AssertReads(Of FA_balanceEntity)(g.FAID, "FAID", g.YE, "Year", g.Dep01, "Dep01", g.Dep02, "Dep02",
            g.Dep03, "Dep03", g.Dep04, "Dep04", g.Dep05, "Dep05", g.Dep06, "Dep06", g.Dep07, "Dep07",
            g.Dep08, "Dep08", g.Dep09, "Dep09", g.Dep10, "Dep10", g.Dep11, "Dep11", g.Dep12, "Dep12")
        ' The 15 members are the same as those of ToolEntriesEntity and DE_depEntriesEntity below,
        ' but here they are read through g.ar keys. Amount uses key 1581551551, the same key
        ' FACostAdjustmentEntity uses.
        AssertReads(Of FA_depEntriesEntity)(g.ar(1581549708), "ID", g.ar(1581550936), "Month",
            g.ar(1581550397), "Year", g.ar(1581550932), "Description", g.ar(1581550959), "DebitAccount",
            g.ar(1581550994), "DebitDetail1", g.ar(1581550981), "DebitDetail2", g.ar(1581551016), "CreditAccount",
            g.ar(1581551068), "CreditDetail1", g.ar(1581551040), "CreditDetail2", g.ar(1581550964), "Rate",
            g.ar(1581551551), "Amount", g.ar(1581550918), "Amount2", g.ar(1581549819), "UserID",
            g.ar(1581549770), "UpdateTime")
        ' FAID here comes from the column "1581549268", not from the "FAID" column that g.FAID
        ' gives FA_balanceEntity. The two entities read different columns for members with the
        ' same name.
        AssertReads(Of FACostAdjustmentEntity)(g.ar(1581549708), "ID", g.ar(1581549459), "Number",
            g.ar(1581550663), "Date", g.ar(1581549268), "FAID", g.ar(1581548898), "ReasonID",
            g.ar(1581551551), "Amount")
        AssertReads(Of FACostAdjustedReasonEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name",
            g.ar(1581549744), "Name2", g.ar(1581551532), "Note", g.ar(1581548927), "AdjustedType",
            g.ar(1581549819), "UserID", g.ar(1581549770), "UpdateTime")
        AssertReads(Of FAIncreasedReasonEntity)("ID", "ID", "Name", "Name", "Name2", "Name2", "Note", "Note")
        AssertReads(Of FALiquidationEntity)("ID", "ID", "Number", "Number", "Date", "Date", "FAID", "FAID")
        AssertReads(Of DepMethodEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name", g.ar(1581551532), "Note")
        ' Tool shares eight keys with DeferredExpenseEntity below: AppAccount, ExpenseAccount,
        ' Description, ApportionDate, ApportionPeriodNumber, OrgCost, OpenApp and HideYear.
        ' UsedDepartment is read from 1581554469, and Unit and the App/Expense detail members use
        ' keys that appear only here.
        AssertReads(Of ToolEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name", g.ar(1581549744), "Name2",
            g.ar(1581548369), "AppAccount", g.ar(1581548354), "ExpenseAccount", g.ar(1581554469), "UsedDepartment",
            g.ar(1581550932), "Description", g.ar(1581551399), "ApportionDate",
            g.ar(1581551473), "ApportionPeriodNumber", g.ar(1581551435), "ApportionTypeID",
            g.ar(1581551488), "Quantity", g.ar(1581548442), "OrgCost", g.ar(1581548424), "OpenApp",
            g.ar(1581549819), "UserID", g.ar(1581549770), "UpdateTime", g.ar(1581548422), "HideYear",
            g.ar(1581553078), "Unit", g.ar(1581553057), "AppDt1", g.ar(1581553118), "AppDt2",
            g.ar(1581553099), "ExpenseDt1", g.ar(1581553148), "ExpenseDt2")
        ' The FieldName constant names don't match the members they pair with. For example,
        ' KeyForeign fills ID, Numeric fills Rate, BeginAmount fills Amount2, Keyword fills UserID
        ' and RoomNumber fills UpdateTime. Go by the second string of each pair.
        AssertReads(Of ToolEntriesEntity)(FieldName.KeyForeign, "ID", FieldName.Month, "Month",
            FieldName.Year, "Year", FieldName.Description, "Description", FieldName.DebitAccount, "DebitAccount",
            FieldName.DebitDetail1, "DebitDetail1", FieldName.DebitDetail2, "DebitDetail2",
            FieldName.CreditAccount, "CreditAccount", FieldName.CreditDetail1, "CreditDetail1",
            FieldName.CreditDetail2, "CreditDetail2", FieldName.Numeric, "Rate", FieldName.Amount, "Amount",
            FieldName.BeginAmount, "Amount2", FieldName.Keyword, "UserID", FieldName.RoomNumber, "UpdateTime")
        ' ProductID and Year are followed by App01 to App12, with each literal equal to its member
        ' name.
        AssertReads(Of Tool_balanceEntity)("ProductID", "ProductID", "Year", "Year", "App01", "App01",
            "App02", "App02", "App03", "App03", "App04", "App04", "App05", "App05", "App06", "App06",
            "App07", "App07", "App08", "App08", "App09", "App09", "App10", "App10", "App11", "App11",
            "App12", "App12")
        ' The ID key is DB_TB_Account.SF_ID, not a DB_TB_ApportionTool constant, so changing the
        ' account constant also changes what this check expects.
        AssertReads(Of ApportionToolEntity)(DB_TB_Account.SF_ID, "ID", DB_TB_ApportionTool.SF_ProductID, "ProductID",
            DB_TB_ApportionTool.SF_InnerImExportRootID, "InnerImExportRootID",
            DB_TB_ApportionTool.SF_ExportDate, "ExportDate", DB_TB_ApportionTool.SF_VoucherNumber, "VoucherNumber",
            DB_TB_ApportionTool.SF_ApportionDate, "ApportionDate",
            DB_TB_ApportionTool.SF_ApportionTypeID, "ApportionTypeID",
            DB_TB_ApportionTool.SF_ApportionPeriodNumber, "ApportionPeriodNumber",
            DB_TB_ApportionTool.SF_DepartmentID, "DepartmentID", DB_TB_ApportionTool.SF_Quantity, "Quantity",
            DB_TB_ApportionTool.SF_Amount, "Amount")
        AssertReads(Of ApportionTypeEntity)(DB_TB_ApportionType.SF_ID, "ID", DB_TB_ApportionType.SF_Name, "Name",
            DB_TB_ApportionType.SF_Note, "Note")
        AssertReads(Of StopApportionToolEntity)("ProductID", "ProductID", "Date", "Date", "Quantity", "Quantity",
            "Note", "Note")
        AssertReads(Of DamageToolEntity)("ProductID", "ProductID", "Date", "Date", "VoucherNumber", "VoucherNumber",
            "Quantity", "Quantity", "Note", "Note")
        ' GenerateDate is read from 1581548407, a key that appears only in this call. The
        ' remaining keys match those of ToolEntity or the shared ID, Name, Name2, UserID and
        ' UpdateTime keys.
        AssertReads(Of DeferredExpenseEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name",
            g.ar(1581549744), "Name2", g.ar(1581548369), "AppAccount", g.ar(1581548354), "ExpenseAccount",
            g.ar(1581550932), "Description", g.ar(1581548407), "GenerateDate", g.ar(1581551399), "ApportionDate",
            g.ar(1581551473), "ApportionPeriodNumber", g.ar(1581548442), "OrgCost", g.ar(1581548424), "OpenApp",
            g.ar(1581549819), "UserID", g.ar(1581549770), "UpdateTime", g.ar(1581548422), "HideYear")
        ' Cls.DE_BALANCE supplies the keys, with DEID and YEAR followed by APP01 to APP12. That
        ' gives 14 pairs, the same shape as Tool_balanceEntity but keyed by DEID.
        AssertReads(Of DE_balanceEntity)(Cls.DE_BALANCE.DEID, "DEID", Cls.DE_BALANCE.YEAR, "Year",
            Cls.DE_BALANCE.APP01, "App01", Cls.DE_BALANCE.APP02, "App02", Cls.DE_BALANCE.APP03, "App03",
            Cls.DE_BALANCE.APP04, "App04", Cls.DE_BALANCE.APP05, "App05", Cls.DE_BALANCE.APP06, "App06",
            Cls.DE_BALANCE.APP07, "App07", Cls.DE_BALANCE.APP08, "App08", Cls.DE_BALANCE.APP09, "App09",
            Cls.DE_BALANCE.APP10, "App10", Cls.DE_BALANCE.APP11, "App11", Cls.DE_BALANCE.APP12, "App12")
        ' These are the same 15 members as FA_depEntriesEntity, but given as literal keys equal to
        ' their names.
        AssertReads(Of DE_depEntriesEntity)("ID", "ID", "Month", "Month", "Year", "Year",
            "Description", "Description", "DebitAccount", "DebitAccount", "DebitDetail1", "DebitDetail1",
            "DebitDetail2", "DebitDetail2", "CreditAccount", "CreditAccount", "CreditDetail1", "CreditDetail1",
            "CreditDetail2", "CreditDetail2", "Rate", "Rate", "Amount", "Amount", "Amount2", "Amount2",
            "UserID", "UserID", "UpdateTime", "UpdateTime")
    End Sub
End Class
