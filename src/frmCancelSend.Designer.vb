<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmCancelSend
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
		Me.Command1 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(16, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(360, 20)
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(16, 36)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(360, 20)
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(16, 92)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(120, 20)
		Me.Label3.Text = "0"
		'
		'ProgressBar1
		'
		Me.ProgressBar1.Location = New System.Drawing.Point(16, 62)
		Me.ProgressBar1.Name = "ProgressBar1"
		Me.ProgressBar1.Size = New System.Drawing.Size(360, 20)
		'
		'Command1
		'
		Me.Command1.Location = New System.Drawing.Point(288, 92)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(88, 28)
		Me.Command1.Text = "&Cancel"
		'
		'frmCancelSend
		'
		Me.ClientSize = New System.Drawing.Size(392, 132)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.ControlBox = False
		Me.ShowInTaskbar = False
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.ProgressBar1)
		Me.Controls.Add(Me.Command1)
		Me.Name = "frmCancelSend"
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
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Public WithEvents Command1 As System.Windows.Forms.Button
#End Region
End Class
