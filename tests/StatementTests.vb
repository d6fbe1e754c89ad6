''' <summary>
''' Checks that balance sheet, income, cash flow, financial interpretation, tax declaration and
''' company income tax lines, with their balances, read each listed column into its property through
''' AssertReads. Column names come from literals, some in non-Latin script, from lookups, from
''' clsDBSettings members and from bare names. Every name is used unchanged as a DataTable column
''' name.
''' </summary>
Public Class StatementTests
    <Fact>
    Public Sub StatementsAndTaxReportsReadTheirRows()
        ' Several columns have non-Latin names. The DataTable takes them as given, and a failure
        ' message prints them beside the property.
        AssertReads(Of BalanceSheetEntity)("结算科目ID", "ID", "Item", "Item", "编号", "Code", "说明", "Note",
            "表达式", "Expression", "Property", "Property", "Print", "Print", "FontStyle", "FontStyle", "Mark", "Mark",
            "Level", "Level", "期初金额", "BeginningBalance", "期末金额", "EndingBalance")
        AssertReads(Of IncomeStatementEntity)("ID", "ID", "Item", "Item", "Code", "Code", "Note", "Note",
            "Expression", "Expression", "Print", "Print", "FontStyle", "FontStyle", "CurrentPeriod", "CurrentPeriod",
            "PreviousPeriod", "PreviousPeriod", "CumulateCurrentPeriod", "CumulateCurrentPeriod",
            "CumulatePreviousPeriod", "CumulatePreviousPeriod")
        AssertReads(Of CashFlowStatementEntity)(g.ar(1581549708), "ID", g.ar(1581551602), "Item",
            g.ar(1581551597), "Code", g.ar(1581551532), "Note", g.ar(1581551128), "Expression",
            g.ar(1581551113), "Print", g.ar(1581551109), "FontStyle", g.ar(1581551285), "CurrentPeriod",
            g.ar(1581551321), "PreviousPeriod", g.ar(1581551310), "CumulateCurrentPeriod",
            g.ar(1581551338), "CumulatePreviousPeriod")
        AssertReads(Of FinancialInterpretationEntity)(clsDBSettings.sgeid, "ID", clsDBSettings.sgstatement, "Item",
            clsDBSettings.sgdesc, "Description", clsDBSettings.sgrepcode, "Code", clsDBSettings.sgexp, "Expression",
            clsDBSettings.sgproperty, "Property", clsDBSettings.sgprint, "Print",
            clsDBSettings.sgfontstyle, "FontStyle", clsDBSettings.sgmark, "Mark", clsDBSettings.sggroup, "Group",
            clsDBSettings.sgheader, "Header")
        ' There are thirty-nine pairs, with F1 to F34 starting at column 5. F34 is therefore
        ' column 38 and expects 39 and 139 for a numeric type.
        AssertReads(Of FinancialInterpretation_balanceEntity)("ID", "ID", "Year", "Year",
            "Description", "Description", "BeginningBalance", "BeginningBalance", "EndingBalance", "EndingBalance",
            "F1", "F1", "F2", "F2", "F3", "F3", "F4", "F4", "F5", "F5", "F6", "F6", "F7", "F7", "F8", "F8",
            "F9", "F9", "F10", "F10", "F11", "F11", "F12", "F12", "F13", "F13", "F14", "F14", "F15", "F15",
            "F16", "F16", "F17", "F17", "F18", "F18", "F19", "F19", "F20", "F20", "F21", "F21", "F22", "F22",
            "F23", "F23", "F24", "F24", "F25", "F25", "F26", "F26", "F27", "F27", "F28", "F28", "F29", "F29",
            "F30", "F30", "F31", "F31", "F32", "F32", "F33", "F33", "F34", "F34")
        ' netQVDTKN fills SaleExpression and TAx fills TaxExpression. The balance entity below
        ' reuses both names, each in its own table.
        AssertReads(Of TaxDeclareReportEntity)(nof, "ID", noi, "Item", noc, "Code", noSaleNumber, "SaleNumber",
            noTaxNumber, "TaxNumber", netQVDTKN, "SaleExpression", TAx, "TaxExpression")
        AssertReads(Of TaxDeclareReport_balanceEntity)(nof, "ID", noMonth, "Month", noYear, "Year",
            netQVDTKN, "SaleExpression", TAx, "TaxExpression", nets, "SaleAmount", noTaxAmount, "TaxAmount")
        AssertReads(Of CompanyIncomeTaxEntity)("ID", "ID", "Item", "Item", "Code", "Code",
            "Expression", "Expression", "Print", "Print", "FontStyle", "FontStyle")
        ' Amount is column 3, so a numeric property expects 4 and 104.
        AssertReads(Of CompanyIncomeTax_balanceEntity)("ID", "ID", "Year", "Year", "Expression", "Expression",
            "Amount", "Amount")
    End Sub
End Class
