''' <summary>One test a job, through Form1 as the program joins it.</summary>
Public Class JobTests
    Inherits UiTest

    ''' <summary>
    ''' OnCreateMainForm is protected, so reflection calls it on a fresh MyApplication. The test
    ''' then reads the nonpublic MainForm property declared on WindowsFormsApplicationBase to check
    ''' that the startup form is a Form1.
    ''' </summary>
    <Fact>
    Public Sub TheMainFormIsAForm1()
        Dim oApp As New FE_IMRF_Reporter.My.MyApplication
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(FE_IMRF_Reporter.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(oApp, Nothing)
        Assert.IsType(Of Form1)(GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(oApp))
    End Sub

    <Fact>
    Public Sub GetSSNsLoadsTheEmployeesAndCountsThoseWithNoSSN()
        ' C003 has nothing after its comma, so its SSN comes back as Nothing and it is the one
        ' counted in the status line. A successful load shows no message box.
        FEEmployees("A001,111-22-3333", "B002,444556666", "C003,")
        Assert.Empty(LoadFromFE())
        Assert.Equal("3 employee(s) retrieved from FE. 1 have no SSN.", Main.toolStripStatusLabel.Text)
    End Sub

    <Fact>
    Public Sub GetIMRFDataWritesTheMonthsCsvAndFiling()
        ReportSettings()
        Settings.Deduct02 = "VOL"
        Settings.Attr02 = "ECO1"
        FEEmployees("A001,111-22-3333", "B002,444556666")
        Dim db As New Payroll(Folder)
        ' A001 is paid twice in December at 2000 gross, with IMRF 145 and VOL 40 each time, so its
        ' RG01 row sums to 4000 and 290 and its ECO1 row to 4000 and 80. B002's January pay falls
        ' outside the month, which leaves its RG01 row at 1500 and 108.75.
        db.Pay("A001", "2020-12-01", 2000, "IMRF", 3, 145, "VOL", 3, 40, "REG", 2, 2000)
        db.Pay("A001", "2020-12-31", 2000, "IMRF", 3, 145, "VOL", 3, 40, "REG", 2, 2000)
        db.Pay("B002", "2020-12-11", 1500, "IMRF", 3, 108.75D, "REG", 2, 1500)
        db.Pay("B002", "2021-01-08", 1500, "IMRF", 3, 108.75D, "REG", 2, 1500)
        LoadFromFE()

        Assert.Empty(Report(#12/31/2020#))

        Assert.Equal("Task Complete.", Main.toolStripStatusLabel.Text)
        Dim csv = File.ReadAllLines(Directory.GetFiles(Folder, "*Intermediate.csv").Single())
        Assert.Equal(9, csv.Length)
        Assert.Contains(csv, Function(l) l.StartsWith("xx,12,2020,B002,ssn#,NameB002/ Pat,F,") AndAlso l.EndsWith(",12/11/2020,12/11/2020,1500,3,IMRF,RG01,108.75"))
        Assert.Equal(3, Filing().Count)
        Assert.Contains({"012345", "12", "2020", "111223333", "NameA001, Pat", "F", "RG01", "4000", "290"}, Filing())
        Assert.Equal({"4000", "80"}, FilingRow("111223333", "ECO1"))
        Assert.Equal({"1500", "108.75"}, FilingRow("444556666", "RG01"))
    End Sub
End Class
