''' <summary>
''' Checks that payroll, vacation pay, time sheets and their lines, bonuses, salary types,
''' deductions, positions, sections and seniority bands read each listed column into its property.
''' Each is built from a DataRow and, where the entity accepts one, from a DataRowView. Every call
''' builds its own table inside AssertReads, so the column names need to be unique only within one
''' call.
''' </summary>
Public Class PayrollTests
    <Fact>
    Public Sub PayrollAndStaffReadTheirRows()
        ' There are twenty-seven pairs. The Payroll property is column 16, so a Decimal property
        ' expects 17 and 117. A Boolean in that position would read True in both rows.
        AssertReads(Of PayrollEntity)("ID", "ID", "Month", "Month", "Year", "Year", "EmployeeID", "EmployeeID",
            "Note", "Note", "PositionName", "PositionName", "NumberOfWorkDay", "NumberOfWorkDay",
            "QuantityProduct", "QuantityProduct", "ProductSalary", "ProductSalary", "BasicSalary", "BasicSalary",
            "TimeSalary", "TimeSalary", "SocialInsurance", "SocialInsurance", "HealthInsurance", "HealthInsurance",
            "UnemploymentInsurance", "UnemploymentInsurance", "PersonalInsurance", "PersonalInsurance",
            "PersonalIncomeTax", "PersonalIncomeTax", "Payroll", "Payroll", "Advance", "Advance",
            "ReceivedAmount", "ReceivedAmount", "Allowance1", "Allowance1", "Allowance2", "Allowance2",
            "Allowance3", "Allowance3", "Allowance4", "Allowance4", "UpdateTime", "UpdateTime", "UserID", "UserID",
            "Status", "Status", "RootID", "RootID")
        ' PayVacationEntity's FN_ constants give the column names for all eleven pairs.
        AssertReads(Of PayVacationEntity)(PayVacationEntity.FN_ID, "ID", PayVacationEntity.FN_Year, "Year",
            PayVacationEntity.FN_EmployeeID, "EmployeeID", PayVacationEntity.FN_Note, "Note",
            PayVacationEntity.FN_PositionName, "PositionName", PayVacationEntity.FN_QuantityDay, "QuantityDay",
            PayVacationEntity.FN_Amount, "Amount", PayVacationEntity.FN_UpdateTime, "UpdateTime",
            PayVacationEntity.FN_UserID, "UserID", PayVacationEntity.FN_Status, "Status",
            PayVacationEntity.FN_RootID, "RootID")
        ' If Date is a Date property, its sample is the fixed base date plus 3 days in row 0 and
        ' plus 103 days in row 1.
        AssertReads(Of TimeSheetEntity)("ID", "ID", "Sign", "Sign", "Number", "Number", "Date", "Date",
            "UpdateTime", "UpdateTime", "UserID", "UserID", "Status", "Status", "RootID", "RootID")
        ' The _token members give the column names. Only the second string of each pair is matched
        ' to a property, so "CheckIn" finds the property whatever the member spelling.
        AssertReads(Of TimeSheetDetailEntity)(_token._ID, "ID", _token._TimeSheetID, "TimeSheetID",
            _token._EmployeeID, "EmployeeID", _token._PositionName, "PositionName", _token._Note, "Note",
            _token._Quantity, "Quantity", _token._Allowance2, "Allowance2", _token._Checkin, "CheckIn",
            _token._CheckOut, "CheckOut", _token._UpdateTime, "UpdateTime", _token._UserID, "UserID",
            _token._Advance, "Advance")
        AssertReads(Of TetBonusEntity)(_token._ID, "ID", _token._Year, "Year", _token._EmployeeID, "EmployeeID",
            _token._Note, "Note", _token._PositionName, "PositionName", _token._PeriodTestWork, "PeriodTestWork",
            _token._PeriodRealWork, "PeriodRealWork", _token._MonthlyBonus, "MonthlyBonus",
            _token._TotalBonus, "TotalBonus", _token._UpdateTime, "UpdateTime", _token._UserID, "UserID",
            _token._Status, "Status", _token._RootID, "RootID")
        ' This entity has no ID. All three columns, including SeniorityID and PositionID, are
        ' checked.
        AssertReads(Of NewYearRewardEntity)("SeniorityID", "SeniorityID", "PositionID", "PositionID",
            "Amount", "Amount")
        ' T1 to T7 and H1 to H7 take columns 4 to 17. H1 at column 11 expects 12 and 112 for a
        ' numeric type.
        AssertReads(Of SalaryTypeEntity)("ID", "ID", "Name", "Name", "Note", "Note",
            "NumberDateWorking", "NumberDateWorking", "T1", "T1", "T2", "T2", "T3", "T3", "T4", "T4", "T5", "T5",
            "T6", "T6", "T7", "T7", "H1", "H1", "H2", "H2", "H3", "H3", "H4", "H4", "H5", "H5", "H6", "H6",
            "H7", "H7")
        AssertReads(Of DeductionEntity)("ID", "ID", "Name", "Name", "Employee", "Employee",
            "EnterPrise", "EnterPrise", "Note", "Note")
        AssertReads(Of DeductionByTimeEntity)("ID", "ID", "ApplyDate", "ApplyDate", "Employee", "Employee",
            "EnterPrise", "EnterPrise", "UserID", "UserID")
        AssertReads(Of PositionEntity)(PositionEntity.FN_ID, "ID", PositionEntity.FN_Name, "Name",
            PositionEntity.FN_Note, "Note")
        AssertReads(Of SectionEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name", g.ar(1581552626), "Note",
            g.ar(1581553159), "UnitPriceSalary")
        ' The property is given as "sectionID". Because the lookup ignores case, it finds the
        ' property however its name is cased.
        AssertReads(Of SectionDetailEntity)("ID", "ID", "SectionID", "sectionID", "Note", "Note",
            "UnitPriceSalary", "UnitPriceSalary", "FromQty", "FromQty", "ToQty", "ToQty")
        ' FromMonth and ToMonth are columns 2 and 3, so numeric bounds expect 3 and 4 in row 0 and
        ' 103 and 104 in row 1.
        AssertReads(Of SenioritiesEntity)(g.ar(1581549708), "ID", g.ar(1581549701), "Name",
            g.ar(1581553239), "FromMonth", g.ar(1581553223), "ToMonth")
    End Sub
End Class
