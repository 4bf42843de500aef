<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPortProperty
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.Combo1 = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(24, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(160, 24)
		Me.Label1.Text = "Baud rate:"
		'
		'Combo1
		'
		Me.Combo1.Location = New System.Drawing.Point(184, 22)
		Me.Combo1.Name = "Combo1"
		Me.Combo1.Size = New System.Drawing.Size(120, 24)
		Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Combo1.Items.AddRange(New Object() {"9600", "19200", "38400", "57600", "115200"})
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(24, 64)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(160, 24)
		Me.Label2.Text = "Buffer size (0 default):"
		'
		'Text1
		'
		Me.Text1.Location = New System.Drawing.Point(184, 62)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(120, 24)
		'
		'Command1
		'
		Me.Command1.Location = New System.Drawing.Point(120, 104)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(88, 32)
		Me.Command1.Text = "&OK"
		'
		'Command2
		'
		Me.Command2.Location = New System.Drawing.Point(216, 104)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(88, 32)
		Me.Command2.Text = "C&ancel"
		'
		'frmPortProperty
		'
		Me.ClientSize = New System.Drawing.Size(328, 152)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.AcceptButton = Me.Command1
		Me.CancelButton = Me.Command2
		Me.Text = "Communication Port Settings"
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Combo1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Name = "frmPortProperty"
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
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
#End Region
End Class
