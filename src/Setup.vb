' Lets the user edit the program's stored configuration and test it before saving. On load, every
' box and combo is filled from My.Settings. The OK handler checks the database number and looks
' for repeated names among the deduction boxes and the SL03 and EXCLPAY boxes, then copies every
' control back to My.Settings, saves and closes. Nothing is written unless all checks pass, so a
' rejected OK leaves the stored settings as they were. The two test buttons try the FE login and
' the SQL connection with the values currently typed, without saving them, and the authentication
' checkbox shows or hides the SQL login controls.
Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has no body, so entering the connectivity group box has no effect; the Handles clause only
    ''' ties the event to this method.
    ''' </summary>
    Private Sub groupboxConnectivity_Enter(sender As Object, e As EventArgs) Handles groupboxConnectivity.Enter

    End Sub
End Class

Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks first, then stores. Each check that fails shows its message and exits before any
    ''' setting is assigned, so settings are written only after every check has passed.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Used as a set of names: Add throws on a key that is already present, and that is how
        ' repeats are found. The stored values are never read.
        Dim hashDeducts As New Hashtable

        ' Database 0,1,2,3.

        If (textBoxDatabaseNo.Text <> "0" And textBoxDatabaseNo.Text <> "1" And textBoxDatabaseNo.Text <> "2" And textBoxDatabaseNo.Text <> "3") Then
            ' Only the exact strings 0, 1, 2 and 3 get past this check; for example " 1", "01" or
            ' an empty box all end up here. Because of this check, the CInt conversion further
            ' down cannot hit a format error.
            MessageBox.Show("Datbase Number must be 0,1,2,3")
            ' Leaves the dialog open so the user can correct the number.
            Exit Sub

        End If

        ' Each non-empty deduction box adds its text as a key. Blank boxes are skipped, so empty
        ' slots never count as repeats, however many there are.
        Try
            ' Keys are compared with the default string equality, which is case-sensitive. "Union"
            ' and "union" are both accepted, while the same text typed twice, even text made only
            ' of spaces, raises the exception caught below.
            If Len(textBoxDeduct01.Text) > 0 Then hashDeducts.Add(textBoxDeduct01.Text, textBoxDeduct01)
            If Len(textboxDeduct02.Text) > 0 Then hashDeducts.Add(textboxDeduct02.Text, textboxDeduct02)
            If Len(textBoxDeduct03.Text) > 0 Then hashDeducts.Add(textBoxDeduct03.Text, textBoxDeduct03)
            If Len(textBoxDeduct04.Text) > 0 Then hashDeducts.Add(textBoxDeduct04.Text, textBoxDeduct04)
            If Len(textBoxDeduct05.Text) > 0 Then hashDeducts.Add(textBoxDeduct05.Text, textBoxDeduct05)
            If Len(textBoxDeduct06.Text) > 0 Then hashDeducts.Add(textBoxDeduct06.Text, textBoxDeduct06)
            If Len(textBoxDeduct07.Text) > 0 Then hashDeducts.Add(textBoxDeduct07.Text, textBoxDeduct07)
            If Len(textBoxDeduct08.Text) > 0 Then hashDeducts.Add(textBoxDeduct08.Text, textBoxDeduct08)
            If Len(textBoxDeduct09.Text) > 0 Then hashDeducts.Add(textBoxDeduct09.Text, textBoxDeduct09)
            If Len(textBoxDeduct10.Text) > 0 Then hashDeducts.Add(textBoxDeduct10.Text, textBoxDeduct10)
            If Len(textboxDeduct11.Text) > 0 Then hashDeducts.Add(textboxDeduct11.Text, textboxDeduct11)
            If Len(textBoxDeduct12.Text) > 0 Then hashDeducts.Add(textBoxDeduct12.Text, textBoxDeduct12)
            If Len(textBoxDeduct13.Text) > 0 Then hashDeducts.Add(textBoxDeduct13.Text, textBoxDeduct13)
            If Len(textBoxDeduct14.Text) > 0 Then hashDeducts.Add(textBoxDeduct14.Text, textBoxDeduct14)
            If Len(textBoxDeduct15.Text) > 0 Then hashDeducts.Add(textBoxDeduct15.Text, textBoxDeduct15)
            If Len(textBoxDeduct16.Text) > 0 Then hashDeducts.Add(textBoxDeduct16.Text, textBoxDeduct16)
            If Len(textBoxDeduct17.Text) > 0 Then hashDeducts.Add(textBoxDeduct17.Text, textBoxDeduct17)
            If Len(textBoxDeduct18.Text) > 0 Then hashDeducts.Add(textBoxDeduct18.Text, textBoxDeduct18)
            If Len(textBoxDeduct19.Text) > 0 Then hashDeducts.Add(textBoxDeduct19.Text, textBoxDeduct19)
            If Len(textBoxDeduct20.Text) > 0 Then hashDeducts.Add(textBoxDeduct20.Text, textBoxDeduct20)
            If Len(textBoxDeduct21.Text) > 0 Then hashDeducts.Add(textBoxDeduct21.Text, textBoxDeduct21)
            If Len(textBoxDeduct22.Text) > 0 Then hashDeducts.Add(textBoxDeduct22.Text, textBoxDeduct22)
            If Len(textBoxDeduct23.Text) > 0 Then hashDeducts.Add(textBoxDeduct23.Text, textBoxDeduct23)
            If Len(textBoxDeduct24.Text) > 0 Then hashDeducts.Add(textBoxDeduct24.Text, textBoxDeduct24)
            If Len(textBoxDeduct25.Text) > 0 Then hashDeducts.Add(textBoxDeduct25.Text, textBoxDeduct25)
            If Len(textBoxDeduct26.Text) > 0 Then hashDeducts.Add(textBoxDeduct26.Text, textBoxDeduct26)
            If Len(textBoxDeduct27.Text) > 0 Then hashDeducts.Add(textBoxDeduct27.Text, textBoxDeduct27)
            If Len(textBoxDeduct28.Text) > 0 Then hashDeducts.Add(textBoxDeduct28.Text, textBoxDeduct28)
            If Len(textBoxDeduct29.Text) > 0 Then hashDeducts.Add(textBoxDeduct29.Text, textBoxDeduct29)
            If Len(textBoxDeduct30.Text) > 0 Then hashDeducts.Add(textBoxDeduct30.Text, textBoxDeduct30)
            If Len(textBoxDeduct31.Text) > 0 Then hashDeducts.Add(textBoxDeduct31.Text, textBoxDeduct31)
            If Len(textBoxDeduct32.Text) > 0 Then hashDeducts.Add(textBoxDeduct32.Text, textBoxDeduct32)
            If Len(textBoxDeduct33.Text) > 0 Then hashDeducts.Add(textBoxDeduct33.Text, textBoxDeduct33)
            If Len(textBoxDeduct34.Text) > 0 Then hashDeducts.Add(textBoxDeduct34.Text, textBoxDeduct34)
            If Len(textBoxDeduct35.Text) > 0 Then hashDeducts.Add(textBoxDeduct35.Text, textBoxDeduct35)
            If Len(textBoxDeduct36.Text) > 0 Then hashDeducts.Add(textBoxDeduct36.Text, textBoxDeduct36)
            If Len(textBoxDeduct37.Text) > 0 Then hashDeducts.Add(textBoxDeduct37.Text, textBoxDeduct37)
            If Len(textBoxDeduct38.Text) > 0 Then hashDeducts.Add(textBoxDeduct38.Text, textBoxDeduct38)
            If Len(textBoxDeduct39.Text) > 0 Then hashDeducts.Add(textBoxDeduct39.Text, textBoxDeduct39)
            If Len(textBoxDeduct40.Text) > 0 Then hashDeducts.Add(textBoxDeduct40.Text, textBoxDeduct40)
        Catch ex As Exception
            ' The Catch takes any exception from the block, but Hashtable.Add only fails here on a
            ' repeated key, so the message names that case. The first repeat ends the scan, so
            ' later boxes are not checked.
            MessageBox.Show("Please fix the duplication in the deduction names.")
            Exit Sub
        End Try
        ' Emptying the set separates the groups that follow from the deductions: a deduction named
        ' "Union" may share its name with an SL03 box.
        hashDeducts.Clear()

        'Check for valid SL03 OT names
        Try
            ' Same pattern as the deductions, except that the text itself is stored as the value.
            If Len(textBoxSL03OT01.Text) > 0 Then hashDeducts.Add(textBoxSL03OT01.Text, textBoxSL03OT01.Text)
            If Len(textBoxSL03OT02.Text) > 0 Then hashDeducts.Add(textBoxSL03OT02.Text, textBoxSL03OT02.Text)
            If Len(textBoxSL03OT03.Text) > 0 Then hashDeducts.Add(textBoxSL03OT03.Text, textBoxSL03OT03.Text)
            If Len(textBoxSL03OT04.Text) > 0 Then hashDeducts.Add(textBoxSL03OT04.Text, textBoxSL03OT04.Text)
            If Len(textBoxSL03OT05.Text) > 0 Then hashDeducts.Add(textBoxSL03OT05.Text, textBoxSL03OT05.Text)
            If Len(textBoxSL03OT06.Text) > 0 Then hashDeducts.Add(textBoxSL03OT06.Text, textBoxSL03OT06.Text)
            If Len(textBoxSL03OT07.Text) > 0 Then hashDeducts.Add(textBoxSL03OT07.Text, textBoxSL03OT07.Text)
            If Len(textBoxSL03OT08.Text) > 0 Then hashDeducts.Add(textBoxSL03OT08.Text, textBoxSL03OT08.Text)
            If Len(textBoxSL03OT09.Text) > 0 Then hashDeducts.Add(textBoxSL03OT09.Text, textBoxSL03OT09.Text)
            If Len(textBoxSL03OT10.Text) > 0 Then hashDeducts.Add(textBoxSL03OT10.Text, textBoxSL03OT10.Text)
        Catch ex As Exception
            ' Shown when two SL03 boxes hold the same text.
            MessageBox.Show("Please fix the duplication in the SL03 overtime names.")
            Exit Sub
        End Try

        'Check for valid SL01 OT names
        Try
            ' The set is not emptied after the SL03 group, so this block rejects an EXCLPAY name
            ' that repeats another EXCLPAY name or any SL03 name. For example, SL03OT01 "Double"
            ' and EXCLPAY01 "Double" together land in the Catch below.
            If Len(textBoxEXCLPAY01.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY01.Text, textBoxEXCLPAY01.Text)
            If Len(textBoxEXCLPAY02.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY02.Text, textBoxEXCLPAY02.Text)
            If Len(textBoxEXCLPAY03.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY03.Text, textBoxEXCLPAY03.Text)
            If Len(textBoxEXCLPAY04.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY04.Text, textBoxEXCLPAY04.Text)
            If Len(textBoxEXCLPAY05.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY05.Text, textBoxEXCLPAY05.Text)
            If Len(textBoxEXCLPAY06.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY06.Text, textBoxEXCLPAY06.Text)
            If Len(textBoxEXCLPAY07.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY07.Text, textBoxEXCLPAY07.Text)
            If Len(textBoxEXCLPAY08.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY08.Text, textBoxEXCLPAY08.Text)
            If Len(textBoxEXCLPAY09.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY09.Text, textBoxEXCLPAY09.Text)
            If Len(textBoxEXCLPAY10.Text) > 0 Then hashDeducts.Add(textBoxEXCLPAY10.Text, textBoxEXCLPAY10.Text)
        Catch ex As Exception
            ' This message also appears when an EXCLPAY name matches an SL03 name, as described
            ' above.
            MessageBox.Show("Please fix the duplication in the SL01 overtime names.")
            Exit Sub
        End Try


        ' From here on, each control is copied to its matching setting in memory; nothing reaches
        ' storage until Save below. Empty boxes are stored as empty strings, which clears any name
        ' saved before.
        My.Settings.FEUsername = textBoxFEUsername.Text
        My.Settings.FEPassword = textBoxFEPassword.Text
        My.Settings.DatabaseInstance = textBoxDatabaseInstance.Text
        My.Settings.Database = textBoxDatabase.Text
        My.Settings.Deduct01 = textBoxDeduct01.Text
        My.Settings.Deduct02 = textboxDeduct02.Text
        My.Settings.Deduct03 = textBoxDeduct03.Text
        My.Settings.Deduct04 = textBoxDeduct04.Text
        My.Settings.Deduct05 = textBoxDeduct05.Text
        My.Settings.Deduct06 = textBoxDeduct06.Text
        My.Settings.Deduct07 = textBoxDeduct07.Text
        My.Settings.Deduct08 = textBoxDeduct08.Text
        My.Settings.Deduct09 = textBoxDeduct09.Text
        My.Settings.Deduct10 = textBoxDeduct10.Text
        My.Settings.Deduct11 = textboxDeduct11.Text
        My.Settings.Deduct12 = textBoxDeduct12.Text
        My.Settings.Deduct13 = textBoxDeduct13.Text
        My.Settings.Deduct14 = textBoxDeduct14.Text
        My.Settings.Deduct15 = textBoxDeduct15.Text
        My.Settings.Deduct16 = textBoxDeduct16.Text
        My.Settings.Deduct17 = textBoxDeduct17.Text
        My.Settings.Deduct18 = textBoxDeduct18.Text
        My.Settings.Deduct19 = textBoxDeduct19.Text
        My.Settings.Deduct20 = textBoxDeduct20.Text
        My.Settings.Deduct21 = textBoxDeduct21.Text
        My.Settings.Deduct22 = textBoxDeduct22.Text
        My.Settings.Deduct23 = textBoxDeduct23.Text
        My.Settings.Deduct24 = textBoxDeduct24.Text
        My.Settings.Deduct25 = textBoxDeduct25.Text
        My.Settings.Deduct26 = textBoxDeduct26.Text
        My.Settings.Deduct27 = textBoxDeduct27.Text
        My.Settings.Deduct28 = textBoxDeduct28.Text
        My.Settings.Deduct29 = textBoxDeduct29.Text
        My.Settings.Deduct30 = textBoxDeduct30.Text
        My.Settings.Deduct31 = textBoxDeduct31.Text
        My.Settings.Deduct32 = textBoxDeduct32.Text
        My.Settings.Deduct33 = textBoxDeduct33.Text
        My.Settings.Deduct34 = textBoxDeduct34.Text
        My.Settings.Deduct35 = textBoxDeduct35.Text
        My.Settings.Deduct36 = textBoxDeduct36.Text
        My.Settings.Deduct37 = textBoxDeduct37.Text
        My.Settings.Deduct38 = textBoxDeduct38.Text
        My.Settings.Deduct39 = textBoxDeduct39.Text
        My.Settings.Deduct40 = textBoxDeduct40.Text
        ' The combo boxes save their displayed Text rather than a list index, and Setup_Load
        ' restores them the same way.
        My.Settings.Attr01 = cmbAttr01.Text
        My.Settings.Attr02 = cmbAttr02.Text
        My.Settings.Attr03 = cmbAttr03.Text
        My.Settings.Attr04 = cmbAttr04.Text
        My.Settings.Attr05 = cmbAttr05.Text
        My.Settings.Attr06 = cmbAttr06.Text
        My.Settings.Attr07 = cmbAttr07.Text
        My.Settings.Attr08 = cmbAttr08.Text
        My.Settings.Attr09 = cmbAttr09.Text
        My.Settings.Attr10 = cmbAttr10.Text
        My.Settings.Attr11 = cmbAttr11.Text
        My.Settings.Attr12 = cmbAttr12.Text
        My.Settings.Attr13 = cmbAttr13.Text
        My.Settings.Attr14 = cmbAttr14.Text
        My.Settings.Attr15 = cmbAttr15.Text
        My.Settings.Attr16 = cmbAttr16.Text
        My.Settings.Attr17 = cmbAttr17.Text
        My.Settings.Attr18 = cmbAttr18.Text
        My.Settings.Attr19 = cmbAttr19.Text
        My.Settings.Attr20 = cmbAttr20.Text
        My.Settings.Attr21 = cmbAttr21.Text
        My.Settings.Attr22 = cmbAttr22.Text
        My.Settings.Attr23 = cmbAttr23.Text
        My.Settings.Attr24 = cmbAttr24.Text
        My.Settings.Attr25 = cmbAttr25.Text
        My.Settings.Attr26 = cmbAttr26.Text
        My.Settings.Attr27 = cmbAttr27.Text
        My.Settings.Attr28 = cmbAttr28.Text
        My.Settings.Attr29 = cmbAttr29.Text
        My.Settings.Attr30 = cmbAttr30.Text
        My.Settings.Attr31 = cmbAttr31.Text
        My.Settings.Attr32 = cmbAttr32.Text
        My.Settings.Attr33 = cmbAttr33.Text
        My.Settings.Attr34 = cmbAttr34.Text
        My.Settings.Attr35 = cmbAttr35.Text
        My.Settings.Attr36 = cmbAttr36.Text
        My.Settings.Attr37 = cmbAttr37.Text
        My.Settings.Attr38 = cmbAttr38.Text
        My.Settings.Attr39 = cmbAttr39.Text
        My.Settings.Attr40 = cmbAttr40.Text
        My.Settings.IMRFEmployerID = textBoxEmployerID.Text
        My.Settings.SL03OT01 = textBoxSL03OT01.Text
        My.Settings.SL03OT02 = textBoxSL03OT02.Text
        My.Settings.SL03OT03 = textBoxSL03OT03.Text
        My.Settings.SL03OT04 = textBoxSL03OT04.Text
        My.Settings.SL03OT05 = textBoxSL03OT05.Text
        My.Settings.SL03OT06 = textBoxSL03OT06.Text
        My.Settings.SL03OT07 = textBoxSL03OT07.Text
        My.Settings.SL03OT08 = textBoxSL03OT08.Text
        My.Settings.SL03OT09 = textBoxSL03OT09.Text
        My.Settings.SL03OT10 = textBoxSL03OT10.Text
        My.Settings.EXCLPAY01 = textBoxEXCLPAY01.Text
        My.Settings.EXCLPAY02 = textBoxEXCLPAY02.Text
        My.Settings.EXCLPAY03 = textBoxEXCLPAY03.Text
        My.Settings.EXCLPAY04 = textBoxEXCLPAY04.Text
        My.Settings.EXCLPAY05 = textBoxEXCLPAY05.Text
        My.Settings.EXCLPAY06 = textBoxEXCLPAY06.Text
        My.Settings.EXCLPAY07 = textBoxEXCLPAY07.Text
        My.Settings.EXCLPAY08 = textBoxEXCLPAY08.Text
        My.Settings.EXCLPAY09 = textBoxEXCLPAY09.Text
        My.Settings.EXCLPAY10 = textBoxEXCLPAY10.Text
        ' This conversion cannot fail because of the check at the top of the method. The setting
        ' holds an integer, which Setup_Load turns back into text.
        My.Settings.DatabaseNo = CInt(textBoxDatabaseNo.Text)

        ' The login and password are overwritten only while SQL authentication is checked.
        ' Unchecking it keeps the previously saved pair, which Setup_Load puts back in the boxes
        ' next time.
        If (checkUseSQLAuthentication.Checked = True) Then

            My.Settings.SQLUserName = textSQLUserName.Text
            My.Settings.SQLUserPassword = textSQLPassword.Text

        End If
        ' The flag is stored in either state, alongside whichever login pair was kept.
        My.Settings.chkUseSQLAuthentication = checkUseSQLAuthentication.Checked

        ' Writes the in-memory settings to persistent storage; without this call the assignments
        ' above would last only for the running session.
        My.Settings.Save()
        ' Because Close comes after Save, the dialog stays open whenever one of the checks above
        ' rejects the input.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills every field that btnOk_Click saves from its setting, so that the dialog opens with
    ''' what was saved last.
    ''' </summary>
    Private Sub Setup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Follows btnOk_Click field for field, so each value saved there comes back in the same
        ' control.
        textBoxFEUsername.Text = My.Settings.FEUsername
        textBoxFEPassword.Text = My.Settings.FEPassword
        textBoxDatabaseInstance.Text = My.Settings.DatabaseInstance
        textBoxDatabase.Text = My.Settings.Database
        textBoxDeduct01.Text = My.Settings.Deduct01
        textboxDeduct02.Text = My.Settings.Deduct02
        textBoxDeduct03.Text = My.Settings.Deduct03
        textBoxDeduct04.Text = My.Settings.Deduct04
        textBoxDeduct05.Text = My.Settings.Deduct05
        textBoxDeduct06.Text = My.Settings.Deduct06
        textBoxDeduct07.Text = My.Settings.Deduct07
        textBoxDeduct08.Text = My.Settings.Deduct08
        textBoxDeduct09.Text = My.Settings.Deduct09
        textBoxDeduct10.Text = My.Settings.Deduct10
        textboxDeduct11.Text = My.Settings.Deduct11
        textBoxDeduct12.Text = My.Settings.Deduct12
        textBoxDeduct13.Text = My.Settings.Deduct13
        textBoxDeduct14.Text = My.Settings.Deduct14
        textBoxDeduct15.Text = My.Settings.Deduct15
        textBoxDeduct16.Text = My.Settings.Deduct16
        textBoxDeduct17.Text = My.Settings.Deduct17
        textBoxDeduct18.Text = My.Settings.Deduct18
        textBoxDeduct19.Text = My.Settings.Deduct19
        textBoxDeduct20.Text = My.Settings.Deduct20
        textBoxDeduct21.Text = My.Settings.Deduct21
        textBoxDeduct22.Text = My.Settings.Deduct22
        textBoxDeduct23.Text = My.Settings.Deduct23
        textBoxDeduct24.Text = My.Settings.Deduct24
        textBoxDeduct25.Text = My.Settings.Deduct25
        textBoxDeduct26.Text = My.Settings.Deduct26
        textBoxDeduct27.Text = My.Settings.Deduct27
        textBoxDeduct28.Text = My.Settings.Deduct28
        textBoxDeduct29.Text = My.Settings.Deduct29
        textBoxDeduct30.Text = My.Settings.Deduct30
        textBoxDeduct31.Text = My.Settings.Deduct31
        textBoxDeduct32.Text = My.Settings.Deduct32
        textBoxDeduct33.Text = My.Settings.Deduct33
        textBoxDeduct34.Text = My.Settings.Deduct34
        textBoxDeduct35.Text = My.Settings.Deduct35
        textBoxDeduct36.Text = My.Settings.Deduct36
        textBoxDeduct37.Text = My.Settings.Deduct37
        textBoxDeduct38.Text = My.Settings.Deduct38
        textBoxDeduct39.Text = My.Settings.Deduct39
        textBoxDeduct40.Text = My.Settings.Deduct40
        cmbAttr01.Text = My.Settings.Attr01
        cmbAttr02.Text = My.Settings.Attr02
        cmbAttr03.Text = My.Settings.Attr03
        cmbAttr04.Text = My.Settings.Attr04
        cmbAttr05.Text = My.Settings.Attr05
        cmbAttr06.Text = My.Settings.Attr06
        cmbAttr07.Text = My.Settings.Attr07
        cmbAttr08.Text = My.Settings.Attr08
        cmbAttr09.Text = My.Settings.Attr09
        cmbAttr10.Text = My.Settings.Attr10
        cmbAttr11.Text = My.Settings.Attr11
        cmbAttr12.Text = My.Settings.Attr12
        cmbAttr13.Text = My.Settings.Attr13
        cmbAttr14.Text = My.Settings.Attr14
        cmbAttr15.Text = My.Settings.Attr15
        cmbAttr16.Text = My.Settings.Attr16
        cmbAttr17.Text = My.Settings.Attr17
        cmbAttr18.Text = My.Settings.Attr18
        cmbAttr19.Text = My.Settings.Attr19
        cmbAttr20.Text = My.Settings.Attr20
        cmbAttr21.Text = My.Settings.Attr21
        cmbAttr22.Text = My.Settings.Attr22
        cmbAttr23.Text = My.Settings.Attr23
        cmbAttr24.Text = My.Settings.Attr24
        cmbAttr25.Text = My.Settings.Attr25
        cmbAttr26.Text = My.Settings.Attr26
        cmbAttr27.Text = My.Settings.Attr27
        cmbAttr28.Text = My.Settings.Attr28
        cmbAttr29.Text = My.Settings.Attr29
        cmbAttr30.Text = My.Settings.Attr30
        cmbAttr31.Text = My.Settings.Attr31
        cmbAttr32.Text = My.Settings.Attr32
        cmbAttr33.Text = My.Settings.Attr33
        cmbAttr34.Text = My.Settings.Attr34
        cmbAttr35.Text = My.Settings.Attr35
        cmbAttr36.Text = My.Settings.Attr36
        cmbAttr37.Text = My.Settings.Attr37
        cmbAttr38.Text = My.Settings.Attr38
        cmbAttr39.Text = My.Settings.Attr39
        cmbAttr40.Text = My.Settings.Attr40
        textBoxEmployerID.Text = My.Settings.IMRFEmployerID
        textBoxSL03OT01.Text = My.Settings.SL03OT01
        textBoxSL03OT02.Text = My.Settings.SL03OT02
        textBoxSL03OT03.Text = My.Settings.SL03OT03
        textBoxSL03OT04.Text = My.Settings.SL03OT04
        textBoxSL03OT05.Text = My.Settings.SL03OT05
        textBoxSL03OT06.Text = My.Settings.SL03OT06
        textBoxSL03OT07.Text = My.Settings.SL03OT07
        textBoxSL03OT08.Text = My.Settings.SL03OT08
        textBoxSL03OT09.Text = My.Settings.SL03OT09
        textBoxSL03OT10.Text = My.Settings.SL03OT10
        textBoxEXCLPAY01.Text = My.Settings.EXCLPAY01
        textBoxEXCLPAY02.Text = My.Settings.EXCLPAY02
        textBoxEXCLPAY03.Text = My.Settings.EXCLPAY03
        textBoxEXCLPAY04.Text = My.Settings.EXCLPAY04
        textBoxEXCLPAY05.Text = My.Settings.EXCLPAY05
        textBoxEXCLPAY06.Text = My.Settings.EXCLPAY06
        textBoxEXCLPAY07.Text = My.Settings.EXCLPAY07
        textBoxEXCLPAY08.Text = My.Settings.EXCLPAY08
        textBoxEXCLPAY09.Text = My.Settings.EXCLPAY09
        textBoxEXCLPAY10.Text = My.Settings.EXCLPAY10
        ' DatabaseNo is stored as an integer, so it is turned back into text for the box; for
        ' example, 2 becomes "2".
        textBoxDatabaseNo.Text = CStr(My.Settings.DatabaseNo)
        ' The SQL login is loaded even when SQL authentication is off; the boxes are then hidden,
        ' not emptied.
        textSQLUserName.Text = My.Settings.SQLUserName
        textSQLPassword.Text = My.Settings.SQLUserPassword
        ' Set last, after the login boxes are filled. Assigning Checked raises CheckedChanged only
        ' when the new value differs from the checkbox's current state, and that handler is what
        ' shows or hides the SQL login controls.
        checkUseSQLAuthentication.Checked = My.Settings.chkUseSQLAuthentication
    End Sub

    ''' <summary>The SQL login boxes and their labels show while SQL authentication is checked.</summary>
    Private Sub checkUseSQLAuthentication_CheckedChanged(sender As Object, e As EventArgs) Handles checkUseSQLAuthentication.CheckedChanged
        ' All four controls take the same Boolean, so the labels and boxes always appear and
        ' disappear together.
        labSQLAuthentication.Visible = checkUseSQLAuthentication.Checked
        textSQLUserName.Visible = checkUseSQLAuthentication.Checked
        labSQLPassword.Visible = checkUseSQLAuthentication.Checked
        textSQLPassword.Visible = checkUseSQLAuthentication.Checked
    End Sub

    ''' <summary>Calls the FE API's Init, as Form1 does, with the login and database number typed here.</summary>
    Private Sub btnTestFE_Click(sender As Object, e As EventArgs) Handles btnTestFE.Click
        ' A new API object is made for each test; the result only chooses a message and is not
        ' kept.
        Dim oFE As New AFNDotNetAPI.FE_API

        ' The Try also covers CInt, so a database number box holding non-numeric text is reported
        ' as a failed connection, with the conversion error's message, instead of stopping the
        ' dialog.
        Try
            ' Uses the text now in the boxes, not the saved settings, so a login can be tried
            ' before OK is clicked. Init's Boolean result picks the message. The first argument is
            ' a fixed string, the fifth an empty one, and the last is the standalone mode flag.
            If oFE.Init("API_KEY_PLACEHOLDER", textBoxFEUsername.Text, textBoxFEPassword.Text, CInt(textBoxDatabaseNo.Text), "", AFNDotNetAPI.AppMode.amStandalone) Then
                MessageBox.Show("FE Connection succeeded.")
            Else
                MessageBox.Show("FE Connection failed.")
            End If
        Catch ex As Exception
            ' An exception from Init or from CInt is shown with its message on a new line.
            MessageBox.Show("FE Connection failed." & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>Opens and closes a connection with the connection string that Form1 builds, from the values typed here.</summary>
    Private Sub btnTestSQL_Click(sender As Object, e As EventArgs) Handles btnTestSQL.Click
        Dim s_ConnectString As String
        Dim oSQLConnection As System.Data.SqlClient.SqlConnection

        ' Both branches build the same catalog and data source parts; they differ only in how the
        ' login is given.
        If checkUseSQLAuthentication.Checked = False Then
            ' Windows authentication. For database "Payroll" on instance "SRV01" this yields
            ' "Initial Catalog=Payroll;Data Source=SRV01;Integrated Security=SSPI;Connection
            ' Timeout=75;", and the connection runs as the current Windows account. The timeout is
            ' in seconds.
            s_ConnectString = "Initial Catalog=" & textBoxDatabase.Text & ";" & "Data Source=" & textBoxDatabaseInstance.Text & ";" & "Integrated Security=SSPI;Connection Timeout=75;"
        Else
            ' SQL authentication passes the typed login as Uid and Pwd instead of SSPI.
            s_ConnectString = "Initial Catalog=" & textBoxDatabase.Text & ";" & "Data Source=" & textBoxDatabaseInstance.Text & ";" & "Uid=" & textSQLUserName.Text & ";" & "Pwd=" & textSQLPassword.Text & "; " & "Connection Timeout=75;"
        End If

        ' The Try also covers the SqlConnection constructor, which throws on a connection string
        ' it cannot parse.
        Try
            oSQLConnection = New System.Data.SqlClient.SqlConnection(s_ConnectString)
            ' Opening is the actual test: it must reach the server, log in and select the catalog,
            ' or it throws.
            oSQLConnection.Open()
            oSQLConnection.Close()
            ' Reached only if Open returned, because the connection was already closed and only
            ' success needs to be reported.
            MessageBox.Show("SQL Database Connection succeeded.")
        Catch ex As Exception
            ' The exception's message is shown so the user can see why the connection failed, for
            ' example a rejected login.
            MessageBox.Show("SQL Database Connection failed." & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without touching My.Settings, so any edits made in the dialog are dropped.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler and the TextChanged handlers after it have no body, so typing in a deduction
    ''' box triggers nothing until btnOk_Click reads it.
    ''' </summary>
    Private Sub textboxDeduct02_TextChanged(sender As Object, e As EventArgs) Handles textboxDeduct02.TextChanged

    End Sub

    Private Sub textBoxDeduct19_TextChanged(sender As Object, e As EventArgs) Handles textBoxDeduct19.TextChanged

    End Sub

    Private Sub textBoxDeduct22_TextChanged(sender As Object, e As EventArgs) Handles textBoxDeduct22.TextChanged

    End Sub

    Private Sub textBoxDeduct25_TextChanged(sender As Object, e As EventArgs) Handles textBoxDeduct25.TextChanged

    End Sub

    ''' <summary>
    ''' The SL03 handlers are empty too; duplicates among these boxes are found only when OK is
    ''' clicked.
    ''' </summary>
    Private Sub textBoxSL03OT07_TextChanged(sender As Object, e As EventArgs) Handles textBoxSL03OT07.TextChanged

    End Sub

    Private Sub textBoxSL03OT09_TextChanged(sender As Object, e As EventArgs) Handles textBoxSL03OT09.TextChanged

    End Sub
End Class
