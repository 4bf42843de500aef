<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmUpdate
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.optFlow0 = New System.Windows.Forms.RadioButton
		Me.optFlow1 = New System.Windows.Forms.RadioButton
		Me.optFlow2 = New System.Windows.Forms.RadioButton
		Me.optFlow3 = New System.Windows.Forms.RadioButton
		Me.Label3 = New System.Windows.Forms.Label
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.GroupBox3.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox3
		'
		Me.GroupBox3.Location = New System.Drawing.Point(24, 16)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(200, 176)
		Me.GroupBox3.Text = "Version"
		Me.GroupBox3.Controls.Add(Me.optFlow0)
		Me.GroupBox3.Controls.Add(Me.optFlow1)
		Me.GroupBox3.Controls.Add(Me.optFlow2)
		Me.GroupBox3.Controls.Add(Me.optFlow3)
		'
		'optFlow0
		'
		Me.optFlow0.Location = New System.Drawing.Point(24, 32)
		Me.optFlow0.Name = "optFlow0"
		Me.optFlow0.Size = New System.Drawing.Size(160, 24)
		Me.optFlow0.Text = "Professional"
		'
		'optFlow1
		'
		Me.optFlow1.Location = New System.Drawing.Point(24, 64)
		Me.optFlow1.Name = "optFlow1"
		Me.optFlow1.Size = New System.Drawing.Size(160, 24)
		Me.optFlow1.Text = "Writer Plus"
		'
		'optFlow2
		'
		Me.optFlow2.Location = New System.Drawing.Point(24, 96)
		Me.optFlow2.Name = "optFlow2"
		Me.optFlow2.Size = New System.Drawing.Size(160, 24)
		Me.optFlow2.Text = "Writer"
		'
		'optFlow3
		'
		Me.optFlow3.Location = New System.Drawing.Point(24, 128)
		Me.optFlow3.Name = "optFlow3"
		Me.optFlow3.Size = New System.Drawing.Size(160, 24)
		Me.optFlow3.Text = "Learning System"
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(240, 24)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(184, 24)
		Me.Label3.Text = "Serial Number:"
		'
		'Text3
		'
		Me.Text3.Location = New System.Drawing.Point(240, 56)
		Me.Text3.Name = "Text3"
		Me.Text3.Size = New System.Drawing.Size(184, 24)
		Me.Text3.ReadOnly = True
		'
		'Command1
		'
		Me.Command1.Location = New System.Drawing.Point(240, 144)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(88, 32)
		Me.Command1.Text = "&OK"
		'
		'Command2
		'
		Me.Command2.Location = New System.Drawing.Point(336, 144)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(88, 32)
		Me.Command2.Text = "C&ancel"
		'
		'frmUpdate
		'
		Me.ClientSize = New System.Drawing.Size(442, 202)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.AcceptButton = Me.Command1
		Me.CancelButton = Me.Command2
		Me.Text = "Edition and Serial Number"
		Me.Controls.Add(Me.GroupBox3)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Name = "frmUpdate"
		Me.GroupBox3.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Public WithEvents optFlow0 As System.Windows.Forms.RadioButton
	Public WithEvents optFlow1 As System.Windows.Forms.RadioButton
	Public WithEvents optFlow2 As System.Windows.Forms.RadioButton
	Public WithEvents optFlow3 As System.Windows.Forms.RadioButton
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
#End Region
End Class
