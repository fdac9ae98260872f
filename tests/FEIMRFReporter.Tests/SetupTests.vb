''' <summary>Setup, opened as Form1 opens it.</summary>
Public Class SetupTests
    Inherits UiTest

    <Fact>
    Public Sub WhatOkSavedShowsWhenSetupOpensAgain()
        ' loginShown is read inside the handler while the second dialog is still open, before
        ' Cancel closes it.
        Dim loginShown As Boolean
        Dim shown As Setup = Nothing
        ' Run closes each message box and hands the Setup dialog to the lambda, which must end by
        ' pressing OK or Cancel. Here OK saves SL03 for slot 40 and turns on SQL authentication.
        Run(Sub() Main.btnSetup.PerformClick(), Sub(s)
                                                    s.textBoxDeduct40.Text = "IMRF"
                                                    s.cmbAttr40.Text = "SL03"
                                                    s.textBoxDatabaseNo.Text = "2"
                                                    s.checkUseSQLAuthentication.Checked = True
                                                    s.textSQLUserName.Text = "payroll"
                                                    s.textBoxEXCLPAY10.Text = "BONUS"
                                                    s.btnOk.PerformClick()
                                                End Sub)
        ' Reload re-reads the stored values, so the second dialog shows only what OK saved and not
        ' what is still held in memory.
        Settings.Reload()
        Run(Sub() Main.btnSetup.PerformClick(), Sub(s)
                                                    shown = s
                                                    loginShown = s.textSQLUserName.Visible AndAlso s.labSQLPassword.Visible
                                                    s.btnCancel.PerformClick()
                                                End Sub)
        ' Supervisor is the default FE user name, which the first dialog never touched.
        Assert.Equal({"IMRF", "SL03", "2", "payroll", "BONUS", "Supervisor"}, {shown.textBoxDeduct40.Text, shown.cmbAttr40.Text, shown.textBoxDatabaseNo.Text, shown.textSQLUserName.Text, shown.textBoxEXCLPAY10.Text, shown.textBoxFEUsername.Text})
        Assert.True(shown.checkUseSQLAuthentication.Checked)
        Assert.True(loginShown)
    End Sub

    <Fact>
    Public Sub OkRefusesABadDatabaseNumberOrARepeatedDeductionAndCancelSavesNothing()
        ' Database number 4 is refused first. With 1 that check passes, but Deduct40 repeats
        ' Deduct01's IMRF and is refused as well, so only Cancel closes the dialog and every
        ' setting keeps its default.
        Dim messages = Run(Sub() Main.btnSetup.PerformClick(), Sub(s)
                                                                   s.textBoxDeduct01.Text = "IMRF"
                                                                   s.textBoxDatabaseNo.Text = "4"
                                                                   s.btnOk.PerformClick()
                                                                   s.textBoxDatabaseNo.Text = "1"
                                                                   s.textBoxDeduct40.Text = "IMRF"
                                                                   s.btnOk.PerformClick()
                                                                   s.btnCancel.PerformClick()
                                                               End Sub)
        Assert.Equal({"Datbase Number must be 0,1,2,3", "Please fix the duplication in the deduction names."}, messages)
        Assert.Equal({"", "", "0"}, {Settings.Deduct01, Settings.Deduct40, CStr(Settings.DatabaseNo)})
    End Sub

    <Fact>
    Public Sub TestFEConnectsOnlyToADatabaseNumberWithData()
        ' The data file written is employees0.txt, so the default database number 0 connects.
        ' Number 3, with no employees3.txt, fails.
        FEEmployees("A001,111-22-3333")
        Dim messages = Run(Sub() Main.btnSetup.PerformClick(), Sub(s)
                                                                   s.btnTestFE.PerformClick()
                                                                   s.textBoxDatabaseNo.Text = "3"
                                                                   s.btnTestFE.PerformClick()
                                                                   s.btnCancel.PerformClick()
                                                               End Sub)
        Assert.Equal({"FE Connection succeeded.", "FE Connection failed."}, messages)
    End Sub

    <Fact>
    Public Sub TestSQLOpensOnlyADatabaseThatIsThere()
        ' Creating Payroll writes FE7Database into the folder that DatabaseInstance names, so the
        ' default database opens. A name with no such file makes Open throw, and the dialog shows
        ' that text after its own failure line.
        Dim db As New Payroll(Folder)
        Dim messages = Run(Sub() Main.btnSetup.PerformClick(), Sub(s)
                                                                   s.btnTestSQL.PerformClick()
                                                                   s.textBoxDatabase.Text = "FE7Databse"
                                                                   s.btnTestSQL.PerformClick()
                                                                   s.btnCancel.PerformClick()
                                                               End Sub)
        Assert.Equal("SQL Database Connection succeeded.", messages(0))
        Assert.StartsWith("SQL Database Connection failed." & vbNewLine & "Cannot open database ""FE7Databse""", messages(1))
    End Sub
End Class
