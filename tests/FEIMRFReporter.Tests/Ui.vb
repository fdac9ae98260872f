<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new folder: the working folder (where the report's files land), the FE
''' stand-in's data folder and the SQL stand-in's Data Source, with My.Settings at its defaults.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "imrf-" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly Main As New Form1

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Environment.SetEnvironmentVariable("FE_API_DATA", Folder)
        For Each oProperty As Configuration.SettingsProperty In Settings.Properties
            Settings(oProperty.Name) = Convert.ChangeType(oProperty.DefaultValue, oProperty.PropertyType)
        Next
        Settings.DatabaseInstance = Folder
        Main.Show()
    End Sub

    ''' <summary>
    ''' Settings that the report runs with: deduction IMRF on plan RG01, overtime item OT, and Attr
    ''' NONE on the unused slots 21 to 40, which start blank.
    ''' </summary>
    Protected Sub ReportSettings()
        For i = 21 To 40
            Settings("Attr" & i) = "NONE"
        Next
        Settings.IMRFEmployerID = "012345"
        Settings.Deduct01 = "IMRF"
        Settings.Attr01 = "RG01"
        Settings.SL03OT01 = "OT"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    Friend ReadOnly Property Settings As FE_IMRF_Reporter.My.MySettings
        Get
            Return FE_IMRF_Reporter.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Runs the action. Each message box that it shows is closed and its text returned; a Setup
    ''' dialog that it opens is handed to onSetup, which must close it.
    ''' </summary>
    Protected Function Run(ByVal action As Action, Optional ByVal onSetup As Action(Of Setup) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim handled As New List(Of Form)
        ' Two timers, since a timer does not tick again while its own handler waits on a message box.
        Using boxes As New Timer With {.Interval = 20}, dialogs As New Timer With {.Interval = 20}
            AddHandler boxes.Tick, Sub()
                                       For Each oForm In Application.OpenForms.Cast(Of Form).ToArray()
                                           If oForm.GetType().Name = "MessageBoxForm" AndAlso Not handled.Contains(oForm) Then
                                               handled.Add(oForm)
                                               texts.Add(CStr(oForm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(oForm)))
                                               oForm.Close()
                                           End If
                                       Next
                                   End Sub
            AddHandler dialogs.Tick, Sub()
                                         For Each oSetup In Application.OpenForms.OfType(Of Setup).ToArray()
                                             If Not handled.Contains(oSetup) Then
                                                 handled.Add(oSetup)
                                                 onSetup(oSetup)
                                             End If
                                         Next
                                     End Sub
            boxes.Start()
            dialogs.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>Writes the FE stand-in's employees for database 0: "id,ssn" a line.</summary>
    Protected Sub FEEmployees(ParamArray lines() As String)
        File.WriteAllLines(Path.Combine(Folder, "employees0.txt"), lines)
    End Sub

    ''' <summary>Presses "Get SSN#s from FE" and returns the message boxes it showed.</summary>
    Protected Function LoadFromFE() As List(Of String)
        Return Run(Sub() Main.btnGetSSNsfromFE.PerformClick())
    End Function

    ''' <summary>Sets the month end and presses "Get IMRF Data from FE".</summary>
    Protected Function Report(ByVal monthEnd As Date) As List(Of String)
        Main.datetimePicker.Value = monthEnd
        Return Run(Sub() Main.btnGetIMRFData.PerformClick())
    End Function

    Protected Function OutputFiles() As String()
        Return Directory.GetFiles(Folder, "*IMRF_*")
    End Function

    ''' <summary>The filing's data rows, each cell as text.</summary>
    Protected Function Filing() As List(Of String())
        Dim rows As New List(Of String())
        Using oStream As New FileStream(Directory.GetFiles(Folder, "*Filing.xls").Single(), FileMode.Open)
            Dim oSheet = New HSSFWorkbook(oStream).GetSheetAt(0)
            For i = 1 To oSheet.LastRowNum
                rows.Add(oSheet.GetRow(i).Cells.Select(Function(c) c.ToString()).ToArray())
            Next
        End Using
        Return rows
    End Function

    ''' <summary>The filing row of that SSN and plan: wages and contributions.</summary>
    Protected Function FilingRow(ByVal ssn As String, ByVal plan As String) As String()
        Dim row = Filing().Single(Function(r) r(3) = ssn AndAlso r(6) = plan)
        Return {row(7), row(8)}
    End Function
End Class

''' <summary>The SQL stand-in's database, made from its schema.sql, and the payroll rows a test adds.</summary>
Public Class Payroll
    Private ReadOnly o_Connection As SqliteConnection
    Private ReadOnly o_Ids As New Dictionary(Of String, Long)

    Public Sub New(ByVal folder As String)
        o_Connection = New SqliteConnection("Data Source=" & Path.Combine(folder, "FE7Database"))
        o_Connection.Open()
        Exec(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")))
    End Sub

    Private Function Exec(ByVal sql As String, ParamArray values() As Object) As Long
        Using oCommand = o_Connection.CreateCommand()
            oCommand.CommandText = sql
            For i = 0 To values.Length - 1
                oCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            oCommand.ExecuteNonQuery()
            oCommand.CommandText = "SELECT last_insert_rowid()"
            Return CLng(oCommand.ExecuteScalar())
        End Using
    End Function

    Private Function Id(ByVal key As String, ByVal sql As String, ParamArray values() As Object) As Long
        If Not o_Ids.ContainsKey(key) Then o_Ids(key) = Exec(sql, values)
        Return o_Ids(key)
    End Function

    ''' <summary>
    ''' One calculation of the employee paid on payDate, with its gross pay and, for each item,
    ''' three values: the name, its record type (3 deduction, 2 pay) and its amount.
    ''' </summary>
    Public Sub Pay(ByVal empId As String, ByVal payDate As String, ByVal gross As Decimal, ParamArray items() As Object)
        Dim nameId = Id("N" & empId, "INSERT INTO NAME (KEYNAME, FIRSTNAME, GENDER) VALUES (@p0, 'Pat', 2)", "Name" & empId)
        Dim empKey = Id("E" & empId, "INSERT INTO PY7EMPLOYEES (USERDEFINEDID, EMPLOYEENAMEID) VALUES (@p0, @p1)", empId, nameId)
        Dim batch = Id("B" & payDate, "INSERT INTO PY7CALCBATCH (PAYDATE) VALUES (@p0)", payDate)
        Dim calc = Exec("INSERT INTO PY7CALCULATIONS (PY7EMPLOYEESID, PY7CALCBATCHID, PERIODENDDATE, GROSSPAY) VALUES (@p0, @p1, @p2, @p3)", empKey, batch, payDate, gross)
        For i = 0 To items.Length - 1 Step 3
            Dim comp = Id("C" & CStr(items(i)), "INSERT INTO PY7COMPTYPES (USERDEFINEDID, RECORDTYPE) VALUES (@p0, @p1)", items(i), items(i + 1))
            Dim empComp = Id("EC" & empId & "|" & CStr(items(i)), "INSERT INTO PY7EMPLOYEECOMPTYPES (PY7EMPLOYEESID, PY7COMPTYPESID) VALUES (@p0, @p1)", empKey, comp)
            Exec("INSERT INTO PY7ALLOCATIONS (PY7CALCULATIONSID, PY7EMPLOYEECOMPTYPESID, AMOUNT) VALUES (@p0, @p1, @p2)", calc, empComp, items(i + 2))
        Next
    End Sub
End Class
