<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCheck
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Text1
		'
		Me.Text1.Location = New System.Drawing.Point(16, 16)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(344, 72)
		Me.Text1.Multiline = True
		Me.Text1.ReadOnly = True
		Me.Text1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Text1.TabStop = False
		'
		'Command1
		'
		Me.Command1.Location = New System.Drawing.Point(176, 100)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(88, 28)
		Me.Command1.Text = "&OK"
		'
		'Command2
		'
		Me.Command2.Location = New System.Drawing.Point(272, 100)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(88, 28)
		Me.Command2.Text = "&Cancel"
		'
		'frmCheck
		'
		Me.ClientSize = New System.Drawing.Size(376, 140)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.AcceptButton = Me.Command1
		Me.CancelButton = Me.Command2
		Me.Text = "MB"
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Name = "frmCheck"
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
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
#End Region
End Class
