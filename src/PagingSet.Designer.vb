<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class PagingSet
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PagingSet))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.optFlow3 = New System.Windows.Forms.RadioButton
		Me.optFlow2 = New System.Windows.Forms.RadioButton
		Me.optFlow1 = New System.Windows.Forms.RadioButton
		Me.optFlow0 = New System.Windows.Forms.RadioButton
		Me.Command2 = New System.Windows.Forms.Button
		Me.Command1 = New System.Windows.Forms.Button
		Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Text3 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.GroupBox3.SuspendLayout()
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.optFlow3)
		Me.GroupBox3.Controls.Add(Me.optFlow2)
		Me.GroupBox3.Controls.Add(Me.optFlow1)
		Me.GroupBox3.Controls.Add(Me.optFlow0)
		Me.GroupBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GroupBox3.Location = New System.Drawing.Point(24, 16)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(200, 176)
		Me.GroupBox3.TabIndex = 21
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "Version"
		Me.ToolTip1.SetToolTip(Me.GroupBox3, "Version Select")
		'
		'optFlow3
		'
		Me.optFlow3.AllowDrop = True
		Me.optFlow3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFlow3.Location = New System.Drawing.Point(24, 144)
		Me.optFlow3.Name = "optFlow3"
		Me.optFlow3.Size = New System.Drawing.Size(160, 24)
		Me.optFlow3.TabIndex = 4
		Me.optFlow3.Text = "Learning System"
		'
		'optFlow2
		'
		Me.optFlow2.AllowDrop = True
		Me.optFlow2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFlow2.Location = New System.Drawing.Point(24, 112)
		Me.optFlow2.Name = "optFlow2"
		Me.optFlow2.Size = New System.Drawing.Size(144, 24)
		Me.optFlow2.TabIndex = 3
		Me.optFlow2.Text = "Writer"
		'
		'optFlow1
		'
		Me.optFlow1.AllowDrop = True
		Me.optFlow1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFlow1.Location = New System.Drawing.Point(24, 80)
		Me.optFlow1.Name = "optFlow1"
		Me.optFlow1.Size = New System.Drawing.Size(136, 24)
		Me.optFlow1.TabIndex = 1
		Me.optFlow1.Text = "Writer Plus"
		'
		'optFlow0
		'
		Me.optFlow0.AllowDrop = True
		Me.optFlow0.Checked = True
		Me.optFlow0.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optFlow0.Location = New System.Drawing.Point(24, 48)
		Me.optFlow0.Name = "optFlow0"
		Me.optFlow0.Size = New System.Drawing.Size(136, 24)
		Me.optFlow0.TabIndex = 0
		Me.optFlow0.TabStop = True
		Me.optFlow0.Text = "Professional"
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(336, 144)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(88, 32)
		Me.Command2.TabIndex = 5
		Me.Command2.Text = "C&ancel"
		Me.Command2.UseVisualStyleBackColor = False
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(240, 144)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(88, 32)
		Me.Command1.TabIndex = 4
		Me.Command1.Text = "&OK"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Text3
		'
		Me.Text3.AcceptsReturn = True
		Me.Text3.BackColor = System.Drawing.SystemColors.Window
		Me.Text3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text3.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Text3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text3.Location = New System.Drawing.Point(256, 80)
		Me.Text3.MaxLength = 0
		Me.Text3.Name = "Text3"
		Me.Text3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text3.Size = New System.Drawing.Size(160, 34)
		Me.Text3.TabIndex = 3
		Me.Text3.Text = "01234567890"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(240, 24)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(104, 48)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "Serial Number:"
		'
		'PagingSet
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(11, 27)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(442, 202)
		Me.Controls.Add(Me.GroupBox3)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Text3)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Command1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 28)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "PagingSet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.GroupBox3.ResumeLayout(False)
		CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
	Friend WithEvents optFlow1 As System.Windows.Forms.RadioButton
	Friend WithEvents optFlow0 As System.Windows.Forms.RadioButton
	Friend WithEvents optFlow2 As System.Windows.Forms.RadioButton
	Friend WithEvents optFlow3 As System.Windows.Forms.RadioButton
#End Region
End Class
