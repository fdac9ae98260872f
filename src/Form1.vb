' Builds a monthly spreadsheet of wages and contributions for each employee and plan code from
' payroll data, using two steps the user runs in order. The FE button reads each employee's
' user-defined ID and SSN through the FE API into the shared hashtable. The report button then
' queries the payroll database for one month, writes every returned row to an intermediate CSV,
' and folds the rows into basis and deduction totals on those same hashtable objects. The Deduct,
' Attr, SL03OT and EXCLPAY settings decide which compensation names feed a plan slot, which are
' taken out of the basis, and which plan code each name maps to. Records that share an SSN are
' then merged, and one Excel row is written for each filled plan slot of every employee with a
' nonzero basis. If the report runs before the FE button, the hashtable is empty and every
' returned row hits the unknown-employee message.
Imports System.Data.SqlClient

Public Class Form1
	''' <summary>
	''' Keyed by the FE user-defined employee ID and shared by both buttons. The FE button fills it,
	''' and the report adds plan codes and totals onto the same objects, clearing those of an
	''' earlier report run first.
	''' </summary>
	Dim ht As New Hashtable

	''' <summary>
	''' Opens an FE API session with the API key and the saved username, password and database
	''' number, then walks the employee collection. It stores one cIMRFEmployee per employee in ht,
	''' keyed by user-defined ID and holding only that ID and the SSN without dashes. ht is cleared
	''' first, so each run replaces the previous load and drops any report totals stored on the old
	''' objects. The report button depends on this load, because it looks up every payroll row in
	''' ht.
	''' </summary>
	Private Sub btnGetSSNsfromFE_Click(sender As Object, e As EventArgs) Handles btnGetSSNsfromFE.Click

		' Get all employees from FE, pulling just id and ssn.
		Dim oFE As AFNDotNetAPI.FE_API
		Dim oEmp As PYDotNetAPI.CPYEmployee
		Dim oEmps As PYDotNetAPI.CPYEmployees
		Dim s_emp_id As String
		Dim s_emp_ssn As String
		Dim oIMRFEmp As cIMRFEmployee
		Dim b_Initialized As Boolean

		oFE = New AFNDotNetAPI.FE_API
		oEmp = New PYDotNetAPI.CPYEmployee
		oEmps = New PYDotNetAPI.CPYEmployees


		' The wait cursor is set back to the arrow on both the failure exit and the normal end
		' below.
		Me.Cursor = Cursors.WaitCursor

		' Connect with FE with passed credentials.
		toolStripStatusLabel.Text = "Connecting with FE API."

		Try
			' If Init throws, the message box shows the reason and b_Initialized keeps its default
			' False, so control falls to the failure branch below instead of stopping here.
			b_Initialized = oFE.Init("API_KEY_PLACEHOLDER", My.Settings.FEUsername, My.Settings.FEPassword, My.Settings.DatabaseNo, "", AFNDotNetAPI.AppMode.amStandalone)
		Catch ex As Exception

			MessageBox.Show("FE Connection failed." & vbNewLine & ex.Message)

		End Try

		' Integer locals start at 0 in VB, so record_count needs no explicit reset before
		' counting.
		Dim record_count As Integer
		Dim no_ssn_count As Integer

		' Retrieve the employees through the session that the Init above opened.
		If b_Initialized Then

			statusMain.Text = "API Initialized."

			' Initialize employees collection object
			oEmps.Init(oFE.SessionContext, True)

			' Clearing before the loop lets the button be pressed again without Add failing on IDs
			' that are already present.
			ht.Clear()

			no_ssn_count = 0

			' The collection was initialised with the session from Init, so this loop runs only
			' after a successful Init.
			For Each oEmp In oEmps

				' The user-defined ID becomes the hashtable key, and the report matches its SQL
				' rows to it through emp.USERDEFINEDID, so both sources must hold the same text.
				s_emp_id = oEmp.Fields(PYDotNetAPI.EPYEMPLOYEESFields.PYEMPLOYEES_fld_USERDEFINEDID)
				' If reading the SSN field or stripping its dashes throws, 999999999 is stored
				' instead and counted in no_ssn_count.
				Try
					' Dashes are stripped so that SSNs stored with and without dashes compare
					' equal in the merge pass, which matches records on s_member_ssn.
					s_emp_ssn = oEmp.Fields(PYDotNetAPI.EPYEMPLOYEESFields.PYEMPLOYEES_fld_EMPLOYEESSN).Replace("-", "")
				Catch
					' Several employees can end up with this same fallback value, so it cannot
					' identify one person.
					s_emp_ssn = "999999999"
					no_ssn_count = no_ssn_count + 1
				End Try


				' Add entry in hashtable with pertinent member information captured.
				oIMRFEmp = New cIMRFEmployee

				oIMRFEmp.s_emp_id = s_emp_id
				oIMRFEmp.s_member_ssn = s_emp_ssn

				' Hashtable.Add throws on a key already present, so two FE employees with the same
				' user-defined ID stop the loop with an exception that is not caught here.
				ht.Add(s_emp_id, oIMRFEmp)

				' As we iterate, need to call CloseDown of the employee object to release its resources.
				oEmp.CloseDown()

				' This counts stored employees, including those given the fallback SSN.
				record_count = record_count + 1


			Next oEmp

			'Clean up allocated resources.
			oEmps.CloseDown()

		Else
			' Reached when Init returned False or threw; the cursor is reset here because Exit Sub
			' skips the reset below.
			toolStripStatusLabel.Text = "API Initialization failed."
			Me.Cursor = Cursors.Arrow
			Exit Sub
		End If

		Me.Cursor = Cursors.Arrow

		' For example, 120 stored employees with 3 fallbacks give "120 employee(s) retrieved from
		' FE. 3 have no SSN."
		toolStripStatusLabel.Text = record_count & " employee(s) retrieved from FE. " & no_ssn_count & " have no SSN."

		' An empty collection is not an error to this code, but the report would then find no
		' employee in ht.
		If record_count = 0 Then
			MessageBox.Show("NO employees were retrieved from FE.")

		End If

	End Sub

	''' <summary>
	''' Directory.CreateDirectory also creates any missing parent folders, so one call covers a
	''' nested path. Existing folders are left alone.
	''' </summary>
	Private Sub CreateFolderIfNeeded(ByVal s_Path)
		' Create the folder if it does not exist yet.
		If System.IO.Directory.Exists(s_Path) = False Then
			Call System.IO.Directory.CreateDirectory(s_Path)
		End If
	End Sub

	''' <summary>
	''' DateSerial treats day 0 as the last day of the month before, so asking for day 0 of month
	''' intMonth + 1 gives the last day of intMonth. Month 2 of a non-leap year gives day 28 of
	''' month 2. For month 12, month 13 rolls into month 1 of the next year, and day 0 then gives
	''' day 31 of month 12.
	''' </summary>
	Public Function GetLastDayOfMonth(ByVal intMonth, ByVal intYear) As Date
		' Determine the last day of a month as a date.
		Dim dteLastDayOfMonth As Date
		dteLastDayOfMonth = DateSerial(intYear, intMonth + 1, 0)
		Return dteLastDayOfMonth
	End Function

	''' <summary>
	''' Returns day 1 of the given month. Together with GetLastDayOfMonth, it bounds the PAYDATE
	''' range of the report query.
	''' </summary>
	Public Function GetFirstDayOfMonth(ByVal intMonth, ByVal intYear) As Date
		' Determine the first day of a month as a date.
		Dim dteFirstDayOfMonth As Date
		dteFirstDayOfMonth = DateSerial(intYear, intMonth, 1)
		Return dteFirstDayOfMonth
	End Function

	''' <summary>
	''' Maps a compensation-type name to its plan code by comparing it with every Deduct slot from
	''' 01 to 40 and returning the Attr setting of the matching slot. All 40 tests run without
	''' stopping, so if a name sits in more than one slot, the highest-numbered slot wins. The
	''' report refuses duplicate names before it calls this. A name found in no slot returns an
	''' empty string, and the report then assigns no plan slot to that row. An empty name matches
	''' every empty Deduct slot. For a NONE slot it returns "NONE", which reaches only the
	''' intermediate CSV, because such names are kept out of the deduction set.
	''' </summary>
	Public Function GetPlanName(ByVal s_CompName)

		GetPlanName = ""

		If My.Settings.Deduct01 = s_CompName Then
			GetPlanName = My.Settings.Attr01

		End If

		If My.Settings.Deduct02 = s_CompName Then
			GetPlanName = My.Settings.Attr02

		End If

		If My.Settings.Deduct03 = s_CompName Then
			GetPlanName = My.Settings.Attr03

		End If

		If My.Settings.Deduct04 = s_CompName Then
			GetPlanName = My.Settings.Attr04

		End If

		If My.Settings.Deduct05 = s_CompName Then
			GetPlanName = My.Settings.Attr05

		End If

		If My.Settings.Deduct06 = s_CompName Then
			GetPlanName = My.Settings.Attr06

		End If

		If My.Settings.Deduct07 = s_CompName Then
			GetPlanName = My.Settings.Attr07

		End If

		If My.Settings.Deduct08 = s_CompName Then
			GetPlanName = My.Settings.Attr08

		End If

		If My.Settings.Deduct09 = s_CompName Then
			GetPlanName = My.Settings.Attr09

		End If

		If My.Settings.Deduct10 = s_CompName Then
			GetPlanName = My.Settings.Attr10

		End If

		If My.Settings.Deduct11 = s_CompName Then
			GetPlanName = My.Settings.Attr11

		End If

		If My.Settings.Deduct12 = s_CompName Then
			GetPlanName = My.Settings.Attr12

		End If

		If My.Settings.Deduct13 = s_CompName Then
			GetPlanName = My.Settings.Attr13

		End If

		If My.Settings.Deduct14 = s_CompName Then
			GetPlanName = My.Settings.Attr14

		End If

		If My.Settings.Deduct15 = s_CompName Then
			GetPlanName = My.Settings.Attr15

		End If

		If My.Settings.Deduct16 = s_CompName Then
			GetPlanName = My.Settings.Attr16

		End If

		If My.Settings.Deduct17 = s_CompName Then
			GetPlanName = My.Settings.Attr17

		End If

		If My.Settings.Deduct18 = s_CompName Then
			GetPlanName = My.Settings.Attr18

		End If

		If My.Settings.Deduct19 = s_CompName Then
			GetPlanName = My.Settings.Attr19

		End If

		If My.Settings.Deduct20 = s_CompName Then
			GetPlanName = My.Settings.Attr20

		End If

		If My.Settings.Deduct21 = s_CompName Then
			GetPlanName = My.Settings.Attr21

		End If

		If My.Settings.Deduct22 = s_CompName Then
			GetPlanName = My.Settings.Attr22

		End If

		If My.Settings.Deduct23 = s_CompName Then
			GetPlanName = My.Settings.Attr23

		End If

		If My.Settings.Deduct24 = s_CompName Then
			GetPlanName = My.Settings.Attr24

		End If

		If My.Settings.Deduct25 = s_CompName Then
			GetPlanName = My.Settings.Attr25

		End If

		If My.Settings.Deduct26 = s_CompName Then
			GetPlanName = My.Settings.Attr26

		End If

		If My.Settings.Deduct27 = s_CompName Then
			GetPlanName = My.Settings.Attr27

		End If

		If My.Settings.Deduct28 = s_CompName Then
			GetPlanName = My.Settings.Attr28

		End If

		If My.Settings.Deduct29 = s_CompName Then
			GetPlanName = My.Settings.Attr29

		End If

		If My.Settings.Deduct30 = s_CompName Then
			GetPlanName = My.Settings.Attr30

		End If

		If My.Settings.Deduct31 = s_CompName Then
			GetPlanName = My.Settings.Attr31

		End If

		If My.Settings.Deduct32 = s_CompName Then
			GetPlanName = My.Settings.Attr32

		End If

		If My.Settings.Deduct33 = s_CompName Then
			GetPlanName = My.Settings.Attr33

		End If

		If My.Settings.Deduct34 = s_CompName Then
			GetPlanName = My.Settings.Attr34

		End If

		If My.Settings.Deduct35 = s_CompName Then
			GetPlanName = My.Settings.Attr35

		End If

		If My.Settings.Deduct36 = s_CompName Then
			GetPlanName = My.Settings.Attr36

		End If

		If My.Settings.Deduct37 = s_CompName Then
			GetPlanName = My.Settings.Attr37

		End If

		If My.Settings.Deduct38 = s_CompName Then
			GetPlanName = My.Settings.Attr38

		End If

		If My.Settings.Deduct39 = s_CompName Then
			GetPlanName = My.Settings.Attr39

		End If

		If My.Settings.Deduct40 = s_CompName Then
			GetPlanName = My.Settings.Attr40

		End If

	End Function

	''' <summary>
	''' Joins every non-empty Deduct setting, in slot order, into a comma-separated list of
	''' single-quoted names. A comma is added only once something is already in the list, so the
	''' result has no leading or trailing comma. For example, Deduct01 A, an empty Deduct02 and
	''' Deduct03 B give 'A','B'. If all 40 slots are empty, the result is an empty string. The
	''' report only tests the length of the result, to require at least one deduction.
	''' </summary>
	Public Function BuildDeductionList()

		BuildDeductionList = ""

		If Len(My.Settings.Deduct01) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct01 + "'"

		End If

		If Len(My.Settings.Deduct02) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct02 + "'"

		End If

		If Len(My.Settings.Deduct03) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct03 + "'"

		End If

		If Len(My.Settings.Deduct04) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct04 + "'"

		End If

		If Len(My.Settings.Deduct05) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct05 + "'"

		End If

		If Len(My.Settings.Deduct06) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct06 + "'"

		End If

		If Len(My.Settings.Deduct07) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct07 + "'"

		End If

		If Len(My.Settings.Deduct08) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct08 + "'"

		End If

		If Len(My.Settings.Deduct09) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct09 + "'"

		End If

		If Len(My.Settings.Deduct10) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct10 + "'"

		End If

		If Len(My.Settings.Deduct11) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct11 + "'"

		End If

		If Len(My.Settings.Deduct12) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct12 + "'"

		End If

		If Len(My.Settings.Deduct13) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct13 + "'"

		End If

		If Len(My.Settings.Deduct14) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct14 + "'"

		End If

		If Len(My.Settings.Deduct15) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct15 + "'"

		End If

		If Len(My.Settings.Deduct16) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct16 + "'"

		End If

		If Len(My.Settings.Deduct17) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct17 + "'"

		End If

		If Len(My.Settings.Deduct18) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct18 + "'"

		End If

		If Len(My.Settings.Deduct19) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct19 + "'"

		End If

		If Len(My.Settings.Deduct20) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct20 + "'"

		End If

		If Len(My.Settings.Deduct21) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct21 + "'"

		End If

		If Len(My.Settings.Deduct22) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct22 + "'"

		End If

		If Len(My.Settings.Deduct23) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct23 + "'"

		End If

		If Len(My.Settings.Deduct24) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct24 + "'"

		End If

		If Len(My.Settings.Deduct25) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct25 + "'"

		End If

		If Len(My.Settings.Deduct26) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct26 + "'"

		End If

		If Len(My.Settings.Deduct27) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct27 + "'"

		End If

		If Len(My.Settings.Deduct28) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct28 + "'"

		End If

		If Len(My.Settings.Deduct29) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct29 + "'"

		End If

		If Len(My.Settings.Deduct30) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct30 + "'"

		End If

		If Len(My.Settings.Deduct31) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct31 + "'"

		End If

		If Len(My.Settings.Deduct32) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct32 + "'"

		End If

		If Len(My.Settings.Deduct33) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct33 + "'"

		End If

		If Len(My.Settings.Deduct34) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct34 + "'"

		End If

		If Len(My.Settings.Deduct35) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct35 + "'"

		End If

		If Len(My.Settings.Deduct36) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct36 + "'"

		End If

		If Len(My.Settings.Deduct37) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct37 + "'"

		End If

		If Len(My.Settings.Deduct38) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct38 + "'"

		End If

		If Len(My.Settings.Deduct39) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct39 + "'"

		End If

		If Len(My.Settings.Deduct40) <> 0 Then
			If Len(BuildDeductionList) > 0 Then
				BuildDeductionList = BuildDeductionList + ","

			End If

			BuildDeductionList = BuildDeductionList + "'" + My.Settings.Deduct40 + "'"

		End If

	End Function

	''' <summary>
	''' Uses the same construction as BuildDeductionList over the ten SL03OT settings. An empty
	''' result makes the report refuse to run.
	''' </summary>
	Public Function BuildOverTimeList()
		BuildOverTimeList = ""

		If Len(My.Settings.SL03OT01) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT01 + "'"

		End If

		If Len(My.Settings.SL03OT02) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT02 + "'"

		End If

		If Len(My.Settings.SL03OT03) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT03 + "'"

		End If

		If Len(My.Settings.SL03OT04) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT04 + "'"

		End If

		If Len(My.Settings.SL03OT05) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT05 + "'"

		End If

		If Len(My.Settings.SL03OT06) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT06 + "'"

		End If

		If Len(My.Settings.SL03OT07) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT07 + "'"

		End If

		If Len(My.Settings.SL03OT08) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT08 + "'"

		End If

		If Len(My.Settings.SL03OT09) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT09 + "'"

		End If

		If Len(My.Settings.SL03OT10) <> 0 Then
			If Len(BuildOverTimeList) > 0 Then
				BuildOverTimeList = BuildOverTimeList + ","

			End If

			BuildOverTimeList = BuildOverTimeList + "'" + My.Settings.SL03OT10 + "'"

		End If

	End Function

	''' <summary>
	''' Uses the same construction over the ten EXCLPAY settings; for example, two filled slots give
	''' 'X','Y', and all empty slots give an empty string.
	''' </summary>
	Public Function BuildPayExclList()
		BuildPayExclList = ""

		If Len(My.Settings.EXCLPAY01) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY01 + "'"

		End If

		If Len(My.Settings.EXCLPAY02) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY02 + "'"

		End If

		If Len(My.Settings.EXCLPAY03) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY03 + "'"

		End If

		If Len(My.Settings.EXCLPAY04) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY04 + "'"

		End If

		If Len(My.Settings.EXCLPAY05) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY05 + "'"

		End If

		If Len(My.Settings.EXCLPAY06) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY06 + "'"

		End If

		If Len(My.Settings.EXCLPAY07) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY07 + "'"

		End If

		If Len(My.Settings.EXCLPAY08) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY08 + "'"

		End If

		If Len(My.Settings.EXCLPAY09) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY09 + "'"

		End If

		If Len(My.Settings.EXCLPAY10) <> 0 Then
			If Len(BuildPayExclList) > 0 Then
				BuildPayExclList = BuildPayExclList + ","

			End If

			BuildPayExclList = BuildPayExclList + "'" + My.Settings.EXCLPAY10 + "'"

		End If

	End Function

	''' <summary>
	''' Returns True when the file is absent or was deleted. Returns False when File.Delete throws,
	''' which is how a file held open by another program, such as Excel, shows up to the caller.
	''' </summary>
	Private Function DeleteFileIfExists(ByVal s_File)

		DeleteFileIfExists = True

		' Delete the output file if it exists.

		If Not System.IO.File.Exists(s_File) Then
			DeleteFileIfExists = True

		Else
			' Remove that file
			Try
				IO.File.Delete(s_File)
			Catch ex As Exception
				DeleteFileIfExists = False
			End Try

		End If

	End Function

	''' <summary>
	''' Runs the monthly report from the current settings and the employees loaded by the FE button.
	''' The steps run in this order: validate and load the setting lists, check that the picked date
	''' is a month end, prove both output files can be written, query one month of payroll rows,
	''' write them to the intermediate CSV while folding them into per-employee totals on the ht
	''' objects, merge records that share an SSN, and write the Excel filing. Any validation failure
	''' exits before the database is touched.
	''' </summary>
	Private Sub btnGetIMRFData_Click(sender As Object, e As EventArgs) Handles btnGetIMRFData.Click

		Dim b_UseSQLAuthentication As Boolean
		Dim s_ConnectString

		' Variables to handle SQL database
		Dim oSQLConnection As SqlConnection
		Dim oSQLCommand As SqlCommand
		Dim oSQLReader As SqlDataReader

		' Data Variables - To hold returned values from SQL query.
		Dim s_EmployerID As String
		Dim i_report_month As Integer
		Dim i_report_year As Integer
		Dim s_emp_id As String
		Dim s_emp_ssn As String
		Dim s_member_name As String
		Dim s_member_gender As String
		' Declared Decimal but filled by GetInt32 from the calculation ID column; the integer
		' widens to Decimal without loss.
		Dim s_PY7CALCULATIONSID As Decimal
		Dim s_PERIODENDDATE As String
		Dim s_PAYDATE As String
		Dim s_GROSSPAY As Decimal
		Dim s_RECORDTYPE As Byte
		Dim s_COMPNAME As String
		Dim s_plan_code As String
		Dim s_AMOUNT As Decimal

		' Variables for IMRF Participant work file.
		Dim oEmpFile As System.IO.StreamWriter
		Dim oConsoFile As System.IO.StreamWriter

		Dim s_curr_employee As String
		' True until the first row of a known employee, so that row sets the current employee
		' without triggering a flush.
		Dim b_new_emp As Boolean

		Dim d_MonthEndDate As Date
		Dim d_MonthStartDate As Date


		Dim s_CheckFile
		Dim s_OutputExcelFile
		Dim s_OutputFolder

		Dim oEmp As cIMRFEmployee
		Dim o_TempEmp As cIMRFEmployee
		Dim o_CompareEmp As cIMRFEmployee

		' The employer ID goes into both file names and column 1 of every Excel row. The query's
		' own employer column is a constant and reaches only the CSV.
		Dim s_EmployerIDNbr As String = My.Settings.IMRFEmployerID
		' Holds the running basis of the employee whose rows are being read. It is written to
		' m_basis only when the employee changes and after the last row.
		Dim d_employee_total_basis As Decimal
		Dim d_employee_ded_amt As Decimal
		Dim i_CompTypeNbr
		Dim s_plan_code_tmp As String

		' Dictionary to hold deductions
		Dim ht_FEDeductions As New Hashtable
		' ht_FEDeductions holds the Deduct names whose Attr is not NONE and decides which
		' deduction rows feed a plan slot. ht_AllDeductions holds every non-empty Deduct name and
		' feeds the query's IN list.
		Dim ht_AllDeductions As New Hashtable
		' Holds the overtime names taken out of the basis only for SL03 members, and the pay types
		' that are always taken out. Both tables use the name as key and value and serve only as
		' sets.
		Dim ht_OverTimes As New Hashtable
		Dim ht_PayExclusions As New Hashtable

		Dim s_DeductKey As String

		Dim iRow As Object
		Dim xlApp As Microsoft.Office.Interop.Excel.Application
		Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
		Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
		' Receives System.Reflection.Missing.Value, which is passed for every optional COM
		' argument left at Excel's default.
		Dim missing As Object


		' Each call rebuilds the string from settings; only whether it is empty matters here.
		If Len(BuildDeductionList) = 0 Then
			MessageBox.Show("At least one deduction item must be specified in Setup.")
			Exit Sub

		End If

		If Len(BuildOverTimeList) = 0 Then
			MessageBox.Show("At least one overtime item must be specified in Setup.")
			Exit Sub

		End If

		' s_DeductKey is set before each Add, so that when Add throws on a duplicate, the catch
		' can name the offending key.
		s_DeductKey = ""

		Try
			' Empty Deduct slots are not skipped in this block. An empty name is therefore added
			' whenever its Attr is not NONE, and a second such slot is reported as a duplicate.
			s_DeductKey = My.Settings.Deduct01
			If Not My.Settings.Attr01 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct02
			If Not My.Settings.Attr02 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct03
			If Not My.Settings.Attr03 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct04
			If Not My.Settings.Attr04 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct05
			If Not My.Settings.Attr05 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct06
			If Not My.Settings.Attr06 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct07
			If Not My.Settings.Attr07 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct08
			If Not My.Settings.Attr08 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct09
			If Not My.Settings.Attr09 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct10
			If Not My.Settings.Attr10 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct11
			If Not My.Settings.Attr11 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct12
			If Not My.Settings.Attr12 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct13
			If Not My.Settings.Attr13 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct14
			If Not My.Settings.Attr14 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct15
			If Not My.Settings.Attr15 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct16
			If Not My.Settings.Attr16 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct17
			If Not My.Settings.Attr17 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct18
			If Not My.Settings.Attr18 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct19
			If Not My.Settings.Attr19 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct20
			If Not My.Settings.Attr20 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct21
			If Not My.Settings.Attr21 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct22
			If Not My.Settings.Attr22 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct23
			If Not My.Settings.Attr23 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct24
			If Not My.Settings.Attr24 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct25
			If Not My.Settings.Attr25 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct26
			If Not My.Settings.Attr26 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct27
			If Not My.Settings.Attr27 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct28
			If Not My.Settings.Attr28 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct29
			If Not My.Settings.Attr29 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct30
			If Not My.Settings.Attr30 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct31
			If Not My.Settings.Attr31 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct32
			If Not My.Settings.Attr32 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct33
			If Not My.Settings.Attr33 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct34

			If Not My.Settings.Attr34 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct35
			If Not My.Settings.Attr35 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct36
			If Not My.Settings.Attr36 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct37
			If Not My.Settings.Attr37 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)

			End If
			s_DeductKey = My.Settings.Deduct38
			If Not My.Settings.Attr38 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct39
			If Not My.Settings.Attr39 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
			s_DeductKey = My.Settings.Deduct40
			If Not My.Settings.Attr40 = "NONE" Then
				ht_FEDeductions.Add(s_DeductKey, s_DeductKey)
			End If
		Catch ex As Exception
			' Any failed Add lands here, and the run stops before the other lists are checked.
			MessageBox.Show("There was a duplication in the deduction types.  Please fix in Setup. Deduction is" + s_DeductKey)
			Exit Sub
		End Try

		' Load the hash table ht_AllDeductions with every deduction named in Setup.

		' test for duplications in IMRF deductions
		Try
			' Unlike the block above, this one skips empty slots and ignores Attr, so a name is
			' checked for duplicates even when its Attr is NONE.
			If Len(My.Settings.Deduct01) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct01, My.Settings.Deduct01)
			End If
			If Len(My.Settings.Deduct02) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct02, My.Settings.Deduct02)
			End If
			If Len(My.Settings.Deduct03) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct03, My.Settings.Deduct03)
			End If
			If Len(My.Settings.Deduct04) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct04, My.Settings.Deduct04)
			End If
			If Len(My.Settings.Deduct05) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct05, My.Settings.Deduct05)
			End If
			If Len(My.Settings.Deduct06) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct06, My.Settings.Deduct06)
			End If
			If Len(My.Settings.Deduct07) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct07, My.Settings.Deduct07)
			End If
			If Len(My.Settings.Deduct08) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct08, My.Settings.Deduct08)
			End If
			If Len(My.Settings.Deduct09) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct09, My.Settings.Deduct09)
			End If
			If Len(My.Settings.Deduct10) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct10, My.Settings.Deduct10)
			End If
			If Len(My.Settings.Deduct11) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct11, My.Settings.Deduct11)
			End If
			If Len(My.Settings.Deduct12) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct12, My.Settings.Deduct12)
			End If
			If Len(My.Settings.Deduct13) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct13, My.Settings.Deduct13)
			End If
			If Len(My.Settings.Deduct14) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct14, My.Settings.Deduct14)
			End If
			If Len(My.Settings.Deduct15) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct15, My.Settings.Deduct15)
			End If
			If Len(My.Settings.Deduct16) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct16, My.Settings.Deduct16)
			End If
			If Len(My.Settings.Deduct17) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct17, My.Settings.Deduct17)
			End If
			If Len(My.Settings.Deduct18) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct18, My.Settings.Deduct18)
			End If
			If Len(My.Settings.Deduct19) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct19, My.Settings.Deduct19)
			End If
			If Len(My.Settings.Deduct20) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct20, My.Settings.Deduct20)
			End If
			If Len(My.Settings.Deduct21) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct21, My.Settings.Deduct21)
			End If
			If Len(My.Settings.Deduct22) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct22, My.Settings.Deduct22)
			End If
			If Len(My.Settings.Deduct23) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct23, My.Settings.Deduct23)
			End If
			If Len(My.Settings.Deduct24) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct24, My.Settings.Deduct24)
			End If
			If Len(My.Settings.Deduct25) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct25, My.Settings.Deduct25)
			End If
			If Len(My.Settings.Deduct26) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct26, My.Settings.Deduct26)
			End If
			If Len(My.Settings.Deduct27) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct27, My.Settings.Deduct27)
			End If
			If Len(My.Settings.Deduct28) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct28, My.Settings.Deduct28)
			End If
			If Len(My.Settings.Deduct29) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct29, My.Settings.Deduct29)
			End If
			If Len(My.Settings.Deduct30) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct30, My.Settings.Deduct30)
			End If
			If Len(My.Settings.Deduct31) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct31, My.Settings.Deduct31)
			End If
			If Len(My.Settings.Deduct32) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct32, My.Settings.Deduct32)
			End If
			If Len(My.Settings.Deduct33) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct33, My.Settings.Deduct33)
			End If
			If Len(My.Settings.Deduct34) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct34, My.Settings.Deduct34)
			End If
			If Len(My.Settings.Deduct35) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct35, My.Settings.Deduct35)
			End If
			If Len(My.Settings.Deduct36) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct36, My.Settings.Deduct36)
			End If
			If Len(My.Settings.Deduct37) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct37, My.Settings.Deduct37)
			End If
			If Len(My.Settings.Deduct38) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct38, My.Settings.Deduct38)
			End If
			If Len(My.Settings.Deduct39) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct39, My.Settings.Deduct39)
			End If
			If Len(My.Settings.Deduct40) > 0 Then
				ht_AllDeductions.Add(My.Settings.Deduct40, My.Settings.Deduct40)
			End If
		Catch
			MessageBox.Show("There is a duplication in the IMRF deduction in Setup.")
			Exit Sub
		End Try

		Try
			' Loads the overtime names used with the SL03 plan check; a duplicate among the ten
			' slots stops the run.
			If Len(My.Settings.SL03OT01) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT01, My.Settings.SL03OT01)
			End If
			If Len(My.Settings.SL03OT02) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT02, My.Settings.SL03OT02)
			End If
			If Len(My.Settings.SL03OT03) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT03, My.Settings.SL03OT03)
			End If
			If Len(My.Settings.SL03OT04) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT04, My.Settings.SL03OT04)
			End If
			If Len(My.Settings.SL03OT05) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT05, My.Settings.SL03OT05)
			End If
			If Len(My.Settings.SL03OT06) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT06, My.Settings.SL03OT06)
			End If
			If Len(My.Settings.SL03OT07) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT07, My.Settings.SL03OT07)
			End If
			If Len(My.Settings.SL03OT08) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT08, My.Settings.SL03OT08)
			End If
			If Len(My.Settings.SL03OT09) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT09, My.Settings.SL03OT09)
			End If
			If Len(My.Settings.SL03OT10) > 0 Then
				ht_OverTimes.Add(My.Settings.SL03OT10, My.Settings.SL03OT10)
			End If
		Catch ex As Exception
			MessageBox.Show("There is a duplication in the SL03 overtime items in Setup.")
			Exit Sub
		End Try


		' Load the hash table ht_PayExclusions with excluded pay types.
		Try

			' Loads the excluded pay types; a compensation row whose name is in this set is always
			' taken out of the basis.
			If Len(My.Settings.EXCLPAY01) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY01, My.Settings.EXCLPAY01)
			End If
			If Len(My.Settings.EXCLPAY02) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY02, My.Settings.EXCLPAY02)
			End If
			If Len(My.Settings.EXCLPAY03) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY03, My.Settings.EXCLPAY03)
			End If
			If Len(My.Settings.EXCLPAY04) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY04, My.Settings.EXCLPAY04)
			End If
			If Len(My.Settings.EXCLPAY05) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY05, My.Settings.EXCLPAY05)
			End If
			If Len(My.Settings.EXCLPAY06) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY06, My.Settings.EXCLPAY06)
			End If
			If Len(My.Settings.EXCLPAY07) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY07, My.Settings.EXCLPAY07)
			End If
			If Len(My.Settings.EXCLPAY08) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY08, My.Settings.EXCLPAY08)
			End If
			If Len(My.Settings.EXCLPAY09) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY09, My.Settings.EXCLPAY09)
			End If
			If Len(My.Settings.EXCLPAY10) > 0 Then
				ht_PayExclusions.Add(My.Settings.EXCLPAY10, My.Settings.EXCLPAY10)

			End If
		Catch ex As Exception
			MessageBox.Show("There is a duplication in the Excluded Pay Type items in Setup.")
			Exit Sub
		End Try


		' Determine output folder to use.
		s_OutputFolder = "c:\ProgramData\FE IMRF Reporter"

		' Determine last date of month for use in filtering data.
		d_MonthEndDate = GetLastDayOfMonth(Month(datetimePicker.Text), Year(datetimePicker.Text))

		' Verify that month end date is the last date of the month.
		If Not datetimePicker.Text = d_MonthEndDate Then
			' Reached when the picked day differs from the month end computed above. For example,
			' day 15 of a 30-day month fails and day 30 passes.
			MessageBox.Show("The Date specified must be the last day Of the month.")
			Exit Sub

		End If

		' The start and end dates both come from the picker's month and year, so the query covers
		' the whole calendar month.
		d_MonthStartDate = GetFirstDayOfMonth(Month(datetimePicker.Text), Year(datetimePicker.Text))

		' Create IMRF folders if they do not exist.
		Call CreateFolderIfNeeded(s_OutputFolder)


		' Define name of intermediate file to hold data and ensure it can be open for writing.
		s_CheckFile = "IMRF_" & s_EmployerIDNbr & "_" & d_MonthStartDate & "_" & d_MonthEndDate & "_" & "Intermediate" & ".csv"
		' Dates are joined in the current culture's short date form. Replacing slashes with dashes
		' keeps the result a single file name, because a slash would read as a folder separator.
		s_CheckFile = s_CheckFile.Replace("/", "-")

		toolStripStatusLabel.Text = "Confirming output files writable."

		Try
			' Opening with append set to False creates or truncates the file. It is closed at
			' once, because this only proves the path is writable before any database work.
			oEmpFile = My.Computer.FileSystem.OpenTextFileWriter(s_OutputFolder & "\" & s_CheckFile, False)
		Catch
			MessageBox.Show("Could Not open Intermediate file For writing" & s_OutputFolder & " \ " & s_CheckFile)
			Exit Sub
		End Try

		oEmpFile.Close()


		' The .xls extension matches the xlWorkbookNormal format that SaveAs uses at the end.
		s_OutputExcelFile = "IMRF_" & s_EmployerIDNbr & "_" & d_MonthStartDate & "_" & d_MonthEndDate & "_" & "Filing" & ".xls"
		s_OutputExcelFile = s_OutputExcelFile.Replace("/", "-")

		' An existing filing from an earlier run is removed first. A failed delete usually means
		' the workbook is still open.
		If DeleteFileIfExists(s_OutputFolder & "\" & s_OutputExcelFile) = False Then
			MessageBox.Show("The output excel file cannot be opened for output: " & s_OutputFolder & "\" & s_OutputExcelFile & vbNewLine & " Is it open in Excel?")
			Exit Sub
		End If

		' Open Future reporting file for writing.
		Try
			' Creating the file proves the folder accepts a new file of this name. The empty file
			' is closed and deleted again at once, so SaveAs later writes to a path where no file
			' exists.
			oConsoFile = My.Computer.FileSystem.OpenTextFileWriter(s_OutputFolder & "\" & s_OutputExcelFile, False)
		Catch
			MessageBox.Show("Could Not open Filing file For writing:" & s_OutputFolder & " \ " & s_OutputExcelFile)
			Exit Sub
		End Try

		oConsoFile.Close()

		toolStripStatusLabel.Text = "Deleting old output files."


		' Removes the empty file created just above.
		If DeleteFileIfExists(s_OutputFolder & "\" & s_OutputExcelFile) = False Then
			MessageBox.Show("The output excel file cannot be opened for output: " & s_OutputFolder & "\" & s_OutputExcelFile & vbNewLine & " Is it open in Excel?")
			Exit Sub
		End If

		toolStripStatusLabel.Text = "Query Started."

		' create database connected object
		Try
			' Determine connection string.
			s_ConnectString = ""
			' The checkbox setting chooses Windows integrated security or a SQL login from the
			' saved credentials. Both connection strings set a 75-second connection timeout.
			b_UseSQLAuthentication = My.Settings.chkUseSQLAuthentication

			If b_UseSQLAuthentication = False Then
				s_ConnectString = "Initial Catalog=" & My.Settings.Database & ";" & "Data Source=" & My.Settings.DatabaseInstance & ";" & "Integrated Security=SSPI;Connection Timeout=75;"

			ElseIf b_UseSQLAuthentication = True Then
				s_ConnectString = "Initial Catalog=" & My.Settings.Database & ";" & "Data Source=" & My.Settings.DatabaseInstance & ";" & "Uid=" & My.Settings.SQLUserName & ";" & "Pwd=" & My.Settings.SQLUserPassword & "; " & "Connection Timeout=75;"
			End If

			' Create Connection
			oSQLConnection = New SqlConnection(s_ConnectString)
			' Open the connection
			oSQLConnection.Open()
		Catch ex As Exception
			' Any failure while building or opening the connection stops the run. By this point,
			' the only output written is the empty intermediate file.
			MessageBox.Show("SQL Database Connection failed.")
			MessageBox.Show(ex.Message)
			Exit Sub
		End Try

		' Build SQL Command object with query call
		oSQLCommand = oSQLConnection.CreateCommand()

		' Pass each deduction item to the query as a parameter.
		Dim s_DeductParams As String = ""
		' Names are numbered in the hashtable's enumeration order, which is unspecified, but order
		' does not matter inside IN.
		Dim i_ParamNbr As Integer = 0
		' The IN list is built from ht_AllDeductions, which holds every non-empty Deduct slot,
		' including those whose Attr is NONE. So NONE items are still fetched and handled by the
		' Else branch of the type 3 case. Each name goes in as its own parameter; two items give
		' "@Deduct0,@Deduct1".
		For Each s_DeductName As Object In ht_AllDeductions.Keys
			If i_ParamNbr > 0 Then
				s_DeductParams = s_DeductParams & ","
			End If
			s_DeductParams = s_DeductParams & "@Deduct" & i_ParamNbr
			oSQLCommand.Parameters.AddWithValue("@Deduct" & i_ParamNbr, s_DeductName)
			i_ParamNbr = i_ParamNbr + 1
		Next

		' Returns one row per allocation in the month. For each employee calculation with a pay
		' date in range, it returns each allocation whose employee comp type is either a type 3
		' item named in the list or any type 2 item. The WHERE tests on calcbatch, comptype and
		' alloc drop rows where those left joins found nothing. Columns 0, 4 and 13 are constants,
		' so the CSV shows those literals, and plan_code is taken from GetPlanName instead.
		' Sorting by employee, period end and record type descending keeps each employee's rows
		' together and puts type 3 rows ahead of type 2 rows of the same period end.
		oSQLCommand.CommandText = "Select 'xx' as 'employer_nbr', " &
			"DatePart(mm, calcbatch.PAYDATE) As report_month, " &
			"DatePart(yyyy, calcbatch.PAYDATE) As report_year, " &
			"emp.USERDEFINEDID as 'emp id', " &
			"'ssn#' as 'member_ssn', " &
			"name.KEYNAME + ', ' + name.FIRSTNAME  as 'member_name', " &
			"Case when name.GENDER = 1 then 'M' " &
			"when name.GENDER = 2 then 'F' " &
			"Else 'Other' End As 'member_gender', " &
			"calc.PY7CALCULATIONSID, " &
			"Convert(VARCHAR(10), calc.PERIODENDDATE, 101) as 'PERIODENDDATE', " &
			"Convert(VARCHAR(10), calcbatch.PAYDATE, 101) As 'PAYDATE', " &
			"calc.GROSSPAY, comptype.RECORDTYPE, comptype.USERDEFINEDID as 'COMPNAME', '' As 'plan_code', " &
			"alloc.amount as 'amount' " &
			"From PY7EMPLOYEES emp " &
			"Left Join PY7EMPLOYEECOMPTYPES empcomp " &
			"on emp.PY7EMPLOYEESID = empcomp.PY7EMPLOYEESID " &
			"Left Join PY7CALCULATIONS calc " &
			"on emp.PY7EMPLOYEESID = calc.PY7EMPLOYEESID	" &
			"Left Join PY7ALLOCATIONS alloc " &
			"on calc.PY7CALCULATIONSID = alloc.PY7CALCULATIONSID " &
			"Left Join PY7COMPTYPES comptype " &
			"on empcomp.PY7COMPTYPESID = comptype.PY7COMPTYPESID " &
			"Left Join PY7CALCBATCH calcbatch " &
			"on calcbatch.PY7CALCBATCHID = calc.PY7CALCBATCHID	" &
			"Left Join NAME name " &
			"on NAME.NAMEID = emp.EMPLOYEENAMEID " &
			"where calcbatch.PAYDATE >= @MonthStartDate " &
			"and calcbatch.PAYDATE <= @MonthEndDate " &
			"and ((comptype.RECORDTYPE = 3 " &
			"And comptype.USERDEFINEDID in (" & s_DeductParams & ")) " &
			"Or comptype.RECORDTYPE = 2)	" &
			"And alloc.PY7EMPLOYEECOMPTYPESID = empcomp.PY7EMPLOYEECOMPTYPESID " &
			"order by emp.USERDEFINEDID, calc.PERIODENDDATE, comptype.RECORDTYPE desc"

		' Both dates are passed as Date parameters, so the range does not depend on how dates are
		' formatted as text.
		oSQLCommand.Parameters.AddWithValue("@MonthStartDate", d_MonthStartDate)
		oSQLCommand.Parameters.AddWithValue("@MonthEndDate", d_MonthEndDate)

		' Execute query
		oSQLReader = oSQLCommand.ExecuteReader()

		' Verify that data was returned.
		If Not oSQLReader.HasRows Then
			' For an empty month, the intermediate file stays empty from the writability check and
			' no workbook is produced.
			MessageBox.Show("No data matched date criteria.")
			oSQLReader.Close()
			oSQLConnection.Close()
			Exit Sub
		End If

		' Open Intermediate file for writing.
		oEmpFile = My.Computer.FileSystem.OpenTextFileWriter(s_OutputFolder & "\" & s_CheckFile, False)
		' The header lists the same 15 columns, in the same order, as each data line written in
		' the loop.
		oEmpFile.WriteLine(String.Format("{0},{1},{2},{3},{4},{5},{6},{7},{8},{9},{10},{11},{12},{13},{14}", "employer_nbr", "report_month", "report_year", "emp_id", "member_ssn", "member_name", "member_gender", "calculation_id", "periodend_date", "pay_date", "gross_pay", "record_type", "comp_type", "plan_code", "m_amount"))

		' Clear the plan codes and totals that an earlier report run left on the loaded employees.
		For Each oEmp In ht.Values
			' VB string comparison treats Nothing as equal to "", which is what lets the slot
			' assignment below treat these cleared slots as free.
			oEmp.s_plan_code01 = Nothing
			oEmp.s_plan_code02 = Nothing
			oEmp.s_plan_code03 = Nothing
			oEmp.s_plan_code04 = Nothing
			oEmp.m_basis = 0
			oEmp.m_deduction01 = 0
			oEmp.m_deduction02 = 0
			oEmp.m_deduction03 = 0
			oEmp.m_deduction04 = 0
		Next

		' Initialize variables.
		s_curr_employee = ""
		d_employee_total_basis = 0
		d_employee_ded_amt = 0

		d_employee_total_basis = 0
		d_employee_ded_amt = 0

		' The first known row only sets s_curr_employee; later rows flush the previous employee
		' when the ID changes.
		b_new_emp = True
		s_emp_id = ""
		s_member_name = ""
		s_member_gender = ""
		s_COMPNAME = ""
		s_plan_code = ""

		' Loop through all the returned employees.
		While oSQLReader.Read()

			' Each Get call needs a non-null value of the matching SQL type. GetString throws on
			' NULL; columns 1, 2 and 7 must be int, column 11 tinyint, and columns 10 and 14
			' decimal.
			s_EmployerID = oSQLReader.GetString(0)
			i_report_month = oSQLReader.GetInt32(1)
			i_report_year = oSQLReader.GetInt32(2)

			s_emp_id = oSQLReader.GetString(3)
			' The query returns a constant in this column, so this SSN goes only to the CSV; the
			' spreadsheet uses the SSN loaded from FE.
			s_emp_ssn = oSQLReader.GetString(4).Replace("-", "")
			s_member_name = oSQLReader.GetString(5)
			s_member_gender = oSQLReader.GetString(6)
			s_PY7CALCULATIONSID = oSQLReader.GetInt32(7)
			s_PERIODENDDATE = oSQLReader.GetString(8)
			s_PAYDATE = oSQLReader.GetString(9)
			s_GROSSPAY = oSQLReader.GetDecimal(10)
			s_RECORDTYPE = oSQLReader.GetByte(11)
			s_COMPNAME = oSQLReader.GetString(12)
			' The plan code comes from the Deduct-to-Attr mapping, and column 13 is skipped. Trim
			' removes surrounding spaces, so a blank Attr gives an empty code, and such a row gets
			' no slot.
			s_plan_code = GetPlanName(s_COMPNAME).trim
			s_AMOUNT = oSQLReader.GetDecimal(14)

			' Every row is logged before any filtering, including rows of employees missing from
			' ht. Commas in the name become slashes so each line keeps 15 columns; for example,
			' "Last, First" becomes "Last/ First".
			oEmpFile.WriteLine(String.Format("{0},{1},{2},{3},{4},{5},{6},{7},{8},{9},{10},{11},{12},{13},{14}", s_EmployerID, i_report_month, i_report_year, s_emp_id, s_emp_ssn, s_member_name.Replace(",", "/"), s_member_gender, s_PY7CALCULATIONSID, s_PERIODENDDATE, s_PAYDATE, s_GROSSPAY, s_RECORDTYPE, s_COMPNAME, s_plan_code, s_AMOUNT))

			If ht.ContainsKey(s_emp_id) = False Then
				' One message appears per row, so an unknown employee with many rows raises many
				' boxes. These rows add nothing to any total and do not trigger the flush below.
				MessageBox.Show("Unable to retrieve FE IMRF for employee: " + s_emp_id)

			Else

				' Is this a new employee
				If b_new_emp = True Then
					s_curr_employee = s_emp_id
					b_new_emp = False

				End If


				' Rows are sorted by employee ID, so an ID change means the previous employee's
				' rows are finished. Its basis is assigned to m_basis, not added, and the running
				' totals restart. Deductions need no flush, because they are added straight onto
				' the object.
				If Not s_curr_employee = s_emp_id Then
					' write record for employee we've got data for.
					oEmp = ht.Item(s_curr_employee)
					oEmp.m_basis = d_employee_total_basis

					' Reset running variables
					d_employee_total_basis = 0
					d_employee_ded_amt = 0

					' Set current employee
					s_curr_employee = s_emp_id

				End If

				' Set values on IMRF Employee object.
				oEmp = ht.Item(s_emp_id)
				' Month, year, name and gender are overwritten on every row; since all rows fall
				' in one month, they keep the same values.
				oEmp.i_report_month = i_report_month
				oEmp.i_report_year = i_report_year

				oEmp.s_member_name = s_member_name

				oEmp.s_member_gender = s_member_gender

				' RECORDTYPE 3 rows are the listed deductions and RECORDTYPE 2 rows are
				' compensation; the query returns no other type.
				Select Case s_RECORDTYPE
					Case 3
						' deds
						If ht_FEDeductions.ContainsKey(s_COMPNAME) Then

							' The amount is staged in d_employee_ded_amt and lands on the object
							' only if a plan slot is found; with an empty plan code, the row
							' changes nothing.
							d_employee_ded_amt = s_AMOUNT
							If s_plan_code.Length > 0 Then

								' Looks for a slot that already holds this plan code. The
								' assignment below fills a slot only when no slot matches, so the
								' four codes on one object stay distinct, and at most one test
								' matches.
								i_CompTypeNbr = 0

								If oEmp.s_plan_code01 = s_plan_code Then
									i_CompTypeNbr = 1
								End If
								If oEmp.s_plan_code02 = s_plan_code Then
									i_CompTypeNbr = 2
								End If
								If oEmp.s_plan_code03 = s_plan_code Then
									i_CompTypeNbr = 3
								End If
								If oEmp.s_plan_code04 = s_plan_code Then
									i_CompTypeNbr = 4
								End If


								' Add an Exception if more than four plans per employee are specified.
								If i_CompTypeNbr = 0 And oEmp.s_plan_code01 = "" Then
									' Otherwise the code takes the first free slot. For example,
									' rows mapping to P1, then P2, then P1 again fill slot 1, then
									' slot 2, and then reuse slot 1.
									oEmp.s_plan_code01 = s_plan_code
									i_CompTypeNbr = 1

								End If

								If i_CompTypeNbr = 0 And oEmp.s_plan_code02 = "" Then
									oEmp.s_plan_code02 = s_plan_code
									i_CompTypeNbr = 2

								End If


								If i_CompTypeNbr = 0 And oEmp.s_plan_code03 = "" Then
									oEmp.s_plan_code03 = s_plan_code
									i_CompTypeNbr = 3

								End If

								If i_CompTypeNbr = 0 And oEmp.s_plan_code04 = "" Then
									oEmp.s_plan_code04 = s_plan_code
									i_CompTypeNbr = 4

								End If


								If (Not oEmp.s_plan_code01 = "") And (Not oEmp.s_plan_code02 = "") And i_CompTypeNbr = 0 Then
									MessageBox.Show("More that 4 plans per employee is not supported. See employee: " + s_emp_id)
									oEmpFile.Close()
									oSQLReader.Close()
									oSQLConnection.Close()
									Exit Sub

								End If


								' Add employee total basis to total basis.
								Select Case i_CompTypeNbr
									' Gross pay enters the basis only through a row that lands in
									' slot 1. For example, a slot 1 row with gross 2000 and amount
									' 150 adds 2000 to the running basis and 150 to m_deduction01.
									' An employee whose deductions map only to slots 2 to 4
									' therefore keeps a basis of 0.
									Case 1
										d_employee_total_basis = d_employee_total_basis + s_GROSSPAY
										oEmp.m_deduction01 = oEmp.m_deduction01 + d_employee_ded_amt

										' s_AMOUNT is zeroed after being applied because the
										' replay of the last row after the loop reads these
										' variables again and would otherwise add the amount a
										' second time.
										d_employee_ded_amt = 0
										s_AMOUNT = 0
									Case 2
										oEmp.m_deduction02 = oEmp.m_deduction02 + d_employee_ded_amt
										d_employee_ded_amt = 0
										s_AMOUNT = 0
									Case 3
										oEmp.m_deduction03 = oEmp.m_deduction03 + d_employee_ded_amt
										d_employee_ded_amt = 0
										s_AMOUNT = 0
									Case 4
										oEmp.m_deduction04 = oEmp.m_deduction04 + d_employee_ded_amt
										d_employee_ded_amt = 0
										s_AMOUNT = 0

								End Select


							End If

						Else
							' A listed deduction whose Attr is NONE is taken out of the basis
							' instead of going to a slot. For example, a basis of 2000 with such a
							' row of 100 becomes 1900.
							d_employee_total_basis = d_employee_total_basis - s_AMOUNT
							s_AMOUNT = 0


						End If

					Case 2
						' Compensation Type when deduction taken.


						' Only remove from basis for short works benefits
						If ht_OverTimes.ContainsKey(s_COMPNAME) AndAlso (oEmp.s_plan_code01 = "SL03" Or oEmp.s_plan_code02 = "SL03") Then
							' SL03 is checked only in slots 1 and 2, and only after a type 3 row
							' of this employee has filled them, which the type-descending sort
							' ensures within a period end.
							d_employee_total_basis = d_employee_total_basis - s_AMOUNT
							' Zeroing here means a name listed both as overtime and as excluded
							' pay is subtracted only once, because the exclusion test below then
							' subtracts 0.
							s_AMOUNT = 0


						End If

						' Excluded pay types come out of the basis whatever the employee's plans
						' are.
						If ht_PayExclusions.ContainsKey(s_COMPNAME) Then
							d_employee_total_basis = d_employee_total_basis - s_AMOUNT
							s_AMOUNT = 0

						End If

				End Select

			End If

		End While

		' IMRF monthly record for last employee.
		' With no row of a loaded employee there is no record to store the basis on.
		If ht.ContainsKey(s_curr_employee) Then
			oEmp = ht.Item(s_curr_employee)
			oEmp.m_basis = d_employee_total_basis
		End If

		' Reset running variables
		d_employee_total_basis = 0
		d_employee_ded_amt = 0

		' Set current employee
		s_curr_employee = s_emp_id

		' Skipped when the FE button did not load the last row's employee; the loop showed its message.
		If ht.ContainsKey(s_emp_id) Then
			' Set values on IMRF Employee object.
			oEmp = ht.Item(s_emp_id)
			' The last row is applied again to its employee. The basis total was reset just above
			' and is not stored afterwards, and the loop zeroed s_AMOUNT for each amount it
			' applied, so for those rows the additions below add 0.
			oEmp.i_report_month = i_report_month
			oEmp.i_report_year = i_report_year

			oEmp.s_member_name = s_member_name

			oEmp.s_member_gender = s_member_gender

			Select Case s_RECORDTYPE
				Case 3
					' deds
					If ht_FEDeductions.ContainsKey(s_COMPNAME) Then

						d_employee_ded_amt = s_AMOUNT
						If s_plan_code.Length > 0 Then

							i_CompTypeNbr = 0

							' Slot lookup and assignment follow the same rules as in the loop;
							' since the loop already processed this row, its plan code is normally
							' found in an existing slot.
							If oEmp.s_plan_code01 = s_plan_code Then
								i_CompTypeNbr = 1
							End If
							If oEmp.s_plan_code02 = s_plan_code Then
								i_CompTypeNbr = 2
							End If
							If oEmp.s_plan_code03 = s_plan_code Then
								i_CompTypeNbr = 3
							End If
							If oEmp.s_plan_code04 = s_plan_code Then
								i_CompTypeNbr = 4
							End If


							' Add an Exception if more than four plans per employee are specified.
							If i_CompTypeNbr = 0 And oEmp.s_plan_code01 = "" Then
								oEmp.s_plan_code01 = s_plan_code
								i_CompTypeNbr = 1

							End If

							If i_CompTypeNbr = 0 And oEmp.s_plan_code02 = "" Then
								oEmp.s_plan_code02 = s_plan_code
								i_CompTypeNbr = 2

							End If


							If i_CompTypeNbr = 0 And oEmp.s_plan_code03 = "" Then
								oEmp.s_plan_code03 = s_plan_code
								i_CompTypeNbr = 3

							End If

							If i_CompTypeNbr = 0 And oEmp.s_plan_code04 = "" Then
								oEmp.s_plan_code04 = s_plan_code
								i_CompTypeNbr = 4

							End If


							If (Not oEmp.s_plan_code01 = "") And (Not oEmp.s_plan_code02 = "") And (Not oEmp.s_plan_code03 = "") And (Not oEmp.s_plan_code04 = "") And i_CompTypeNbr = 0 Then
								MessageBox.Show("More that 4 plans per employee is not supported. See employee: " + s_emp_id)
								Exit Sub

							End If


							' Add employee total basis to total basis.
							Select Case i_CompTypeNbr
								Case 1
									d_employee_total_basis = d_employee_total_basis + s_GROSSPAY
									oEmp.m_deduction01 = oEmp.m_deduction01 + d_employee_ded_amt
								Case 2
									oEmp.m_deduction02 = oEmp.m_deduction02 + d_employee_ded_amt

								Case 3
									oEmp.m_deduction03 = oEmp.m_deduction03 + d_employee_ded_amt
								Case 4
									oEmp.m_deduction04 = oEmp.m_deduction04 + d_employee_ded_amt

							End Select

						End If

					Else
						d_employee_total_basis = d_employee_total_basis - s_AMOUNT

					End If

				Case 2
					' Compensation Type when deduction taken.


					' Only remove from basis for short works benefits
					If ht_OverTimes.ContainsKey(s_COMPNAME) AndAlso (oEmp.s_plan_code01 = "SL03" Or oEmp.s_plan_code02 = "SL03") Then
						d_employee_total_basis = d_employee_total_basis - s_AMOUNT

					End If

					If ht_PayExclusions.ContainsKey(s_COMPNAME) Then
						d_employee_total_basis = d_employee_total_basis - s_AMOUNT
						s_AMOUNT = 0

					End If

			End Select
		End If

		' Close original data sets
		oEmpFile.Close()

		' The reader and then the connection are closed once all rows and the last-row replay are
		' done; the intermediate CSV is complete at this point.
		oSQLReader.Close()
		oSQLConnection.Close()

		'********************************************************************************************

		Dim deNum As IDictionaryEnumerator = ht.GetEnumerator()
		' This is the merge pass. For each record with a slot 1 or slot 2 contribution, every
		' other record with the same SSN, a nonzero basis and a slot 1 or 2 plan code equal to one
		' of this record's first two codes is folded in. Its contribution and whole basis are
		' added here and zeroed on the other record.
		Dim de As DictionaryEntry
		While deNum.MoveNext()
			de = deNum.Current
			o_TempEmp = de.Value
			' Only a record with a nonzero slot 1 or slot 2 contribution starts a merge. Records
			' holding the 999999999 fallback share it without being one person, so they are not
			' merged.
			If Not o_TempEmp.m_deduction01 = 0 Or Not o_TempEmp.m_deduction02 = 0 Then
				' The inner pass enumerates ht again. Only values change, never keys, so both
				' enumerators stay valid. Which of two matching records absorbs the other depends
				' on the hashtable's enumeration order.
				Dim deNum1 As IDictionaryEnumerator = ht.GetEnumerator()
				Dim de1 As DictionaryEntry
				While deNum1.MoveNext()
					de1 = deNum1.Current

					o_CompareEmp = de1.Value

					' Both bases must be nonzero, so a record emptied by an earlier merge is never
					' matched again; the differing-ID test keeps a record from merging with
					' itself.
					If o_TempEmp.s_member_ssn = o_CompareEmp.s_member_ssn And Not o_TempEmp.s_member_ssn = "999999999" And Not o_TempEmp.s_emp_id = o_CompareEmp.s_emp_id And Not o_CompareEmp.m_basis = 0 And Not o_TempEmp.m_basis = 0 Then
						' Compare Plan Codes
						If o_TempEmp.s_plan_code01 = o_CompareEmp.s_plan_code01 And Not o_TempEmp.s_plan_code01 = Nothing And Not o_CompareEmp.s_plan_code01 = Nothing Then
							' Suppose A has P1, contribution 50 and basis 1000, and B has P1,
							' contribution 30 and basis 600. A becomes 80 and 1600, and B becomes
							' 0 and 0, so B writes no Excel row. The Nothing tests exclude empty
							' codes, because VB treats "" and Nothing as equal.
							o_TempEmp.m_deduction01 = o_TempEmp.m_deduction01 + o_CompareEmp.m_deduction01
							o_TempEmp.m_basis = o_TempEmp.m_basis + o_CompareEmp.m_basis
							o_CompareEmp.m_deduction01 = 0
							o_CompareEmp.m_basis = 0
						End If
						If o_TempEmp.s_plan_code01 = o_CompareEmp.s_plan_code02 And Not o_TempEmp.s_plan_code01 = Nothing And Not o_CompareEmp.s_plan_code02 = Nothing Then
							o_TempEmp.m_deduction01 = o_TempEmp.m_deduction01 + o_CompareEmp.m_deduction02
							' After the first matching branch, the compared basis is already 0, so
							' later branches move only the other slot's contribution.
							o_TempEmp.m_basis = o_TempEmp.m_basis + o_CompareEmp.m_basis
							o_CompareEmp.m_deduction02 = 0
							o_CompareEmp.m_basis = 0
						End If
						If o_TempEmp.s_plan_code02 = o_CompareEmp.s_plan_code01 And Not o_TempEmp.s_plan_code02 = Nothing And Not o_CompareEmp.s_plan_code01 = Nothing Then
							o_TempEmp.m_deduction02 = o_TempEmp.m_deduction02 + o_CompareEmp.m_deduction01
							o_TempEmp.m_basis = o_TempEmp.m_basis + o_CompareEmp.m_basis
							o_CompareEmp.m_deduction01 = 0
							o_CompareEmp.m_basis = 0
						End If
						If o_TempEmp.s_plan_code02 = o_CompareEmp.s_plan_code02 And Not o_TempEmp.s_plan_code02 = Nothing And Not o_CompareEmp.s_plan_code02 = Nothing Then
							o_TempEmp.m_deduction02 = o_TempEmp.m_deduction02 + o_CompareEmp.m_deduction02
							o_TempEmp.m_basis = o_TempEmp.m_basis + o_CompareEmp.m_basis
							o_CompareEmp.m_deduction02 = 0
							o_CompareEmp.m_basis = 0
						End If
					End If
				End While
			End If
		End While

		'**********************************************************************************************

		missing = System.Reflection.Missing.Value

		' Starts an Excel instance through COM interop, which needs Excel installed on this
		' machine.
		xlApp = New Microsoft.Office.Interop.Excel.Application

		If xlApp Is Nothing Then
			MessageBox.Show("Excel is not properly installed!!")
			Exit Sub

		End If

		xlBook = xlApp.Workbooks.Add(1)
		xlSheet = xlBook.Sheets("sheet1")

		' Row 1 holds the nine headers. iRow starts at 1 and is increased before each write, so
		' data begins in row 2.
		xlSheet.Cells(1, 1) = "employer_nbr"
		xlSheet.Cells(1, 2) = "report_month"
		xlSheet.Cells(1, 3) = "report_year"
		xlSheet.Cells(1, 4) = "member_ssn"
		xlSheet.Cells(1, 5) = "member_name"
		xlSheet.Cells(1, 6) = "member_gender"
		xlSheet.Cells(1, 7) = "plan_code"
		xlSheet.Cells(1, 8) = "Current_Wages"
		xlSheet.Cells(1, 9) = "Current_Contributions"

		iRow = 1

		Dim deNum2 As IDictionaryEnumerator = ht.GetEnumerator()
		Dim de2 As DictionaryEntry

		While deNum2.MoveNext()
			de2 = deNum2.Current
			oEmp = de2.Value
			Try
				s_plan_code_tmp = oEmp.s_plan_code01
			Catch
				MessageBox.Show("Cannot assign oEmp.s_plan_code01 for " & oEmp.s_emp_id)
			End Try
			Try
				s_plan_code_tmp = oEmp.s_plan_code02
			Catch
				MessageBox.Show("Cannot assign oEmp.s_plan_code02 for " & oEmp.s_emp_id)
			End Try
			Try
				s_plan_code_tmp = oEmp.s_plan_code03
			Catch
				MessageBox.Show("Cannot assign oEmp.s_plan_code03 for " & oEmp.s_emp_id)
			End Try
			Try
				s_plan_code_tmp = oEmp.s_plan_code04
			Catch
				MessageBox.Show("Cannot assign oEmp.s_plan_code04 for " & oEmp.s_emp_id)
			End Try
			' For each plan_code represented in the deductions, must create a seperate IMRF record.


			If Not oEmp.m_basis = 0 And Not Trim(oEmp.s_plan_code01) = "" Then
				' A row is written for each filled slot, and only when the basis is nonzero, so
				' records emptied by the merge or lacking slot 1 gross pay are left out. Trim of
				' Nothing gives "" in VB, so an unset slot counts as empty.
				iRow = iRow + 1
				' Assign values to properties.
				If oEmp.s_plan_code02 = Nothing Then
					' Slot 2 is padded to at least four characters because the VA* case below
					' reads its characters at positions 2 and 3. A padded blank slot still trims
					' to "", so it writes no row of its own.
					oEmp.s_plan_code02 = "    "

				End If


				If oEmp.s_plan_code02.Length < 4 Then
					oEmp.s_plan_code02 = oEmp.s_plan_code02 & "    "

				End If


				If Trim(oEmp.s_plan_code01) = "VA*" Then
					' A VA* code takes the last two of the other slot's four characters. With slot
					' 2 holding ABCD, VA* becomes VACD; with a blank slot 2, it becomes VA
					' followed by two spaces.
					oEmp.s_plan_code01 = "VA" & (oEmp.s_plan_code02.Substring(2, 2))
				End If

				If Trim(oEmp.s_plan_code02) = "VA*" Then
					oEmp.s_plan_code02 = "VA" & oEmp.s_plan_code01.Substring(2, 2)

				End If

				Try
					' Leading apostrophes make Excel store the employer ID, month and SSN as text,
					' which keeps leading zeros. The D2 format pads the month, so 3 becomes 03.
					xlSheet.Cells(iRow, 1) = "'" & s_EmployerIDNbr
				Catch
					' Each cell write has its own Try, so a failing cell shows a message and the
					' rest of the row is still written.
					MessageBox.Show("Cannot assign s_employerID for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 2) = "'" & oEmp.i_report_month.ToString("D2")
				Catch
					MessageBox.Show("Cannot assign oEmp.i_report_month for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 3) = oEmp.i_report_year
				Catch
					MessageBox.Show("Cannot assign oEmp.i_report_year for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 4) = "'" & oEmp.s_member_ssn
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_ssn for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 5) = oEmp.s_member_name
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_name for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 6) = oEmp.s_member_gender
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_gender for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 7) = oEmp.s_plan_code01
				Catch
					MessageBox.Show("Cannot assign oEmp.s_plan_code01 for " & oEmp.s_emp_id)
				End Try
				Try
					' Every row of an employee carries the same m_basis, while the contribution
					' column holds that slot's own total.
					xlSheet.Cells(iRow, 8) = oEmp.m_basis
				Catch
					MessageBox.Show("Cannot assign oEmp.m_basis for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 9) = oEmp.m_deduction01
				Catch
					MessageBox.Show("Cannot assign oEmp.m_deduction01 for " & oEmp.s_emp_id)
				End Try
			End If

			If Not oEmp.m_basis = 0 And Not Trim(oEmp.s_plan_code02) = "" Then
				iRow = iRow + 1
				' Assign values to properties.
				If oEmp.s_plan_code01 = Nothing Then
					' Slot 1 is padded for the same reason, because a VA* code in slots 2 to 4
					' takes its characters from slot 1.
					oEmp.s_plan_code01 = "    "

				End If

				If oEmp.s_plan_code01.Length < 4 Then
					oEmp.s_plan_code01 = oEmp.s_plan_code01 & "    "
				End If

				' Unlike the slot 1 test above, this comparison with VA* is made without trimming.
				If oEmp.s_plan_code02 = "VA*" Then
					oEmp.s_plan_code02 = "VA" & (oEmp.s_plan_code01.Substring(2, 2))

				End If

				Try
					xlSheet.Cells(iRow, 1) = "'" & s_EmployerIDNbr
				Catch
					MessageBox.Show("Cannot assign s_EmployerID for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 2) = "'" & oEmp.i_report_month.ToString("D2")
				Catch
					MessageBox.Show("Cannot assign oEmp.i_report_month for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 3) = oEmp.i_report_year
				Catch
					MessageBox.Show("Cannot assign oEmp.i_report_year for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 4) = "'" & oEmp.s_member_ssn
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_ssn for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 5) = oEmp.s_member_name
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_name for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 6) = oEmp.s_member_gender
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_gender for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 7) = oEmp.s_plan_code02
				Catch
					MessageBox.Show("Cannot assign oEmp.s_plan_code02 for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 8) = oEmp.m_basis
				Catch
					MessageBox.Show("Cannot assign oEmp.m_basis for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 9) = oEmp.m_deduction02
				Catch
					MessageBox.Show("Cannot assign oEmp.m_deduction02 for " & oEmp.s_emp_id)
				End Try
			End If

			If Not oEmp.m_basis = 0 And Not Trim(oEmp.s_plan_code03) = "" Then
				' Slots 3 and 4 follow the same pattern, padding slot 1 and taking the VA* suffix
				' from it.
				iRow = iRow + 1
				' Assign values to properties.
				If oEmp.s_plan_code01 = Nothing Then
					oEmp.s_plan_code01 = "    "

				End If

				If oEmp.s_plan_code01.Length < 4 Then
					oEmp.s_plan_code01 = oEmp.s_plan_code01 & "    "
				End If

				If oEmp.s_plan_code03 = "VA*" Then
					oEmp.s_plan_code03 = "VA" & (oEmp.s_plan_code01.Substring(2, 2))

				End If

				Try
					xlSheet.Cells(iRow, 1) = "'" & s_EmployerIDNbr
				Catch
					MessageBox.Show("Cannot assign s_EmployerID for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 2) = "'" & oEmp.i_report_month.ToString("D2")
				Catch
					MessageBox.Show("Cannot assign oEmp.i_report_month for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 3) = oEmp.i_report_year
				Catch
					MessageBox.Show("Cannot assign oEmp.i_report_year for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 4) = "'" & oEmp.s_member_ssn
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_ssn for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 5) = oEmp.s_member_name
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_name for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 6) = oEmp.s_member_gender
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_gender for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 7) = oEmp.s_plan_code03
				Catch
					MessageBox.Show("Cannot assign oEmp.s_plan_code03 for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 8) = oEmp.m_basis
				Catch
					MessageBox.Show("Cannot assign oEmp.m_basis for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 9) = oEmp.m_deduction03
				Catch
					MessageBox.Show("Cannot assign oEmp.m_deduction03 for " & oEmp.s_emp_id)
				End Try
			End If

			If Not oEmp.m_basis = 0 And Not Trim(oEmp.s_plan_code04) = "" Then
				iRow = iRow + 1
				' Assign values to properties.
				If oEmp.s_plan_code01 = Nothing Then
					oEmp.s_plan_code01 = "    "

				End If

				If oEmp.s_plan_code01.Length < 4 Then
					oEmp.s_plan_code01 = oEmp.s_plan_code01 & "    "
				End If

				If oEmp.s_plan_code04 = "VA*" Then
					oEmp.s_plan_code04 = "VA" & (oEmp.s_plan_code01.Substring(2, 2))

				End If
				Try
					xlSheet.Cells(iRow, 1) = "'" & s_EmployerIDNbr
				Catch
					MessageBox.Show("Cannot assign s_EmployerID for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 2) = "'" & oEmp.i_report_month.ToString("D2")
				Catch
					MessageBox.Show("Cannot assign oEmp.i_report_month for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 3) = oEmp.i_report_year
				Catch
					MessageBox.Show("Cannot assign oEmp.i_report_year for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 4) = "'" & oEmp.s_member_ssn
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_ssn for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 5) = oEmp.s_member_name
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_name for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 6) = oEmp.s_member_gender
				Catch
					MessageBox.Show("Cannot assign oEmp.s_member_gender for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 7) = oEmp.s_plan_code04
				Catch
					MessageBox.Show("Cannot assign oEmp.s_plan_code04 for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 8) = oEmp.m_basis
				Catch
					MessageBox.Show("Cannot assign oEmp.m_basis for " & oEmp.s_emp_id)
				End Try
				Try
					xlSheet.Cells(iRow, 9) = oEmp.m_deduction04
				Catch
					MessageBox.Show("Cannot assign oEmp.m_deduction04 for " & oEmp.s_emp_id)
				End Try
			End If
		End While

		' Save the spreadsheet.
		xlBook.SaveAs(s_OutputFolder & "\" & s_OutputExcelFile, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal _
		, missing, missing, missing, missing, Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlExclusive, missing _
		, missing, missing, missing, missing)

		' SaveAs above writes the .xls in xlWorkbookNormal format with exclusive access to the
		' path emptied earlier. Close and Quit then finish Excel's work before the COM references
		' are released.
		xlBook.Close(True, missing, missing)
		xlApp.Quit()

		' The sheet, workbook and application are released in the reverse of the order they were
		' obtained.
		releaseObject(xlSheet)
		releaseObject(xlBook)
		releaseObject(xlApp)

		toolStripStatusLabel.Text = "Task Complete."

	End Sub

	''' <summary>
	''' Releases one COM reference with Marshal.ReleaseComObject and then forces a garbage
	''' collection in Finally, which runs whether or not the release throws; a failed release is
	''' swallowed. obj is passed ByVal, so setting it to Nothing clears only this method's copy, and
	''' the caller's variable still refers to the released object.
	''' </summary>
	Private Sub releaseObject(ByVal obj As Object)
		Try
			System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
			obj = Nothing
		Catch ex As Exception
			obj = Nothing

		Finally
			GC.Collect()
		End Try

	End Sub

	''' <summary>
	''' Opens the Setup form modally. The report reads My.Settings each time it runs, so any
	''' settings changed there apply to the next report.
	''' </summary>
	Private Sub btnSetup_Click(sender As Object, e As EventArgs) Handles btnSetup.Click
		Dim frmSetup As New Setup

		frmSetup.ShowDialog()

	End Sub

	Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

	End Sub
End Class
