<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmWait
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Image1
		'
		Me.Image1.Location = New System.Drawing.Point(16, 16)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(32, 32)
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(64, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(272, 32)
		Me.Label1.Text = "Please wait..."
		'
		'frmWait
		'
		Me.ClientSize = New System.Drawing.Size(352, 64)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.ControlBox = False
		Me.ShowInTaskbar = False
		Me.Text = "WelriNex"
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.Label1)
		Me.Name = "frmWait"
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
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
