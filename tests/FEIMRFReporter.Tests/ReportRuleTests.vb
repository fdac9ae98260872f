''' <summary>The rules and error paths that the two FE jobs rest on, through Form1: the FE button, then the report.</summary>
Public Class ReportRuleTests
    Inherits UiTest

    Private ReadOnly db As Payroll

    ''' <summary>
    ''' Each test starts with the report settings plus BONUS as the first excluded pay type. It also
    ''' creates the payroll database file in the test folder, because the SQL connection refuses to
    ''' open when that file is absent.
    ''' </summary>
    Public Sub New()
        ReportSettings()
        Settings.EXCLPAY01 = "BONUS"
        db = New Payroll(Folder)
    End Sub

    ''' <summary>
    ''' Each row breaks one setup rule through up to two settings. The last row leaves setup valid
    ''' and picks December 30, which is not a month end. In every case the single message box is the
    ''' whole result, and no IMRF_ file is written.
    ''' </summary>
    <Theory>
    <InlineData("Deduct01", "", "", "", "At least one deduction item must be specified in Setup.")>
    <InlineData("SL03OT01", "", "", "", "At least one overtime item must be specified in Setup.")>
    <InlineData("Deduct40", "IMRF", "Attr40", "SL03", "There was a duplication in the deduction types.  Please fix in Setup. Deduction isIMRF")>
    <InlineData("Deduct40", "IMRF", "Attr40", "NONE", "There is a duplication in the IMRF deduction in Setup.")>
    <InlineData("SL03OT10", "OT", "", "", "There is a duplication in the SL03 overtime items in Setup.")>
    <InlineData("EXCLPAY10", "BONUS", "", "", "There is a duplication in the Excluded Pay Type items in Setup.")>
    <InlineData("", "", "", "", "The Date specified must be the last day Of the month.")>
    Public Sub ASetupOrDateCheckShowsItsMessageAndWritesNoFiling(ByVal name1 As String, ByVal value1 As String, ByVal name2 As String, ByVal value2 As String, ByVal message As String)
        If name1 <> "" Then Settings(name1) = value1
        If name2 <> "" Then Settings(name2) = value2
        FEEmployees("A001,111-22-3333")
        db.Pay("A001", "2020-12-11", 2000, "IMRF", 3, 145)
        LoadFromFE()

        Assert.Equal({message}, Report(If(name1 = "", #12/30/2020#, #12/31/2020#)))

        Assert.Empty(OutputFiles())
    End Sub

    <Fact>
    Public Sub OnlySlotOneDeductionsAddGrossPayAndASecondPlanGetsItsOwnRowWithTheSameWages()
        ' IMRF on the 4th comes with 2000 gross and VOL on the 18th with 500, yet the ECO1 row is
        ' expected at 2000. Only the pay dates of the slot-one deduction add wages, and the second
        ' plan reuses them.
        Settings.Deduct02 = "VOL"
        Settings.Attr02 = "ECO1"
        FEEmployees("A001,111-22-3333")
        db.Pay("A001", "2020-12-04", 2000, "IMRF", 3, 145)
        db.Pay("A001", "2020-12-18", 500, "VOL", 3, 40)
        LoadFromFE()

        Report(#12/31/2020#)

        Assert.Equal({"2000", "145"}, FilingRow("111223333", "RG01"))
        Assert.Equal({"2000", "40"}, FilingRow("111223333", "ECO1"))
    End Sub

    <Fact>
    Public Sub WagesLoseNoneDeductionsExcludedPayAlwaysAndOvertimeOnlyForSL03InSlotOneOrTwo()
        Settings.Deduct02 = "IMRFSL"
        Settings.Attr02 = "SL03"
        Settings.Deduct03 = "UNION"
        FEEmployees("A001,111-22-3333", "B002,444-55-6666", "C003,777-88-9999")
        ' A001 ends at 1720: 2000 less UNION 30 and BONUS 250, with OT 300 kept because its plan
        ' is RG01. B002 and C003 lose OT 300 because slot two's IMRFSL is SL03, so 2000 becomes
        ' 1700, and C003's two IMRF amounts add to 145.
        db.Pay("A001", "2020-12-11", 2000, "IMRF", 3, 145, "UNION", 3, 30, "OT", 2, 300, "BONUS", 2, 250)
        db.Pay("B002", "2020-12-11", 2000, "IMRFSL", 3, 100, "OT", 2, 300)
        db.Pay("C003", "2020-12-04", 1000, "IMRF", 3, 72.5D)
        db.Pay("C003", "2020-12-18", 1000, "IMRF", 3, 72.5D, "IMRFSL", 3, 50, "OT", 2, 300)
        LoadFromFE()

        Report(#12/31/2020#)

        Assert.Equal({"1720", "145"}, FilingRow("111223333", "RG01"))
        Assert.Equal({"1700", "100"}, FilingRow("444556666", "SL03"))
        Assert.Equal({"1700", "145"}, FilingRow("777889999", "RG01"))
    End Sub

    <Fact>
    Public Sub ASlotOneVAStarPlanTakesTheThirdAndFourthCharactersOfSlotTwo()
        ' The expected plan VA01 joins VA with the 01 at the end of Attr01's RG01. Both rows carry
        ' the 2000 from the two 1000 pay dates, while VAIMRF's 50 and 50 give 100.
        Settings.Deduct02 = "VAIMRF"
        Settings.Attr02 = "VA*"
        FEEmployees("A001,111-22-3333")
        db.Pay("A001", "2020-12-04", 1000, "VAIMRF", 3, 50)
        db.Pay("A001", "2020-12-18", 1000, "VAIMRF", 3, 50, "IMRF", 3, 70)
        LoadFromFE()

        Report(#12/31/2020#)

        Assert.Equal({"2000", "100"}, FilingRow("111223333", "VA01"))
        Assert.Equal({"2000", "70"}, FilingRow("111223333", "RG01"))
    End Sub

    <Fact>
    Public Sub AFifthPlanForOneEmployeeStopsTheRun()
        ' Slots two to five get RG03, SL01, SL03 and ECO1, each on its own pay date from the 1st
        ' to the 4th. With IMRF's RG01 that gives A001 five plans.
        Dim plans = {"RG03", "SL01", "SL03", "ECO1"}
        For i = 0 To 3
            Settings("Deduct0" & (i + 2)) = "D" & plans(i)
            Settings("Attr0" & (i + 2)) = plans(i)
            db.Pay("A001", "2020-12-0" & (i + 1), 1000, "IMRF", 3, 70, "D" & plans(i), 3, 10)
        Next
        FEEmployees("A001,111-22-3333")
        LoadFromFE()

        Assert.Equal({"More that 4 plans per employee is not supported. See employee: A001"}, Report(#12/31/2020#))

        Assert.Empty(Directory.GetFiles(Folder, "*.xls"))
    End Sub

    <Fact>
    Public Sub TwoEmployeeIDsThatShareAnSSNAndAPlanAreFoldedIntoOneRow()
        ' The two IDs' SSNs differ only by dashes, so their amounts fold into one row: 2000 plus
        ' 500, and 145 plus 36.25.
        FEEmployees("A001,111-22-3333", "A002,111223333")
        db.Pay("A001", "2020-12-11", 2000, "IMRF", 3, 145)
        db.Pay("A002", "2020-12-11", 500, "IMRF", 3, 36.25D)
        LoadFromFE()

        Report(#12/31/2020#)

        Assert.Equal({"2500", "181.25"}, FilingRow("111223333", "RG01"))
    End Sub

    <Fact>
    Public Sub EmployeesWithNoSSNAreCountedAndEachFiledUnder999999999()
        FEEmployees("A001,", "B002,444-55-6666", "C003,")
        db.Pay("A001", "2020-12-11", 2000, "IMRF", 3, 145)
        db.Pay("C003", "2020-12-11", 1000, "IMRF", 3, 72.5D)

        Assert.Empty(LoadFromFE())
        Assert.Equal("3 employee(s) retrieved from FE. 2 have no SSN.", Main.toolStripStatusLabel.Text)
        Report(#12/31/2020#)

        ' B002 has no pay and so no row. The two employees with no SSN keep separate rows under
        ' 999999999, and the rows are sorted so the check does not depend on their order.
        Dim rows = Filing().Select(Function(r) String.Join(",", r(3), r(6), r(7), r(8))).OrderBy(Function(r) r).ToArray()
        Assert.Equal({"999999999,RG01,1000,72.5", "999999999,RG01,2000,145"}, rows)
    End Sub

    <Fact>
    Public Sub RowsOfEmployeesTheFELoadDidNotGiveAreShownAndLeftOutOfTheFiling()
        FEEmployees("A001,111-22-3333")
        db.Pay("A001", "2020-12-11", 2000, "IMRF", 3, 145)
        db.Pay("Z999", "2020-12-11", 1000, "IMRF", 3, 72.5D)

        ' Before any FE load no employee is known, so every payroll ID gets a message and the
        ' filing holds only its header row. After the load only Z999, absent from the FE file, is
        ' still reported.
        Assert.Equal({"Unable to retrieve FE IMRF for employee: A001", "Unable to retrieve FE IMRF for employee: Z999"}, Report(#12/31/2020#))
        Assert.Empty(Filing())
        LoadFromFE()
        Assert.Equal({"Unable to retrieve FE IMRF for employee: Z999"}, Report(#12/31/2020#))

        Assert.Equal("Task Complete.", Main.toolStripStatusLabel.Text)
        Assert.Equal({"2000", "145"}, FilingRow("111223333", "RG01"))
    End Sub

    <Fact>
    Public Sub ASecondRunInOneSessionFilesOnlyItsOwnMonth()
        FEEmployees("A001,111-22-3333", "B002,444-55-6666")
        db.Pay("A001", "2020-11-13", 1000, "IMRF", 3, 72.5D)
        db.Pay("B002", "2020-11-13", 1500, "IMRF", 3, 108.75D)
        db.Pay("A001", "2020-12-11", 2000, "IMRF", 3, 145)
        LoadFromFE()
        Report(#11/30/2020#)
        ' November's files are deleted so that the December filing is the only one that Filing
        ' finds. B002, paid only in November, must not reappear.
        Array.ForEach(OutputFiles(), AddressOf File.Delete)

        Report(#12/31/2020#)

        Assert.Equal({"2000", "145"}, FilingRow("111223333", "RG01"))
        Assert.Single(Filing())
    End Sub

    <Fact>
    Public Sub TheFELoadReportsARefusedInitAndNoEmployees()
        ' No employees0.txt exists yet, so Init returns False and the status line reports it
        ' without a message box. An empty file then initialises but yields no employees.
        Assert.Empty(LoadFromFE())
        Assert.Equal("API Initialization failed.", Main.toolStripStatusLabel.Text)

        FEEmployees()
        Assert.Equal({"NO employees were retrieved from FE."}, LoadFromFE())
        Assert.Equal("0 employee(s) retrieved from FE. 0 have no SSN.", Main.toolStripStatusLabel.Text)
    End Sub
End Class
