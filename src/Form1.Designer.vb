<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.btnGetSSNsfromFE = New System.Windows.Forms.Button()
		Me.btnGetIMRFData = New System.Windows.Forms.Button()
		Me.statusMain = New System.Windows.Forms.StatusStrip()
		Me.toolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
		Me.datetimePicker = New System.Windows.Forms.DateTimePicker()
		Me.labelMonthEnd = New System.Windows.Forms.Label()
		Me.btnSetup = New System.Windows.Forms.Button()
		Me.LabelVersion = New System.Windows.Forms.Label()
		Me.labelCopyright = New System.Windows.Forms.Label()
		Me.statusMain.SuspendLayout()
		Me.SuspendLayout()
		'
		'btnGetSSNsfromFE
		'
		Me.btnGetSSNsfromFE.Location = New System.Drawing.Point(67, 22)
		Me.btnGetSSNsfromFE.Name = "btnGetSSNsfromFE"
		Me.btnGetSSNsfromFE.Size = New System.Drawing.Size(157, 41)
		Me.btnGetSSNsfromFE.TabIndex = 0
		Me.btnGetSSNsfromFE.Text = "Get SSN#s from FE"
		Me.btnGetSSNsfromFE.UseVisualStyleBackColor = True
		'
		'btnGetIMRFData
		'
		Me.btnGetIMRFData.Location = New System.Drawing.Point(67, 124)
		Me.btnGetIMRFData.Name = "btnGetIMRFData"
		Me.btnGetIMRFData.Size = New System.Drawing.Size(157, 39)
		Me.btnGetIMRFData.TabIndex = 1
		Me.btnGetIMRFData.Text = "Get IMRF Data from FE"
		Me.btnGetIMRFData.UseVisualStyleBackColor = True
		'
		'statusMain
		'
		Me.statusMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripStatusLabel})
		Me.statusMain.Location = New System.Drawing.Point(0, 240)
		Me.statusMain.Name = "statusMain"
		Me.statusMain.Size = New System.Drawing.Size(284, 22)
		Me.statusMain.TabIndex = 2
		Me.statusMain.Text = "StatusStrip1"
		'
		'toolStripStatusLabel
		'
		Me.toolStripStatusLabel.Name = "toolStripStatusLabel"
		Me.toolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
		'
		'datetimePicker
		'
		Me.datetimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.datetimePicker.Location = New System.Drawing.Point(132, 83)
		Me.datetimePicker.Name = "datetimePicker"
		Me.datetimePicker.Size = New System.Drawing.Size(96, 20)
		Me.datetimePicker.TabIndex = 3
		'
		'labelMonthEnd
		'
		Me.labelMonthEnd.AutoSize = True
		Me.labelMonthEnd.Location = New System.Drawing.Point(64, 89)
		Me.labelMonthEnd.Name = "labelMonthEnd"
		Me.labelMonthEnd.Size = New System.Drawing.Size(62, 13)
		Me.labelMonthEnd.TabIndex = 4
		Me.labelMonthEnd.Text = "Month End:"
		'
		'btnSetup
		'
		Me.btnSetup.Location = New System.Drawing.Point(197, 194)
		Me.btnSetup.Name = "btnSetup"
		Me.btnSetup.Size = New System.Drawing.Size(75, 23)
		Me.btnSetup.TabIndex = 5
		Me.btnSetup.Text = "Setup"
		Me.btnSetup.UseVisualStyleBackColor = True
		'
		'LabelVersion
		'
		Me.LabelVersion.AutoSize = True
		Me.LabelVersion.Location = New System.Drawing.Point(12, 204)
		Me.LabelVersion.Name = "LabelVersion"
		Me.LabelVersion.Size = New System.Drawing.Size(125, 13)
		Me.LabelVersion.TabIndex = 6
		Me.LabelVersion.Text = "Version 1.1.6 7-Jan-2021"
		'
		'labelCopyright
		'
		Me.labelCopyright.AutoSize = True
		Me.labelCopyright.Location = New System.Drawing.Point(25, 220)
		Me.labelCopyright.Name = "labelCopyright"
		Me.labelCopyright.Size = New System.Drawing.Size(236, 13)
		Me.labelCopyright.TabIndex = 16
		Me.labelCopyright.Text = "Copyright (c) 2016, Galvalia Inc. All rights reserved"
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(284, 262)
		Me.Controls.Add(Me.labelCopyright)
		Me.Controls.Add(Me.LabelVersion)
		Me.Controls.Add(Me.btnSetup)
		Me.Controls.Add(Me.labelMonthEnd)
		Me.Controls.Add(Me.datetimePicker)
		Me.Controls.Add(Me.statusMain)
		Me.Controls.Add(Me.btnGetIMRFData)
		Me.Controls.Add(Me.btnGetSSNsfromFE)
		Me.Name = "Form1"
		Me.Text = "FE IMRF Reporter"
		Me.statusMain.ResumeLayout(False)
		Me.statusMain.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents btnGetSSNsfromFE As Button
	Friend WithEvents btnGetIMRFData As Button
	Friend WithEvents statusMain As StatusStrip
	Friend WithEvents datetimePicker As DateTimePicker
	Friend WithEvents labelMonthEnd As Label
	Friend WithEvents btnSetup As Button
	Friend WithEvents LabelVersion As Label
	Friend WithEvents toolStripStatusLabel As ToolStripStatusLabel
	Friend WithEvents labelCopyright As Label
End Class
