''' <summary>
''' Checks that each account, balance, ledger-detail and lookup entity reads its row, with one
''' AssertReads call per entity type inside a single xUnit test. Each call passes strings in pairs:
''' a column key first, then the member name it is matched to. The keys come from table constants
''' such as DB_TB_Account.SF_Name, from plain literals, from g.ar and, for one entity, from
''' non-ASCII literals. g.ar returns the decimal digits of its argument, so g.ar(1581549708) names
''' the column "1581549708".
''' </summary>
Public Class AccountsTests
    ''' <summary>
    ''' &lt;Fact&gt; makes xUnit run this method as one test. Every entity check below shares a
    ''' single pass or fail result, and the calls run in the order written.
    ''' </summary>
    <Fact>
    Public Sub AccountsAndBalancesReadTheirRows()
        ' Account takes its column keys from DB_TB_Account constants. Changing one of those
        ' constants changes which column this check expects. The seven pairs run from SF_ID with
        ' "ID" to SF_UserID with "UserID".
        AssertReads(Of AccountEntity)(DB_TB_Account.SF_ID, "ID", DB_TB_Account.SF_Name, "Name",
            DB_TB_Account.SF_Name2, "Name2", DB_TB_Account.SF_Property, "Property",
            DB_TB_Account.SF_ParentID, "ParentID", DB_TB_Account.SF_UpdateTime, "UpdateTime",
            DB_TB_Account.SF_UserID, "UserID")
        ' AccDt1Entity takes its keys from DB_TB_AccDt1Dt2, not from a table class of its own.
        ' Editing SF_AccountID or SF_Dt1ID therefore changes the expectation for this call and the
        ' next one together. SF_Dt1ID pairs with "Detail1ID".
        AssertReads(Of AccDt1Entity)(DB_TB_AccDt1Dt2.SF_AccountID, "AccountID", DB_TB_AccDt1Dt2.SF_Dt1ID, "Detail1ID")
        ' This call has the same two pairs as the call above, plus SF_Dt2ID paired with
        ' "Detail2ID".
        AssertReads(Of AccDt1Dt2Entity)(DB_TB_AccDt1Dt2.SF_AccountID, "AccountID",
            DB_TB_AccDt1Dt2.SF_Dt1ID, "Detail1ID", DB_TB_AccDt1Dt2.SF_Dt2ID, "Detail2ID")
        ' Every pair repeats one literal, so each column and its member share a name. There are 55
        ' pairs: AccountID, CurrencyID and Year, then OpenDebit, OpenCredit, OpenDebit1 and
        ' OpenCredit1, then four sets of twelve numbered columns. These run from Debit01 to
        ' Debit12, Credit01 to Credit12, Debit201 to Debit212 and Credit201 to Credit212.
        AssertReads(Of AccBalanceEntity)("AccountID", "AccountID", "CurrencyID", "CurrencyID", "Year", "Year",
            "OpenDebit", "OpenDebit", "OpenCredit", "OpenCredit", "OpenDebit1", "OpenDebit1",
            "OpenCredit1", "OpenCredit1", "Debit01", "Debit01", "Debit02", "Debit02", "Debit03", "Debit03",
            "Debit04", "Debit04", "Debit05", "Debit05", "Debit06", "Debit06", "Debit07", "Debit07",
            "Debit08", "Debit08", "Debit09", "Debit09", "Debit10", "Debit10", "Debit11", "Debit11",
            "Debit12", "Debit12", "Credit01", "Credit01", "Credit02", "Credit02", "Credit03", "Credit03",
            "Credit04", "Credit04", "Credit05", "Credit05", "Credit06", "Credit06", "Credit07", "Credit07",
            "Credit08", "Credit08", "Credit09", "Credit09", "Credit10", "Credit10", "Credit11", "Credit11",
            "Credit12", "Credit12", "Debit201", "Debit201", "Debit202", "Debit202", "Debit203", "Debit203",
            "Debit204", "Debit204", "Debit205", "Debit205", "Debit206", "Debit206", "Debit207", "Debit207",
            "Debit208", "Debit208", "Debit209", "Debit209", "Debit210", "Debit210", "Debit211", "Debit211",
            "Debit212", "Debit212", "Credit201", "Credit201", "Credit202", "Credit202", "Credit203", "Credit203",
            "Credit204", "Credit204", "Credit205", "Credit205", "Credit206", "Credit206", "Credit207", "Credit207",
            "Credit208", "Credit208", "Credit209", "Credit209", "Credit210", "Credit210", "Credit211", "Credit211",
            "Credit212", "Credit212")
        ' These are the same members as AccBalanceEntity plus Detail1ID, making 56 pairs, but
        ' every key comes from g.ar. The first pair expects the column "1581550364" to fill
        ' AccountID. The numbers do not rise with the member order, so a key can only be matched
        ' to its member by its position in the pair.
        AssertReads(Of AccDt1BalanceEntity)(g.ar(1581550364), "AccountID", g.ar(1581549660), "Detail1ID",
            g.ar(1581550348), "CurrencyID", g.ar(1581550397), "Year", g.ar(1581550376), "OpenDebit",
            g.ar(1581550424), "OpenCredit", g.ar(1581550409), "OpenDebit1", g.ar(1581550458), "OpenCredit1",
            g.ar(1581550444), "Debit01", g.ar(1581550490), "Debit02", g.ar(1581550472), "Debit03",
            g.ar(1581550470), "Debit04", g.ar(1581550516), "Debit05", g.ar(1581550498), "Debit06",
            g.ar(1581550544), "Debit07", g.ar(1581550542), "Debit08", g.ar(1581550588), "Debit09",
            g.ar(1581550570), "Debit10", g.ar(1581550104), "Debit11", g.ar(1581550102), "Debit12",
            g.ar(1581550084), "Credit01", g.ar(1581550131), "Credit02", g.ar(1581550114), "Credit03",
            g.ar(1581550161), "Credit04", g.ar(1581550144), "Credit05", g.ar(1581550207), "Credit06",
            g.ar(1581550190), "Credit07", g.ar(1581550237), "Credit08", g.ar(1581550220), "Credit09",
            g.ar(1581550267), "Credit10", g.ar(1581550250), "Credit11", g.ar(1581550297), "Credit12",
            g.ar(1581550280), "Debit201", g.ar(1581550279), "Debit202", g.ar(1581550326), "Debit203",
            g.ar(1581550309), "Debit204", g.ar(1581549844), "Debit205", g.ar(1581549827), "Debit206",
            g.ar(1581549874), "Debit207", g.ar(1581549857), "Debit208", g.ar(1581549904), "Debit209",
            g.ar(1581549903), "Debit210", g.ar(1581549950), "Debit211", g.ar(1581549933), "Debit212",
            g.ar(1581549980), "Credit201", g.ar(1581549964), "Credit202", g.ar(1581550012), "Credit203",
            g.ar(1581549996), "Credit204", g.ar(1581550044), "Credit205", g.ar(1581550028), "Credit206",
            g.ar(1581550076), "Credit207", g.ar(1581550060), "Credit208", g.ar(1581549596), "Credit209",
            g.ar(1581549580), "Credit210", g.ar(1581549628), "Credit211", g.ar(1581549612), "Credit212")
        ' Detail2ID is added to the set above, making 57 pairs, and each literal key equals its
        ' member name.
        AssertReads(Of AccDt1Dt2BalanceEntity)("AccountID", "AccountID", "Detail1ID", "Detail1ID",
            "Detail2ID", "Detail2ID", "CurrencyID", "CurrencyID", "Year", "Year", "OpenDebit", "OpenDebit",
            "OpenCredit", "OpenCredit", "OpenDebit1", "OpenDebit1", "OpenCredit1", "OpenCredit1",
            "Debit01", "Debit01", "Debit02", "Debit02", "Debit03", "Debit03", "Debit04", "Debit04",
            "Debit05", "Debit05", "Debit06", "Debit06", "Debit07", "Debit07", "Debit08", "Debit08",
            "Debit09", "Debit09", "Debit10", "Debit10", "Debit11", "Debit11", "Debit12", "Debit12",
            "Credit01", "Credit01", "Credit02", "Credit02", "Credit03", "Credit03", "Credit04", "Credit04",
            "Credit05", "Credit05", "Credit06", "Credit06", "Credit07", "Credit07", "Credit08", "Credit08",
            "Credit09", "Credit09", "Credit10", "Credit10", "Credit11", "Credit11", "Credit12", "Credit12",
            "Debit201", "Debit201", "Debit202", "Debit202", "Debit203", "Debit203", "Debit204", "Debit204",
            "Debit205", "Debit205", "Debit206", "Debit206", "Debit207", "Debit207", "Debit208", "Debit208",
            "Debit209", "Debit209", "Debit210", "Debit210", "Debit211", "Debit211", "Debit212", "Debit212",
            "Credit201", "Credit201", "Credit202", "Credit202", "Credit203", "Credit203", "Credit204", "Credit204",
            "Credit205", "Credit205", "Credit206", "Credit206", "Credit207", "Credit207", "Credit208", "Credit208",
            "Credit209", "Credit209", "Credit210", "Credit210", "Credit211", "Credit211", "Credit212", "Credit212")
        ' Three columns differ from their members: "DetailID" fills ID, "DetailName" fills Name
        ' and "DetailName2" fills Name2. The other 32 pairs repeat a single name.
        AssertReads(Of Detail1Entity)("DetailID", "ID", "ObjectGroupID", "ObjectGroupID", "DetailName", "Name",
            "DetailName2", "Name2", "Address", "Address", "Tel", "Tel", "Contact", "Contact", "Email", "Email",
            "Fax", "Fax", "TaxCode", "TaxCode", "BankAccount", "BankAccount", "BankName", "BankName",
            "CustomerTypeID", "CustomerTypeID", "VendorTypeID", "VendorTypeID", "Note", "Note",
            "PositionID", "PositionID", "DepartmentID", "DepartmentID", "BasicSalary", "BasicSalary",
            "InsuranceOnWage", "InsuranceOnWage", "Allowance1", "Allowance1", "Allowance2", "Allowance2",
            "Allowance3", "Allowance3", "DateJoinWork", "DateJoinWork", "DateLeaveWork", "DateLeaveWork",
            "PeriodTestWork", "PeriodTestWork", "SocialInsurance", "SocialInsurance",
            "HealthInsurance", "HealthInsurance", "UnemploymentInsurance", "UnemploymentInsurance",
            "PersonalInsurance", "PersonalInsurance", "SalaryTypeID", "SalaryTypeID", "UserID", "UserID",
            "UpdateTime", "UpdateTime", "Hide", "Hide", "HideYear", "HideYear", "BranchID", "BranchID")
        ' The keys for ID, Name and Name2 (1581549708, 1581549701, 1581549744) recur in several
        ' calls below. Detail2 reads UserID from 1581549819 and UpdateTime from 1581549770.
        AssertReads(Of Detail2Entity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name", g.ar(1581549744), "Name2",
            g.ar(1581549819), "UserID", g.ar(1581547878), "DueDate", g.ar(1581549770), "UpdateTime",
            g.ar(1581550668), "Hide", g.ar(1581548422), "HideYear")
        ' Categories uses the same ID, Name and Name2 keys as Detail2 but reads UserID from
        ' 1581550906 and UpdateTime from 1581550903. A key can't be copied from one entity to
        ' another without checking both calls.
        AssertReads(Of CategoriesEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name", g.ar(1581549744), "Name2",
            g.ar(1581551532), "Note", g.ar(1581550871), "OutsideTrack", g.ar(1581550906), "UserID",
            g.ar(1581550903), "UpdateTime")
        AssertReads(Of CurrencyEntity)("ID", "ID", "Name", "Name", "Name2", "Name2", "UserID", "UserID",
            "UpdateTime", "UpdateTime")
        AssertReads(Of ForeignExchangeEntity)("CurrencyID", "CurrencyID", "Year", "Year", "Month", "Month",
            "Exrate", "Exrate", "Note", "Note", "UserID", "UserID", "UpdateTime", "UpdateTime")
        ' CloseBook shares its Year key 1581550397 with AccDt1BalanceEntity. It shares its Month
        ' key 1581550936 with FA_depEntriesEntity in AssetTests.
        AssertReads(Of CloseBookEntity)(g.ar(1581550936), "Month", g.ar(1581550397), "Year",
            g.ar(1581551572), "Status")
        AssertReads(Of CloseEntriesEntity)("ID", "ID", "Description", "Description", "Amount", "Amount",
            "Amount2", "Amount2", "Rate", "Rate", "DebitAccount", "DebitAccount", "DebitDetail1", "DebitDetail1",
            "DebitDetail2", "DebitDetail2", "CreditAccount", "CreditAccount", "CreditDetail1", "CreditDetail1",
            "CreditDetail2", "CreditDetail2", "Source", "Source", "UserID", "UserID", "UpdateTime", "UpdateTime")
        AssertReads(Of ConfigEntity)("Name", "Name", "Value", "Value", "Description", "Description",
            "UserID", "UserID", "UpdateTime", "UpdateTime")
        AssertReads(Of CustomerTypeEntity)("ID", "ID", "Name", "Name", "Name2", "Name2", "Note", "Note",
            "UpdateTime", "UpdateTime", "UserID", "UserID", "Hide", "Hide")
        ' VendorType reuses the Detail2 keys for ID, Name, Name2, UpdateTime, UserID and Hide
        ' (1581550668). It reuses the Categories key for Note (1581551532).
        AssertReads(Of VendorTypeEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name", g.ar(1581549744), "Name2",
            g.ar(1581551532), "Note", g.ar(1581549770), "UpdateTime", g.ar(1581549819), "UserID",
            g.ar(1581550668), "Hide")
        ' ExpenseAccount is read from 1581548354. ToolEntity and DeferredExpenseEntity in
        ' AssetTests use the same key.
        AssertReads(Of DepartmentEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name", g.ar(1581549744), "Name2",
            g.ar(1581551532), "Note", g.ar(1581548354), "ExpenseAccount", g.ar(1581549819), "UserID",
            g.ar(1581549770), "UpdateTime")
        ' BranchEntity has three columns named in non-ASCII literals, which fill ID, Name and
        ' Sign. These literals must stay exactly as written to match the columns.
        AssertReads(Of BranchEntity)("结算科目ID", "ID", "项目部名称", "Name", "标识", "Sign")
    End Sub
End Class
