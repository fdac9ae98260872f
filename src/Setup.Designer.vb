<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Setup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents groupboxConnectivity As System.Windows.Forms.GroupBox
    Friend WithEvents labelFEPassword As System.Windows.Forms.Label
    Friend WithEvents labelFEUsername As System.Windows.Forms.Label
    Friend WithEvents textBoxFEPassword As System.Windows.Forms.TextBox
    Friend WithEvents textBoxFEUsername As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbAttr27 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct27 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr10 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct10 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr26 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct26 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr09 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct09 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr25 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct25 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr08 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct08 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr24 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct24 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr07 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct07 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr23 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct23 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr06 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct06 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr22 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct22 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr05 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct05 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr21 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct21 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr04 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct04 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr13 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct13 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr03 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct03 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr12 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct12 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr02 As System.Windows.Forms.ComboBox
    Friend WithEvents textboxDeduct02 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr11 As System.Windows.Forms.ComboBox
    Friend WithEvents textboxDeduct11 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr01 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct01 As System.Windows.Forms.TextBox
    Friend WithEvents label01 As System.Windows.Forms.Label
    Friend WithEvents labelDatabase As System.Windows.Forms.Label
    Friend WithEvents textBoxDatabaseInstance As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents textBoxDatabase As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnTestFE As System.Windows.Forms.Button
    Friend WithEvents btnTestSQL As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents textBoxEmployerID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents textBoxSL03OT10 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT09 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT08 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT07 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT06 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT05 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT04 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT03 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT02 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxSL03OT01 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents textBoxDatabaseNo As System.Windows.Forms.TextBox
    Friend WithEvents labelDatabaseNo As System.Windows.Forms.Label
    Friend WithEvents cmbAttr33 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct33 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr32 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct32 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr31 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct31 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr30 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct30 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr29 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct29 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr28 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct28 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr35 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct35 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr34 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct34 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr15 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct15 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr14 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct14 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents textSQLPassword As System.Windows.Forms.TextBox
    Friend WithEvents textSQLUserName As System.Windows.Forms.TextBox
    Friend WithEvents checkUseSQLAuthentication As System.Windows.Forms.CheckBox
    Friend WithEvents labSQLPassword As System.Windows.Forms.Label
    Friend WithEvents labSQLAuthentication As System.Windows.Forms.Label
    Friend WithEvents cmbAttr40 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct40 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr39 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct39 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr20 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct20 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr19 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct19 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr38 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct38 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr37 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct37 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr36 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct36 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr18 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct18 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr17 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct17 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents cmbAttr16 As System.Windows.Forms.ComboBox
    Friend WithEvents textBoxDeduct16 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents grpOvertimeDeferrals As System.Windows.Forms.GroupBox
    Friend WithEvents textBoxEXCLPAY10 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY09 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY08 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY07 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY06 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY05 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY04 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY03 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY02 As System.Windows.Forms.TextBox
    Friend WithEvents textBoxEXCLPAY01 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
End Class

Partial Class Setup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.groupboxConnectivity = New System.Windows.Forms.GroupBox()
        Me.textSQLPassword = New System.Windows.Forms.TextBox()
        Me.textSQLUserName = New System.Windows.Forms.TextBox()
        Me.checkUseSQLAuthentication = New System.Windows.Forms.CheckBox()
        Me.labSQLPassword = New System.Windows.Forms.Label()
        Me.labSQLAuthentication = New System.Windows.Forms.Label()
        Me.textBoxDatabaseNo = New System.Windows.Forms.TextBox()
        Me.labelDatabaseNo = New System.Windows.Forms.Label()
        Me.btnTestFE = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.textBoxDatabase = New System.Windows.Forms.TextBox()
        Me.labelDatabase = New System.Windows.Forms.Label()
        Me.textBoxDatabaseInstance = New System.Windows.Forms.TextBox()
        Me.labelFEPassword = New System.Windows.Forms.Label()
        Me.labelFEUsername = New System.Windows.Forms.Label()
        Me.textBoxFEPassword = New System.Windows.Forms.TextBox()
        Me.textBoxFEUsername = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbAttr40 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct40 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmbAttr39 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct39 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbAttr20 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct20 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbAttr19 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct19 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cmbAttr38 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct38 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmbAttr37 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct37 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cmbAttr36 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct36 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cmbAttr18 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct18 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cmbAttr17 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct17 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cmbAttr16 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct16 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmbAttr35 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct35 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmbAttr34 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct34 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbAttr15 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct15 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cmbAttr14 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct14 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cmbAttr33 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct33 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbAttr32 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct32 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmbAttr31 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct31 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbAttr30 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct30 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbAttr29 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct29 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmbAttr28 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct28 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmbAttr27 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct27 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbAttr10 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct10 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbAttr26 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct26 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbAttr09 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct09 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbAttr25 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct25 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbAttr08 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct08 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbAttr24 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct24 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbAttr07 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct07 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbAttr23 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct23 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbAttr06 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct06 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbAttr22 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct22 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbAttr05 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct05 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbAttr21 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct21 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbAttr04 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct04 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbAttr13 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct13 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbAttr03 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct03 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbAttr12 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct12 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbAttr02 = New System.Windows.Forms.ComboBox()
        Me.textboxDeduct02 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAttr11 = New System.Windows.Forms.ComboBox()
        Me.textboxDeduct11 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbAttr01 = New System.Windows.Forms.ComboBox()
        Me.textBoxDeduct01 = New System.Windows.Forms.TextBox()
        Me.label01 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnTestSQL = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.textBoxEmployerID = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.textBoxSL03OT10 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT09 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT08 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT07 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT06 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT05 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT04 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT03 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT02 = New System.Windows.Forms.TextBox()
        Me.textBoxSL03OT01 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.grpOvertimeDeferrals = New System.Windows.Forms.GroupBox()
        Me.textBoxEXCLPAY10 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY09 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY08 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY07 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY06 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY05 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY04 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY03 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY02 = New System.Windows.Forms.TextBox()
        Me.textBoxEXCLPAY01 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.groupboxConnectivity.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpOvertimeDeferrals.SuspendLayout()
        Me.SuspendLayout()
        '
        'groupboxConnectivity
        '
        Me.groupboxConnectivity.Controls.Add(Me.textSQLPassword)
        Me.groupboxConnectivity.Controls.Add(Me.textSQLUserName)
        Me.groupboxConnectivity.Controls.Add(Me.checkUseSQLAuthentication)
        Me.groupboxConnectivity.Controls.Add(Me.labSQLPassword)
        Me.groupboxConnectivity.Controls.Add(Me.labSQLAuthentication)
        Me.groupboxConnectivity.Controls.Add(Me.textBoxDatabaseNo)
        Me.groupboxConnectivity.Controls.Add(Me.labelDatabaseNo)
        Me.groupboxConnectivity.Controls.Add(Me.btnTestFE)
        Me.groupboxConnectivity.Controls.Add(Me.Label20)
        Me.groupboxConnectivity.Controls.Add(Me.textBoxDatabase)
        Me.groupboxConnectivity.Controls.Add(Me.labelDatabase)
        Me.groupboxConnectivity.Controls.Add(Me.textBoxDatabaseInstance)
        Me.groupboxConnectivity.Controls.Add(Me.labelFEPassword)
        Me.groupboxConnectivity.Controls.Add(Me.labelFEUsername)
        Me.groupboxConnectivity.Controls.Add(Me.textBoxFEPassword)
        Me.groupboxConnectivity.Controls.Add(Me.textBoxFEUsername)
        Me.groupboxConnectivity.Location = New System.Drawing.Point(13, 13)
        Me.groupboxConnectivity.Name = "groupboxConnectivity"
        Me.groupboxConnectivity.Size = New System.Drawing.Size(450, 175)
        Me.groupboxConnectivity.TabIndex = 0
        Me.groupboxConnectivity.TabStop = False
        Me.groupboxConnectivity.Text = "Connectivity"
        '
        'textSQLPassword
        '
        Me.textSQLPassword.Location = New System.Drawing.Point(256, 150)
        Me.textSQLPassword.Name = "textSQLPassword"
        Me.textSQLPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textSQLPassword.Size = New System.Drawing.Size(122, 20)
        Me.textSQLPassword.TabIndex = 67
        Me.textSQLPassword.Visible = False
        '
        'textSQLUserName
        '
        Me.textSQLUserName.Location = New System.Drawing.Point(87, 150)
        Me.textSQLUserName.Name = "textSQLUserName"
        Me.textSQLUserName.Size = New System.Drawing.Size(100, 20)
        Me.textSQLUserName.TabIndex = 66
        Me.textSQLUserName.Visible = False
        '
        'checkUseSQLAuthentication
        '
        Me.checkUseSQLAuthentication.AutoSize = True
        Me.checkUseSQLAuthentication.Location = New System.Drawing.Point(15, 129)
        Me.checkUseSQLAuthentication.Name = "checkUseSQLAuthentication"
        Me.checkUseSQLAuthentication.Size = New System.Drawing.Size(140, 17)
        Me.checkUseSQLAuthentication.TabIndex = 12
        Me.checkUseSQLAuthentication.Text = "Use SQL Authentication"
        Me.checkUseSQLAuthentication.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.checkUseSQLAuthentication.UseVisualStyleBackColor = True
        '
        'labSQLPassword
        '
        Me.labSQLPassword.AutoSize = True
        Me.labSQLPassword.Location = New System.Drawing.Point(194, 153)
        Me.labSQLPassword.Name = "labSQLPassword"
        Me.labSQLPassword.Size = New System.Drawing.Size(56, 13)
        Me.labSQLPassword.TabIndex = 11
        Me.labSQLPassword.Text = "Password:"
        Me.labSQLPassword.Visible = False
        '
        'labSQLAuthentication
        '
        Me.labSQLAuthentication.AutoSize = True
        Me.labSQLAuthentication.Location = New System.Drawing.Point(25, 153)
        Me.labSQLAuthentication.Name = "labSQLAuthentication"
        Me.labSQLAuthentication.Size = New System.Drawing.Size(58, 13)
        Me.labSQLAuthentication.TabIndex = 10
        Me.labSQLAuthentication.Text = "Username:"
        Me.labSQLAuthentication.Visible = False
        '
        'textBoxDatabaseNo
        '
        Me.textBoxDatabaseNo.Location = New System.Drawing.Point(371, 19)
        Me.textBoxDatabaseNo.MaxLength = 1
        Me.textBoxDatabaseNo.Name = "textBoxDatabaseNo"
        Me.textBoxDatabaseNo.Size = New System.Drawing.Size(26, 20)
        Me.textBoxDatabaseNo.TabIndex = 9
        '
        'labelDatabaseNo
        '
        Me.labelDatabaseNo.AutoSize = True
        Me.labelDatabaseNo.Location = New System.Drawing.Point(292, 22)
        Me.labelDatabaseNo.Name = "labelDatabaseNo"
        Me.labelDatabaseNo.Size = New System.Drawing.Size(73, 13)
        Me.labelDatabaseNo.TabIndex = 8
        Me.labelDatabaseNo.Text = "Database No:"
        '
        'btnTestFE
        '
        Me.btnTestFE.Location = New System.Drawing.Point(362, 48)
        Me.btnTestFE.Name = "btnTestFE"
        Me.btnTestFE.Size = New System.Drawing.Size(75, 23)
        Me.btnTestFE.TabIndex = 4
        Me.btnTestFE.Text = "Test"
        Me.btnTestFE.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 109)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 13)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Database:"
        '
        'textBoxDatabase
        '
        Me.textBoxDatabase.Location = New System.Drawing.Point(158, 106)
        Me.textBoxDatabase.Name = "textBoxDatabase"
        Me.textBoxDatabase.Size = New System.Drawing.Size(184, 20)
        Me.textBoxDatabase.TabIndex = 4
        '
        'labelDatabase
        '
        Me.labelDatabase.AutoSize = True
        Me.labelDatabase.Location = New System.Drawing.Point(12, 83)
        Me.labelDatabase.Name = "labelDatabase"
        Me.labelDatabase.Size = New System.Drawing.Size(126, 13)
        Me.labelDatabase.TabIndex = 5
        Me.labelDatabase.Text = "SQL Database\Instance:"
        '
        'textBoxDatabaseInstance
        '
        Me.textBoxDatabaseInstance.Location = New System.Drawing.Point(158, 80)
        Me.textBoxDatabaseInstance.Name = "textBoxDatabaseInstance"
        Me.textBoxDatabaseInstance.Size = New System.Drawing.Size(184, 20)
        Me.textBoxDatabaseInstance.TabIndex = 3
        '
        'labelFEPassword
        '
        Me.labelFEPassword.AutoSize = True
        Me.labelFEPassword.Location = New System.Drawing.Point(12, 48)
        Me.labelFEPassword.Name = "labelFEPassword"
        Me.labelFEPassword.Size = New System.Drawing.Size(72, 13)
        Me.labelFEPassword.TabIndex = 3
        Me.labelFEPassword.Text = "FE Password:"
        '
        'labelFEUsername
        '
        Me.labelFEUsername.AutoSize = True
        Me.labelFEUsername.Location = New System.Drawing.Point(12, 22)
        Me.labelFEUsername.Name = "labelFEUsername"
        Me.labelFEUsername.Size = New System.Drawing.Size(74, 13)
        Me.labelFEUsername.TabIndex = 2
        Me.labelFEUsername.Text = "FE Username:"
        '
        'textBoxFEPassword
        '
        Me.textBoxFEPassword.Location = New System.Drawing.Point(158, 45)
        Me.textBoxFEPassword.Name = "textBoxFEPassword"
        Me.textBoxFEPassword.Size = New System.Drawing.Size(128, 20)
        Me.textBoxFEPassword.TabIndex = 2
        '
        'textBoxFEUsername
        '
        Me.textBoxFEUsername.Location = New System.Drawing.Point(158, 19)
        Me.textBoxFEUsername.Name = "textBoxFEUsername"
        Me.textBoxFEUsername.Size = New System.Drawing.Size(128, 20)
        Me.textBoxFEUsername.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbAttr40)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct40)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.cmbAttr39)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct39)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.cmbAttr20)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct20)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.cmbAttr19)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct19)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.cmbAttr38)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct38)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.cmbAttr37)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct37)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.cmbAttr36)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct36)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.cmbAttr18)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct18)
        Me.GroupBox1.Controls.Add(Me.Label49)
        Me.GroupBox1.Controls.Add(Me.cmbAttr17)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct17)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Controls.Add(Me.cmbAttr16)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct16)
        Me.GroupBox1.Controls.Add(Me.Label51)
        Me.GroupBox1.Controls.Add(Me.cmbAttr35)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct35)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.cmbAttr34)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct34)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.cmbAttr15)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct15)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.cmbAttr14)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct14)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.cmbAttr33)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.cmbAttr32)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct32)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.cmbAttr31)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct31)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.cmbAttr30)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct30)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.cmbAttr29)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct29)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.cmbAttr28)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct28)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.cmbAttr27)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct27)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.cmbAttr10)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct10)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cmbAttr26)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct26)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cmbAttr09)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct09)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.cmbAttr25)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct25)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.cmbAttr08)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct08)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cmbAttr24)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct24)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cmbAttr07)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct07)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cmbAttr23)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct23)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmbAttr06)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct06)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbAttr22)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct22)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cmbAttr05)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct05)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cmbAttr21)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct21)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmbAttr04)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct04)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cmbAttr13)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct13)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmbAttr03)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct03)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cmbAttr12)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct12)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbAttr02)
        Me.GroupBox1.Controls.Add(Me.textboxDeduct02)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbAttr11)
        Me.GroupBox1.Controls.Add(Me.textboxDeduct11)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbAttr01)
        Me.GroupBox1.Controls.Add(Me.textBoxDeduct01)
        Me.GroupBox1.Controls.Add(Me.label01)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 198)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(450, 535)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Deductions"
        '
        'cmbAttr40
        '
        Me.cmbAttr40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr40.FormattingEnabled = True
        Me.cmbAttr40.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr40.Location = New System.Drawing.Point(357, 515)
        Me.cmbAttr40.Name = "cmbAttr40"
        Me.cmbAttr40.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr40.TabIndex = 115
        '
        'textBoxDeduct40
        '
        Me.textBoxDeduct40.Location = New System.Drawing.Point(251, 515)
        Me.textBoxDeduct40.Name = "textBoxDeduct40"
        Me.textBoxDeduct40.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct40.TabIndex = 114
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(228, 518)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(22, 13)
        Me.Label42.TabIndex = 117
        Me.Label42.Text = "40."
        '
        'cmbAttr39
        '
        Me.cmbAttr39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr39.FormattingEnabled = True
        Me.cmbAttr39.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr39.Location = New System.Drawing.Point(357, 489)
        Me.cmbAttr39.Name = "cmbAttr39"
        Me.cmbAttr39.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr39.TabIndex = 113
        '
        'textBoxDeduct39
        '
        Me.textBoxDeduct39.Location = New System.Drawing.Point(251, 489)
        Me.textBoxDeduct39.Name = "textBoxDeduct39"
        Me.textBoxDeduct39.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct39.TabIndex = 112
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(228, 492)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(22, 13)
        Me.Label43.TabIndex = 116
        Me.Label43.Text = "39."
        '
        'cmbAttr20
        '
        Me.cmbAttr20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr20.FormattingEnabled = True
        Me.cmbAttr20.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr20.Location = New System.Drawing.Point(134, 515)
        Me.cmbAttr20.Name = "cmbAttr20"
        Me.cmbAttr20.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr20.TabIndex = 111
        '
        'textBoxDeduct20
        '
        Me.textBoxDeduct20.Location = New System.Drawing.Point(28, 515)
        Me.textBoxDeduct20.Name = "textBoxDeduct20"
        Me.textBoxDeduct20.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct20.TabIndex = 110
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(5, 518)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(22, 13)
        Me.Label44.TabIndex = 107
        Me.Label44.Text = "20."
        '
        'cmbAttr19
        '
        Me.cmbAttr19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr19.FormattingEnabled = True
        Me.cmbAttr19.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr19.Location = New System.Drawing.Point(134, 489)
        Me.cmbAttr19.Name = "cmbAttr19"
        Me.cmbAttr19.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr19.TabIndex = 109
        '
        'textBoxDeduct19
        '
        Me.textBoxDeduct19.Location = New System.Drawing.Point(28, 489)
        Me.textBoxDeduct19.Name = "textBoxDeduct19"
        Me.textBoxDeduct19.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct19.TabIndex = 108
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(5, 492)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(22, 13)
        Me.Label45.TabIndex = 106
        Me.Label45.Text = "19."
        '
        'cmbAttr38
        '
        Me.cmbAttr38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr38.FormattingEnabled = True
        Me.cmbAttr38.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr38.Location = New System.Drawing.Point(357, 462)
        Me.cmbAttr38.Name = "cmbAttr38"
        Me.cmbAttr38.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr38.TabIndex = 102
        '
        'textBoxDeduct38
        '
        Me.textBoxDeduct38.Location = New System.Drawing.Point(251, 462)
        Me.textBoxDeduct38.Name = "textBoxDeduct38"
        Me.textBoxDeduct38.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct38.TabIndex = 101
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(228, 465)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(22, 13)
        Me.Label46.TabIndex = 105
        Me.Label46.Text = "38."
        '
        'cmbAttr37
        '
        Me.cmbAttr37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr37.FormattingEnabled = True
        Me.cmbAttr37.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr37.Location = New System.Drawing.Point(357, 436)
        Me.cmbAttr37.Name = "cmbAttr37"
        Me.cmbAttr37.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr37.TabIndex = 100
        '
        'textBoxDeduct37
        '
        Me.textBoxDeduct37.Location = New System.Drawing.Point(251, 436)
        Me.textBoxDeduct37.Name = "textBoxDeduct37"
        Me.textBoxDeduct37.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct37.TabIndex = 99
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(228, 439)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(22, 13)
        Me.Label47.TabIndex = 104
        Me.Label47.Text = "37."
        '
        'cmbAttr36
        '
        Me.cmbAttr36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr36.FormattingEnabled = True
        Me.cmbAttr36.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr36.Location = New System.Drawing.Point(357, 410)
        Me.cmbAttr36.Name = "cmbAttr36"
        Me.cmbAttr36.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr36.TabIndex = 98
        '
        'textBoxDeduct36
        '
        Me.textBoxDeduct36.Location = New System.Drawing.Point(251, 410)
        Me.textBoxDeduct36.Name = "textBoxDeduct36"
        Me.textBoxDeduct36.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct36.TabIndex = 97
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(228, 413)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(22, 13)
        Me.Label48.TabIndex = 103
        Me.Label48.Text = "36."
        '
        'cmbAttr18
        '
        Me.cmbAttr18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr18.FormattingEnabled = True
        Me.cmbAttr18.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr18.Location = New System.Drawing.Point(134, 462)
        Me.cmbAttr18.Name = "cmbAttr18"
        Me.cmbAttr18.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr18.TabIndex = 96
        '
        'textBoxDeduct18
        '
        Me.textBoxDeduct18.Location = New System.Drawing.Point(28, 462)
        Me.textBoxDeduct18.Name = "textBoxDeduct18"
        Me.textBoxDeduct18.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct18.TabIndex = 95
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(5, 465)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(22, 13)
        Me.Label49.TabIndex = 90
        Me.Label49.Text = "18."
        '
        'cmbAttr17
        '
        Me.cmbAttr17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr17.FormattingEnabled = True
        Me.cmbAttr17.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr17.Location = New System.Drawing.Point(134, 436)
        Me.cmbAttr17.Name = "cmbAttr17"
        Me.cmbAttr17.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr17.TabIndex = 94
        '
        'textBoxDeduct17
        '
        Me.textBoxDeduct17.Location = New System.Drawing.Point(28, 436)
        Me.textBoxDeduct17.Name = "textBoxDeduct17"
        Me.textBoxDeduct17.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct17.TabIndex = 93
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(5, 439)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(22, 13)
        Me.Label50.TabIndex = 89
        Me.Label50.Text = "17."
        '
        'cmbAttr16
        '
        Me.cmbAttr16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr16.FormattingEnabled = True
        Me.cmbAttr16.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr16.Location = New System.Drawing.Point(134, 410)
        Me.cmbAttr16.Name = "cmbAttr16"
        Me.cmbAttr16.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr16.TabIndex = 92
        '
        'textBoxDeduct16
        '
        Me.textBoxDeduct16.Location = New System.Drawing.Point(28, 410)
        Me.textBoxDeduct16.Name = "textBoxDeduct16"
        Me.textBoxDeduct16.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct16.TabIndex = 91
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(5, 413)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(22, 13)
        Me.Label51.TabIndex = 88
        Me.Label51.Text = "16."
        '
        'cmbAttr35
        '
        Me.cmbAttr35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr35.FormattingEnabled = True
        Me.cmbAttr35.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr35.Location = New System.Drawing.Point(357, 384)
        Me.cmbAttr35.Name = "cmbAttr35"
        Me.cmbAttr35.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr35.TabIndex = 85
        '
        'textBoxDeduct35
        '
        Me.textBoxDeduct35.Location = New System.Drawing.Point(251, 384)
        Me.textBoxDeduct35.Name = "textBoxDeduct35"
        Me.textBoxDeduct35.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct35.TabIndex = 84
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(228, 387)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(22, 13)
        Me.Label38.TabIndex = 87
        Me.Label38.Text = "35."
        '
        'cmbAttr34
        '
        Me.cmbAttr34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr34.FormattingEnabled = True
        Me.cmbAttr34.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr34.Location = New System.Drawing.Point(357, 358)
        Me.cmbAttr34.Name = "cmbAttr34"
        Me.cmbAttr34.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr34.TabIndex = 83
        '
        'textBoxDeduct34
        '
        Me.textBoxDeduct34.Location = New System.Drawing.Point(251, 358)
        Me.textBoxDeduct34.Name = "textBoxDeduct34"
        Me.textBoxDeduct34.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct34.TabIndex = 82
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(228, 361)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(22, 13)
        Me.Label39.TabIndex = 86
        Me.Label39.Text = "34."
        '
        'cmbAttr15
        '
        Me.cmbAttr15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr15.FormattingEnabled = True
        Me.cmbAttr15.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr15.Location = New System.Drawing.Point(134, 384)
        Me.cmbAttr15.Name = "cmbAttr15"
        Me.cmbAttr15.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr15.TabIndex = 81
        '
        'textBoxDeduct15
        '
        Me.textBoxDeduct15.Location = New System.Drawing.Point(28, 384)
        Me.textBoxDeduct15.Name = "textBoxDeduct15"
        Me.textBoxDeduct15.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct15.TabIndex = 80
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(5, 387)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(22, 13)
        Me.Label40.TabIndex = 77
        Me.Label40.Text = "15."
        '
        'cmbAttr14
        '
        Me.cmbAttr14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr14.FormattingEnabled = True
        Me.cmbAttr14.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr14.Location = New System.Drawing.Point(134, 358)
        Me.cmbAttr14.Name = "cmbAttr14"
        Me.cmbAttr14.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr14.TabIndex = 79
        '
        'textBoxDeduct14
        '
        Me.textBoxDeduct14.Location = New System.Drawing.Point(28, 358)
        Me.textBoxDeduct14.Name = "textBoxDeduct14"
        Me.textBoxDeduct14.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct14.TabIndex = 78
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(5, 361)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(22, 13)
        Me.Label41.TabIndex = 76
        Me.Label41.Text = "14."
        '
        'cmbAttr33
        '
        Me.cmbAttr33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr33.FormattingEnabled = True
        Me.cmbAttr33.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr33.Location = New System.Drawing.Point(357, 331)
        Me.cmbAttr33.Name = "cmbAttr33"
        Me.cmbAttr33.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr33.TabIndex = 72
        '
        'textBoxDeduct33
        '
        Me.textBoxDeduct33.Location = New System.Drawing.Point(251, 331)
        Me.textBoxDeduct33.Name = "textBoxDeduct33"
        Me.textBoxDeduct33.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct33.TabIndex = 71
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(228, 334)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(22, 13)
        Me.Label32.TabIndex = 75
        Me.Label32.Text = "33."
        '
        'cmbAttr32
        '
        Me.cmbAttr32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr32.FormattingEnabled = True
        Me.cmbAttr32.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr32.Location = New System.Drawing.Point(357, 305)
        Me.cmbAttr32.Name = "cmbAttr32"
        Me.cmbAttr32.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr32.TabIndex = 70
        '
        'textBoxDeduct32
        '
        Me.textBoxDeduct32.Location = New System.Drawing.Point(251, 305)
        Me.textBoxDeduct32.Name = "textBoxDeduct32"
        Me.textBoxDeduct32.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct32.TabIndex = 69
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(228, 308)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(22, 13)
        Me.Label33.TabIndex = 74
        Me.Label33.Text = "32."
        '
        'cmbAttr31
        '
        Me.cmbAttr31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr31.FormattingEnabled = True
        Me.cmbAttr31.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr31.Location = New System.Drawing.Point(357, 279)
        Me.cmbAttr31.Name = "cmbAttr31"
        Me.cmbAttr31.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr31.TabIndex = 68
        '
        'textBoxDeduct31
        '
        Me.textBoxDeduct31.Location = New System.Drawing.Point(251, 279)
        Me.textBoxDeduct31.Name = "textBoxDeduct31"
        Me.textBoxDeduct31.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct31.TabIndex = 66
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(228, 282)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 13)
        Me.Label34.TabIndex = 73
        Me.Label34.Text = "31."
        '
        'cmbAttr30
        '
        Me.cmbAttr30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr30.FormattingEnabled = True
        Me.cmbAttr30.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr30.Location = New System.Drawing.Point(357, 253)
        Me.cmbAttr30.Name = "cmbAttr30"
        Me.cmbAttr30.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr30.TabIndex = 65
        '
        'textBoxDeduct30
        '
        Me.textBoxDeduct30.Location = New System.Drawing.Point(251, 253)
        Me.textBoxDeduct30.Name = "textBoxDeduct30"
        Me.textBoxDeduct30.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct30.TabIndex = 64
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(228, 256)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(22, 13)
        Me.Label35.TabIndex = 67
        Me.Label35.Text = "30."
        '
        'cmbAttr29
        '
        Me.cmbAttr29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr29.FormattingEnabled = True
        Me.cmbAttr29.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr29.Location = New System.Drawing.Point(357, 227)
        Me.cmbAttr29.Name = "cmbAttr29"
        Me.cmbAttr29.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr29.TabIndex = 63
        '
        'textBoxDeduct29
        '
        Me.textBoxDeduct29.Location = New System.Drawing.Point(251, 227)
        Me.textBoxDeduct29.Name = "textBoxDeduct29"
        Me.textBoxDeduct29.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct29.TabIndex = 62
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(228, 230)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(22, 13)
        Me.Label36.TabIndex = 59
        Me.Label36.Text = "29."
        '
        'cmbAttr28
        '
        Me.cmbAttr28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr28.FormattingEnabled = True
        Me.cmbAttr28.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr28.Location = New System.Drawing.Point(357, 201)
        Me.cmbAttr28.Name = "cmbAttr28"
        Me.cmbAttr28.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr28.TabIndex = 61
        '
        'textBoxDeduct28
        '
        Me.textBoxDeduct28.Location = New System.Drawing.Point(251, 201)
        Me.textBoxDeduct28.Name = "textBoxDeduct28"
        Me.textBoxDeduct28.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct28.TabIndex = 60
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(228, 204)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(22, 13)
        Me.Label37.TabIndex = 58
        Me.Label37.Text = "28."
        '
        'cmbAttr27
        '
        Me.cmbAttr27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr27.FormattingEnabled = True
        Me.cmbAttr27.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr27.Location = New System.Drawing.Point(357, 175)
        Me.cmbAttr27.Name = "cmbAttr27"
        Me.cmbAttr27.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr27.TabIndex = 44
        '
        'textBoxDeduct27
        '
        Me.textBoxDeduct27.Location = New System.Drawing.Point(251, 175)
        Me.textBoxDeduct27.Name = "textBoxDeduct27"
        Me.textBoxDeduct27.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct27.TabIndex = 43
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(228, 178)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 13)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "27."
        '
        'cmbAttr10
        '
        Me.cmbAttr10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr10.FormattingEnabled = True
        Me.cmbAttr10.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr10.Location = New System.Drawing.Point(135, 253)
        Me.cmbAttr10.Name = "cmbAttr10"
        Me.cmbAttr10.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr10.TabIndex = 24
        '
        'textBoxDeduct10
        '
        Me.textBoxDeduct10.Location = New System.Drawing.Point(28, 253)
        Me.textBoxDeduct10.Name = "textBoxDeduct10"
        Me.textBoxDeduct10.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct10.TabIndex = 23
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 256)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 13)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "10."
        '
        'cmbAttr26
        '
        Me.cmbAttr26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr26.FormattingEnabled = True
        Me.cmbAttr26.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr26.Location = New System.Drawing.Point(357, 149)
        Me.cmbAttr26.Name = "cmbAttr26"
        Me.cmbAttr26.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr26.TabIndex = 42
        '
        'textBoxDeduct26
        '
        Me.textBoxDeduct26.Location = New System.Drawing.Point(251, 149)
        Me.textBoxDeduct26.Name = "textBoxDeduct26"
        Me.textBoxDeduct26.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct26.TabIndex = 41
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(228, 152)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 13)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "26."
        '
        'cmbAttr09
        '
        Me.cmbAttr09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr09.FormattingEnabled = True
        Me.cmbAttr09.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr09.Location = New System.Drawing.Point(135, 227)
        Me.cmbAttr09.Name = "cmbAttr09"
        Me.cmbAttr09.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr09.TabIndex = 22
        '
        'textBoxDeduct09
        '
        Me.textBoxDeduct09.Location = New System.Drawing.Point(28, 227)
        Me.textBoxDeduct09.Name = "textBoxDeduct09"
        Me.textBoxDeduct09.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct09.TabIndex = 21
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 230)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 13)
        Me.Label17.TabIndex = 48
        Me.Label17.Text = "9."
        '
        'cmbAttr25
        '
        Me.cmbAttr25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr25.FormattingEnabled = True
        Me.cmbAttr25.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr25.Location = New System.Drawing.Point(357, 123)
        Me.cmbAttr25.Name = "cmbAttr25"
        Me.cmbAttr25.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr25.TabIndex = 40
        '
        'textBoxDeduct25
        '
        Me.textBoxDeduct25.Location = New System.Drawing.Point(251, 123)
        Me.textBoxDeduct25.Name = "textBoxDeduct25"
        Me.textBoxDeduct25.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct25.TabIndex = 39
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(228, 126)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "25."
        '
        'cmbAttr08
        '
        Me.cmbAttr08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr08.FormattingEnabled = True
        Me.cmbAttr08.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr08.Location = New System.Drawing.Point(135, 201)
        Me.cmbAttr08.Name = "cmbAttr08"
        Me.cmbAttr08.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr08.TabIndex = 20
        '
        'textBoxDeduct08
        '
        Me.textBoxDeduct08.Location = New System.Drawing.Point(28, 201)
        Me.textBoxDeduct08.Name = "textBoxDeduct08"
        Me.textBoxDeduct08.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct08.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 204)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "8."
        '
        'cmbAttr24
        '
        Me.cmbAttr24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr24.FormattingEnabled = True
        Me.cmbAttr24.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr24.Location = New System.Drawing.Point(357, 97)
        Me.cmbAttr24.Name = "cmbAttr24"
        Me.cmbAttr24.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr24.TabIndex = 38
        '
        'textBoxDeduct24
        '
        Me.textBoxDeduct24.Location = New System.Drawing.Point(251, 97)
        Me.textBoxDeduct24.Name = "textBoxDeduct24"
        Me.textBoxDeduct24.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct24.TabIndex = 37
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(228, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "24."
        '
        'cmbAttr07
        '
        Me.cmbAttr07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr07.FormattingEnabled = True
        Me.cmbAttr07.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr07.Location = New System.Drawing.Point(135, 175)
        Me.cmbAttr07.Name = "cmbAttr07"
        Me.cmbAttr07.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr07.TabIndex = 18
        '
        'textBoxDeduct07
        '
        Me.textBoxDeduct07.Location = New System.Drawing.Point(28, 175)
        Me.textBoxDeduct07.Name = "textBoxDeduct07"
        Me.textBoxDeduct07.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct07.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 178)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "7."
        '
        'cmbAttr23
        '
        Me.cmbAttr23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr23.FormattingEnabled = True
        Me.cmbAttr23.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr23.Location = New System.Drawing.Point(357, 71)
        Me.cmbAttr23.Name = "cmbAttr23"
        Me.cmbAttr23.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr23.TabIndex = 36
        '
        'textBoxDeduct23
        '
        Me.textBoxDeduct23.Location = New System.Drawing.Point(251, 71)
        Me.textBoxDeduct23.Name = "textBoxDeduct23"
        Me.textBoxDeduct23.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct23.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(228, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 13)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "23."
        '
        'cmbAttr06
        '
        Me.cmbAttr06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr06.FormattingEnabled = True
        Me.cmbAttr06.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr06.Location = New System.Drawing.Point(135, 149)
        Me.cmbAttr06.Name = "cmbAttr06"
        Me.cmbAttr06.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr06.TabIndex = 16
        '
        'textBoxDeduct06
        '
        Me.textBoxDeduct06.Location = New System.Drawing.Point(28, 149)
        Me.textBoxDeduct06.Name = "textBoxDeduct06"
        Me.textBoxDeduct06.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct06.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "6."
        '
        'cmbAttr22
        '
        Me.cmbAttr22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr22.FormattingEnabled = True
        Me.cmbAttr22.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr22.Location = New System.Drawing.Point(357, 45)
        Me.cmbAttr22.Name = "cmbAttr22"
        Me.cmbAttr22.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr22.TabIndex = 34
        '
        'textBoxDeduct22
        '
        Me.textBoxDeduct22.Location = New System.Drawing.Point(251, 45)
        Me.textBoxDeduct22.Name = "textBoxDeduct22"
        Me.textBoxDeduct22.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct22.TabIndex = 33
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(228, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "22."
        '
        'cmbAttr05
        '
        Me.cmbAttr05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr05.FormattingEnabled = True
        Me.cmbAttr05.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr05.Location = New System.Drawing.Point(135, 123)
        Me.cmbAttr05.Name = "cmbAttr05"
        Me.cmbAttr05.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr05.TabIndex = 14
        '
        'textBoxDeduct05
        '
        Me.textBoxDeduct05.Location = New System.Drawing.Point(28, 123)
        Me.textBoxDeduct05.Name = "textBoxDeduct05"
        Me.textBoxDeduct05.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct05.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "5."
        '
        'cmbAttr21
        '
        Me.cmbAttr21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr21.FormattingEnabled = True
        Me.cmbAttr21.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr21.Location = New System.Drawing.Point(357, 19)
        Me.cmbAttr21.Name = "cmbAttr21"
        Me.cmbAttr21.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr21.TabIndex = 32
        '
        'textBoxDeduct21
        '
        Me.textBoxDeduct21.Location = New System.Drawing.Point(251, 19)
        Me.textBoxDeduct21.Name = "textBoxDeduct21"
        Me.textBoxDeduct21.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct21.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(228, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "21."
        '
        'cmbAttr04
        '
        Me.cmbAttr04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr04.FormattingEnabled = True
        Me.cmbAttr04.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr04.Location = New System.Drawing.Point(135, 97)
        Me.cmbAttr04.Name = "cmbAttr04"
        Me.cmbAttr04.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr04.TabIndex = 12
        '
        'textBoxDeduct04
        '
        Me.textBoxDeduct04.Location = New System.Drawing.Point(28, 97)
        Me.textBoxDeduct04.Name = "textBoxDeduct04"
        Me.textBoxDeduct04.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct04.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "4."
        '
        'cmbAttr13
        '
        Me.cmbAttr13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr13.FormattingEnabled = True
        Me.cmbAttr13.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr13.Location = New System.Drawing.Point(134, 331)
        Me.cmbAttr13.Name = "cmbAttr13"
        Me.cmbAttr13.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr13.TabIndex = 30
        '
        'textBoxDeduct13
        '
        Me.textBoxDeduct13.Location = New System.Drawing.Point(28, 331)
        Me.textBoxDeduct13.Name = "textBoxDeduct13"
        Me.textBoxDeduct13.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct13.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 334)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "13."
        '
        'cmbAttr03
        '
        Me.cmbAttr03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr03.FormattingEnabled = True
        Me.cmbAttr03.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr03.Location = New System.Drawing.Point(135, 71)
        Me.cmbAttr03.Name = "cmbAttr03"
        Me.cmbAttr03.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr03.TabIndex = 10
        '
        'textBoxDeduct03
        '
        Me.textBoxDeduct03.Location = New System.Drawing.Point(28, 71)
        Me.textBoxDeduct03.Name = "textBoxDeduct03"
        Me.textBoxDeduct03.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct03.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "3."
        '
        'cmbAttr12
        '
        Me.cmbAttr12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr12.FormattingEnabled = True
        Me.cmbAttr12.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr12.Location = New System.Drawing.Point(134, 305)
        Me.cmbAttr12.Name = "cmbAttr12"
        Me.cmbAttr12.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr12.TabIndex = 28
        '
        'textBoxDeduct12
        '
        Me.textBoxDeduct12.Location = New System.Drawing.Point(28, 305)
        Me.textBoxDeduct12.Name = "textBoxDeduct12"
        Me.textBoxDeduct12.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct12.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 308)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "12."
        '
        'cmbAttr02
        '
        Me.cmbAttr02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr02.FormattingEnabled = True
        Me.cmbAttr02.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr02.Location = New System.Drawing.Point(135, 45)
        Me.cmbAttr02.Name = "cmbAttr02"
        Me.cmbAttr02.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr02.TabIndex = 8
        '
        'textboxDeduct02
        '
        Me.textboxDeduct02.Location = New System.Drawing.Point(28, 45)
        Me.textboxDeduct02.Name = "textboxDeduct02"
        Me.textboxDeduct02.Size = New System.Drawing.Size(100, 20)
        Me.textboxDeduct02.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "2."
        '
        'cmbAttr11
        '
        Me.cmbAttr11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr11.FormattingEnabled = True
        Me.cmbAttr11.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr11.Location = New System.Drawing.Point(134, 279)
        Me.cmbAttr11.Name = "cmbAttr11"
        Me.cmbAttr11.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr11.TabIndex = 26
        '
        'textboxDeduct11
        '
        Me.textboxDeduct11.Location = New System.Drawing.Point(28, 279)
        Me.textboxDeduct11.Name = "textboxDeduct11"
        Me.textboxDeduct11.Size = New System.Drawing.Size(100, 20)
        Me.textboxDeduct11.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 282)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "11."
        '
        'cmbAttr01
        '
        Me.cmbAttr01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAttr01.FormattingEnabled = True
        Me.cmbAttr01.Items.AddRange(New Object() {"NONE", "RG01", "RG03", "SL01", "SL03", "VA*", "ECO1", "ECR1", "EPR1", "EPS1"})
        Me.cmbAttr01.Location = New System.Drawing.Point(135, 19)
        Me.cmbAttr01.Name = "cmbAttr01"
        Me.cmbAttr01.Size = New System.Drawing.Size(78, 21)
        Me.cmbAttr01.TabIndex = 6
        '
        'textBoxDeduct01
        '
        Me.textBoxDeduct01.Location = New System.Drawing.Point(28, 19)
        Me.textBoxDeduct01.Name = "textBoxDeduct01"
        Me.textBoxDeduct01.Size = New System.Drawing.Size(100, 20)
        Me.textBoxDeduct01.TabIndex = 5
        '
        'label01
        '
        Me.label01.AutoSize = True
        Me.label01.Location = New System.Drawing.Point(6, 22)
        Me.label01.Name = "label01"
        Me.label01.Size = New System.Drawing.Size(16, 13)
        Me.label01.TabIndex = 0
        Me.label01.Text = "1."
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(695, 25)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(695, 54)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnTestSQL
        '
        Me.btnTestSQL.Location = New System.Drawing.Point(375, 112)
        Me.btnTestSQL.Name = "btnTestSQL"
        Me.btnTestSQL.Size = New System.Drawing.Size(75, 23)
        Me.btnTestSQL.TabIndex = 5
        Me.btnTestSQL.Text = "Test"
        Me.btnTestSQL.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(25, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "IMRF Employer ID:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.textBoxEmployerID)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Location = New System.Drawing.Point(482, 447)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(161, 72)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Account"
        '
        'textBoxEmployerID
        '
        Me.textBoxEmployerID.Location = New System.Drawing.Point(28, 38)
        Me.textBoxEmployerID.Name = "textBoxEmployerID"
        Me.textBoxEmployerID.Size = New System.Drawing.Size(103, 20)
        Me.textBoxEmployerID.TabIndex = 9
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT10)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT09)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT08)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT07)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT06)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT05)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT04)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT03)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT02)
        Me.GroupBox3.Controls.Add(Me.textBoxSL03OT01)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Location = New System.Drawing.Point(482, 153)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(145, 286)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "SL03 Overtime Deferrals"
        '
        'textBoxSL03OT10
        '
        Me.textBoxSL03OT10.Location = New System.Drawing.Point(37, 253)
        Me.textBoxSL03OT10.Name = "textBoxSL03OT10"
        Me.textBoxSL03OT10.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT10.TabIndex = 74
        '
        'textBoxSL03OT09
        '
        Me.textBoxSL03OT09.Location = New System.Drawing.Point(37, 227)
        Me.textBoxSL03OT09.Name = "textBoxSL03OT09"
        Me.textBoxSL03OT09.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT09.TabIndex = 73
        '
        'textBoxSL03OT08
        '
        Me.textBoxSL03OT08.Location = New System.Drawing.Point(37, 201)
        Me.textBoxSL03OT08.Name = "textBoxSL03OT08"
        Me.textBoxSL03OT08.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT08.TabIndex = 72
        '
        'textBoxSL03OT07
        '
        Me.textBoxSL03OT07.Location = New System.Drawing.Point(37, 175)
        Me.textBoxSL03OT07.Name = "textBoxSL03OT07"
        Me.textBoxSL03OT07.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT07.TabIndex = 71
        '
        'textBoxSL03OT06
        '
        Me.textBoxSL03OT06.Location = New System.Drawing.Point(37, 149)
        Me.textBoxSL03OT06.Name = "textBoxSL03OT06"
        Me.textBoxSL03OT06.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT06.TabIndex = 70
        '
        'textBoxSL03OT05
        '
        Me.textBoxSL03OT05.Location = New System.Drawing.Point(37, 123)
        Me.textBoxSL03OT05.Name = "textBoxSL03OT05"
        Me.textBoxSL03OT05.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT05.TabIndex = 69
        '
        'textBoxSL03OT04
        '
        Me.textBoxSL03OT04.Location = New System.Drawing.Point(37, 97)
        Me.textBoxSL03OT04.Name = "textBoxSL03OT04"
        Me.textBoxSL03OT04.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT04.TabIndex = 68
        '
        'textBoxSL03OT03
        '
        Me.textBoxSL03OT03.Location = New System.Drawing.Point(37, 71)
        Me.textBoxSL03OT03.Name = "textBoxSL03OT03"
        Me.textBoxSL03OT03.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT03.TabIndex = 67
        '
        'textBoxSL03OT02
        '
        Me.textBoxSL03OT02.Location = New System.Drawing.Point(37, 45)
        Me.textBoxSL03OT02.Name = "textBoxSL03OT02"
        Me.textBoxSL03OT02.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT02.TabIndex = 66
        '
        'textBoxSL03OT01
        '
        Me.textBoxSL03OT01.Location = New System.Drawing.Point(37, 19)
        Me.textBoxSL03OT01.Name = "textBoxSL03OT01"
        Me.textBoxSL03OT01.Size = New System.Drawing.Size(100, 20)
        Me.textBoxSL03OT01.TabIndex = 65
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(15, 256)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 13)
        Me.Label22.TabIndex = 64
        Me.Label22.Text = "10."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 230)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 13)
        Me.Label23.TabIndex = 63
        Me.Label23.Text = "9."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 204)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(16, 13)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "8."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(15, 178)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 13)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "7."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 152)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(16, 13)
        Me.Label26.TabIndex = 60
        Me.Label26.Text = "6."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(15, 126)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(16, 13)
        Me.Label27.TabIndex = 59
        Me.Label27.Text = "5."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(15, 100)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 13)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "4."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(15, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 13)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "3."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(15, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 13)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "2."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(15, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 13)
        Me.Label31.TabIndex = 55
        Me.Label31.Text = "1."
        '
        'grpOvertimeDeferrals
        '
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY10)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY09)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY08)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY07)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY06)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY05)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY04)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY03)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY02)
        Me.grpOvertimeDeferrals.Controls.Add(Me.textBoxEXCLPAY01)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label52)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label53)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label54)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label55)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label56)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label57)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label58)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label59)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label60)
        Me.grpOvertimeDeferrals.Controls.Add(Me.Label61)
        Me.grpOvertimeDeferrals.Location = New System.Drawing.Point(633, 153)
        Me.grpOvertimeDeferrals.Name = "grpOvertimeDeferrals"
        Me.grpOvertimeDeferrals.Size = New System.Drawing.Size(158, 286)
        Me.grpOvertimeDeferrals.TabIndex = 8
        Me.grpOvertimeDeferrals.TabStop = False
        Me.grpOvertimeDeferrals.Text = "SL01 Pay Type Exclusions"
        '
        'textBoxEXCLPAY10
        '
        Me.textBoxEXCLPAY10.Location = New System.Drawing.Point(37, 253)
        Me.textBoxEXCLPAY10.Name = "textBoxEXCLPAY10"
        Me.textBoxEXCLPAY10.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY10.TabIndex = 74
        '
        'textBoxEXCLPAY09
        '
        Me.textBoxEXCLPAY09.Location = New System.Drawing.Point(37, 227)
        Me.textBoxEXCLPAY09.Name = "textBoxEXCLPAY09"
        Me.textBoxEXCLPAY09.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY09.TabIndex = 73
        '
        'textBoxEXCLPAY08
        '
        Me.textBoxEXCLPAY08.Location = New System.Drawing.Point(37, 201)
        Me.textBoxEXCLPAY08.Name = "textBoxEXCLPAY08"
        Me.textBoxEXCLPAY08.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY08.TabIndex = 72
        '
        'textBoxEXCLPAY07
        '
        Me.textBoxEXCLPAY07.Location = New System.Drawing.Point(37, 175)
        Me.textBoxEXCLPAY07.Name = "textBoxEXCLPAY07"
        Me.textBoxEXCLPAY07.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY07.TabIndex = 71
        '
        'textBoxEXCLPAY06
        '
        Me.textBoxEXCLPAY06.Location = New System.Drawing.Point(37, 149)
        Me.textBoxEXCLPAY06.Name = "textBoxEXCLPAY06"
        Me.textBoxEXCLPAY06.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY06.TabIndex = 70
        '
        'textBoxEXCLPAY05
        '
        Me.textBoxEXCLPAY05.Location = New System.Drawing.Point(37, 123)
        Me.textBoxEXCLPAY05.Name = "textBoxEXCLPAY05"
        Me.textBoxEXCLPAY05.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY05.TabIndex = 69
        '
        'textBoxEXCLPAY04
        '
        Me.textBoxEXCLPAY04.Location = New System.Drawing.Point(37, 97)
        Me.textBoxEXCLPAY04.Name = "textBoxEXCLPAY04"
        Me.textBoxEXCLPAY04.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY04.TabIndex = 68
        '
        'textBoxEXCLPAY03
        '
        Me.textBoxEXCLPAY03.Location = New System.Drawing.Point(37, 71)
        Me.textBoxEXCLPAY03.Name = "textBoxEXCLPAY03"
        Me.textBoxEXCLPAY03.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY03.TabIndex = 67
        '
        'textBoxEXCLPAY02
        '
        Me.textBoxEXCLPAY02.Location = New System.Drawing.Point(37, 45)
        Me.textBoxEXCLPAY02.Name = "textBoxEXCLPAY02"
        Me.textBoxEXCLPAY02.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY02.TabIndex = 66
        '
        'textBoxEXCLPAY01
        '
        Me.textBoxEXCLPAY01.Location = New System.Drawing.Point(37, 19)
        Me.textBoxEXCLPAY01.Name = "textBoxEXCLPAY01"
        Me.textBoxEXCLPAY01.Size = New System.Drawing.Size(100, 20)
        Me.textBoxEXCLPAY01.TabIndex = 65
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(15, 256)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(22, 13)
        Me.Label52.TabIndex = 64
        Me.Label52.Text = "10."
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(15, 230)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 13)
        Me.Label53.TabIndex = 63
        Me.Label53.Text = "9."
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(15, 204)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(16, 13)
        Me.Label54.TabIndex = 62
        Me.Label54.Text = "8."
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(15, 178)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 13)
        Me.Label55.TabIndex = 61
        Me.Label55.Text = "7."
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(15, 152)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 13)
        Me.Label56.TabIndex = 60
        Me.Label56.Text = "6."
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(15, 126)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(16, 13)
        Me.Label57.TabIndex = 59
        Me.Label57.Text = "5."
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(15, 100)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(16, 13)
        Me.Label58.TabIndex = 58
        Me.Label58.Text = "4."
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(15, 74)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(16, 13)
        Me.Label59.TabIndex = 57
        Me.Label59.Text = "3."
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(15, 48)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(16, 13)
        Me.Label60.TabIndex = 56
        Me.Label60.Text = "2."
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(15, 22)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(16, 13)
        Me.Label61.TabIndex = 55
        Me.Label61.Text = "1."
        '
        'Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 732)
        Me.Controls.Add(Me.grpOvertimeDeferrals)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnTestSQL)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.groupboxConnectivity)
        Me.Name = "Setup"
        Me.Text = "Setup"
        Me.groupboxConnectivity.ResumeLayout(False)
        Me.groupboxConnectivity.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpOvertimeDeferrals.ResumeLayout(False)
        Me.grpOvertimeDeferrals.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

Partial Class Setup
    Inherits System.Windows.Forms.Form

End Class

Partial Class Setup
  Inherits System.Windows.Forms.Form

End Class
