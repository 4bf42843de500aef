<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PortSelect
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.Combo1 = New System.Windows.Forms.ComboBox
		Me.chkUSB = New System.Windows.Forms.CheckBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(16, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(96, 20)
		Me.Label1.Text = "Port:"
		'
		'Combo1
		'
		Me.Combo1.Location = New System.Drawing.Point(112, 14)
		Me.Combo1.Name = "Combo1"
		Me.Combo1.Size = New System.Drawing.Size(200, 24)
		'
		'chkUSB
		'
		Me.chkUSB.Location = New System.Drawing.Point(112, 46)
		Me.chkUSB.Name = "chkUSB"
		Me.chkUSB.Size = New System.Drawing.Size(200, 24)
		Me.chkUSB.Text = "USB"
		'
		'Command1
		'
		Me.Command1.Location = New System.Drawing.Point(128, 82)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(88, 28)
		Me.Command1.Text = "&OK"
		'
		'Command2
		'
		Me.Command2.Location = New System.Drawing.Point(224, 82)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(88, 28)
		Me.Command2.Text = "&Cancel"
		'
		'PortSelect
		'
		Me.ClientSize = New System.Drawing.Size(328, 122)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.AcceptButton = Me.Command1
		Me.CancelButton = Me.Command2
		Me.Text = "Select Port"
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Combo1)
		Me.Controls.Add(Me.chkUSB)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Name = "PortSelect"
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
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents chkUSB As System.Windows.Forms.CheckBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
#End Region
End Class
