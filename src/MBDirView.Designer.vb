<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MBDirView
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label1 = New System.Windows.Forms.Label
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Text1 = New System.Windows.Forms.TextBox
		Me.cmdStore = New System.Windows.Forms.Button
		Me.cmdEmboss = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Command2 = New System.Windows.Forms.Button
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(16, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(300, 20)
		Me.Label1.Text = "Files in the MB memory:"
		'
		'List1
		'
		Me.List1.Location = New System.Drawing.Point(16, 36)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(300, 196)
		Me.List1.Font = New System.Drawing.Font("Courier New", 9.0!)
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(16, 240)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(120, 20)
		Me.Label3.Text = "Free bytes:"
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(136, 240)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(180, 20)
		Me.Label2.Text = ""
		'
		'Frame1
		'
		Me.Frame1.Location = New System.Drawing.Point(16, 266)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(300, 88)
		Me.Frame1.Text = "Send the file"
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Text1)
		Me.Frame1.Controls.Add(Me.cmdStore)
		Me.Frame1.Controls.Add(Me.cmdEmboss)
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(8, 24)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(80, 20)
		Me.Label4.Text = "Store as:"
		'
		'Text1
		'
		Me.Text1.Location = New System.Drawing.Point(88, 22)
		Me.Text1.Name = "Text1"
		Me.Text1.Size = New System.Drawing.Size(200, 22)
		'
		'cmdStore
		'
		Me.cmdStore.Location = New System.Drawing.Point(104, 52)
		Me.cmdStore.Name = "cmdStore"
		Me.cmdStore.Size = New System.Drawing.Size(88, 28)
		Me.cmdStore.Text = "&Store"
		'
		'cmdEmboss
		'
		Me.cmdEmboss.Location = New System.Drawing.Point(200, 52)
		Me.cmdEmboss.Name = "cmdEmboss"
		Me.cmdEmboss.Size = New System.Drawing.Size(88, 28)
		Me.cmdEmboss.Text = "&Emboss"
		'
		'Command1
		'
		Me.Command1.Location = New System.Drawing.Point(332, 36)
		Me.Command1.Name = "Command1"
		Me.Command1.Size = New System.Drawing.Size(88, 28)
		Me.Command1.Text = "&OK"
		'
		'Command2
		'
		Me.Command2.Location = New System.Drawing.Point(332, 72)
		Me.Command2.Name = "Command2"
		Me.Command2.Size = New System.Drawing.Size(88, 28)
		Me.Command2.Text = "&Cancel"
		'
		'MBDirView
		'
		Me.ClientSize = New System.Drawing.Size(436, 366)
		Me.ControlBox = False
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.AcceptButton = Me.Command1
		Me.CancelButton = Me.Command2
		Me.Text = "MB Directory"
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Name = "MBDirView"
		Me.Frame1.ResumeLayout(False)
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
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents cmdStore As System.Windows.Forms.Button
	Public WithEvents cmdEmboss As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
#End Region
End Class
