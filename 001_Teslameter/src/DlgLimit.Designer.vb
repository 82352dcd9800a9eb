<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgLimit
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Private WithEvents LabelLimitLow As System.Windows.Forms.Label
	Private WithEvents LabelLimitHigh As System.Windows.Forms.Label
	Private WithEvents LabelLimit4 As System.Windows.Forms.Label
	Private WithEvents LabelLimit3 As System.Windows.Forms.Label
	Private WithEvents LabelLimit2 As System.Windows.Forms.Label
	Private WithEvents LabelLimit1 As System.Windows.Forms.Label
	Private WithEvents ButtonCancel As System.Windows.Forms.Button
	Private WithEvents ButtonOk As System.Windows.Forms.Button
	Private WithEvents LabelUnitHigh As System.Windows.Forms.Label
	Private WithEvents LabelUnitLow As System.Windows.Forms.Label
	Private WithEvents LabelUnit4 As System.Windows.Forms.Label
	Private WithEvents LabelUnit3 As System.Windows.Forms.Label
	Private WithEvents LabelUnit2 As System.Windows.Forms.Label
	Private WithEvents LabelUnit1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.FrameTwofold = New System.Windows.Forms.GroupBox()
		Me.LabelUnitLow = New System.Windows.Forms.Label()
		Me.LabelUnitHigh = New System.Windows.Forms.Label()
		Me.TextLimitLow = New System.Windows.Forms.TextBox()
		Me.TextLimitHigh = New System.Windows.Forms.TextBox()
		Me.CheckLimit = New System.Windows.Forms.CheckBox()
		Me.ComboLimitMode = New System.Windows.Forms.ComboBox()
		Me.LabelLimitLow = New System.Windows.Forms.Label()
		Me.LabelLimitHigh = New System.Windows.Forms.Label()
		Me.LabelLimitMode = New System.Windows.Forms.Label()
		Me.FrameFourfold = New System.Windows.Forms.GroupBox()
		Me.LabelUnit4 = New System.Windows.Forms.Label()
		Me.LabelUnit3 = New System.Windows.Forms.Label()
		Me.LabelUnit2 = New System.Windows.Forms.Label()
		Me.LabelUnit1 = New System.Windows.Forms.Label()
		Me.TextLimit1 = New System.Windows.Forms.TextBox()
		Me.TextLimit4 = New System.Windows.Forms.TextBox()
		Me.TextLimit3 = New System.Windows.Forms.TextBox()
		Me.TextLimit2 = New System.Windows.Forms.TextBox()
		Me.LabelLimit4 = New System.Windows.Forms.Label()
		Me.LabelLimit3 = New System.Windows.Forms.Label()
		Me.LabelLimit2 = New System.Windows.Forms.Label()
		Me.LabelLimit1 = New System.Windows.Forms.Label()
		Me.ButtonCancel = New System.Windows.Forms.Button()
		Me.ButtonOk = New System.Windows.Forms.Button()
		Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.FrameTwofold.SuspendLayout()
		Me.FrameFourfold.SuspendLayout()
		CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'FrameTwofold
		'
		Me.FrameTwofold.BackColor = System.Drawing.SystemColors.Control
		Me.FrameTwofold.Controls.Add(Me.LabelUnitLow)
		Me.FrameTwofold.Controls.Add(Me.LabelUnitHigh)
		Me.FrameTwofold.Controls.Add(Me.TextLimitLow)
		Me.FrameTwofold.Controls.Add(Me.TextLimitHigh)
		Me.FrameTwofold.Controls.Add(Me.CheckLimit)
		Me.FrameTwofold.Controls.Add(Me.ComboLimitMode)
		Me.FrameTwofold.Controls.Add(Me.LabelLimitLow)
		Me.FrameTwofold.Controls.Add(Me.LabelLimitHigh)
		Me.FrameTwofold.Controls.Add(Me.LabelLimitMode)
		Me.FrameTwofold.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrameTwofold.Location = New System.Drawing.Point(9, 200)
		Me.FrameTwofold.Name = "FrameTwofold"
		Me.FrameTwofold.Padding = New System.Windows.Forms.Padding(0)
		Me.FrameTwofold.Size = New System.Drawing.Size(289, 149)
		Me.FrameTwofold.TabIndex = 1
		Me.FrameTwofold.TabStop = False
		'
		'LabelUnitLow
		'
		Me.LabelUnitLow.AutoSize = True
		Me.LabelUnitLow.Location = New System.Drawing.Point(239, 119)
		Me.LabelUnitLow.Name = "LabelUnitLow"
		Me.LabelUnitLow.Size = New System.Drawing.Size(46, 13)
		Me.LabelUnitLow.TabIndex = 8
		Me.LabelUnitLow.Text = "UnitLow"
		'
		'LabelUnitHigh
		'
		Me.LabelUnitHigh.AutoSize = True
		Me.LabelUnitHigh.Location = New System.Drawing.Point(239, 87)
		Me.LabelUnitHigh.Name = "LabelUnitHigh"
		Me.LabelUnitHigh.Size = New System.Drawing.Size(48, 13)
		Me.LabelUnitHigh.TabIndex = 5
		Me.LabelUnitHigh.Text = "UnitHigh"
		'
		'TextLimitLow
		'
		Me.TextLimitLow.AcceptsReturn = True
		Me.TextLimitLow.BackColor = System.Drawing.SystemColors.Window
		Me.TextLimitLow.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextLimitLow.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextLimitLow.Location = New System.Drawing.Point(132, 116)
		Me.TextLimitLow.MaxLength = 0
		Me.TextLimitLow.Name = "TextLimitLow"
		Me.TextLimitLow.Size = New System.Drawing.Size(101, 20)
		Me.TextLimitLow.TabIndex = 7
		Me.TextLimitLow.Text = "Text2"
		'
		'TextLimitHigh
		'
		Me.TextLimitHigh.AcceptsReturn = True
		Me.TextLimitHigh.BackColor = System.Drawing.SystemColors.Window
		Me.TextLimitHigh.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextLimitHigh.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextLimitHigh.Location = New System.Drawing.Point(132, 84)
		Me.TextLimitHigh.MaxLength = 0
		Me.TextLimitHigh.Name = "TextLimitHigh"
		Me.TextLimitHigh.Size = New System.Drawing.Size(101, 20)
		Me.TextLimitHigh.TabIndex = 4
		Me.TextLimitHigh.Text = "Text2"
		'
		'CheckLimit
		'
		Me.CheckLimit.AutoSize = True
		Me.CheckLimit.BackColor = System.Drawing.SystemColors.Control
		Me.CheckLimit.Cursor = System.Windows.Forms.Cursors.Default
		Me.CheckLimit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CheckLimit.Location = New System.Drawing.Point(20, 24)
		Me.CheckLimit.Name = "CheckLimit"
		Me.CheckLimit.Size = New System.Drawing.Size(62, 17)
		Me.CheckLimit.TabIndex = 0
		Me.CheckLimit.Text = "Limit on"
		Me.CheckLimit.UseVisualStyleBackColor = True
		'
		'ComboLimitMode
		'
		Me.ComboLimitMode.BackColor = System.Drawing.SystemColors.Window
		Me.ComboLimitMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComboLimitMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboLimitMode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComboLimitMode.Items.AddRange(New Object() {"absolute", "+/-"})
		Me.ComboLimitMode.Location = New System.Drawing.Point(132, 52)
		Me.ComboLimitMode.Name = "ComboLimitMode"
		Me.ComboLimitMode.Size = New System.Drawing.Size(101, 21)
		Me.ComboLimitMode.TabIndex = 2
		'
		'LabelLimitLow
		'
		Me.LabelLimitLow.AutoSize = True
		Me.LabelLimitLow.BackColor = System.Drawing.SystemColors.Control
		Me.LabelLimitLow.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelLimitLow.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelLimitLow.Location = New System.Drawing.Point(17, 119)
		Me.LabelLimitLow.Name = "LabelLimitLow"
		Me.LabelLimitLow.Size = New System.Drawing.Size(54, 13)
		Me.LabelLimitLow.TabIndex = 6
		Me.LabelLimitLow.Text = "Low Limit:"
		'
		'LabelLimitHigh
		'
		Me.LabelLimitHigh.AutoSize = True
		Me.LabelLimitHigh.BackColor = System.Drawing.SystemColors.Control
		Me.LabelLimitHigh.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelLimitHigh.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelLimitHigh.Location = New System.Drawing.Point(17, 87)
		Me.LabelLimitHigh.Name = "LabelLimitHigh"
		Me.LabelLimitHigh.Size = New System.Drawing.Size(56, 13)
		Me.LabelLimitHigh.TabIndex = 3
		Me.LabelLimitHigh.Text = "High Limit:"
		'
		'LabelLimitMode
		'
		Me.LabelLimitMode.AutoSize = True
		Me.LabelLimitMode.BackColor = System.Drawing.SystemColors.Control
		Me.LabelLimitMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelLimitMode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelLimitMode.Location = New System.Drawing.Point(17, 55)
		Me.LabelLimitMode.Name = "LabelLimitMode"
		Me.LabelLimitMode.Size = New System.Drawing.Size(60, 13)
		Me.LabelLimitMode.TabIndex = 1
		Me.LabelLimitMode.Text = "Limit mode:"
		'
		'FrameFourfold
		'
		Me.FrameFourfold.BackColor = System.Drawing.SystemColors.Control
		Me.FrameFourfold.Controls.Add(Me.LabelUnit4)
		Me.FrameFourfold.Controls.Add(Me.LabelUnit3)
		Me.FrameFourfold.Controls.Add(Me.LabelUnit2)
		Me.FrameFourfold.Controls.Add(Me.LabelUnit1)
		Me.FrameFourfold.Controls.Add(Me.TextLimit1)
		Me.FrameFourfold.Controls.Add(Me.TextLimit4)
		Me.FrameFourfold.Controls.Add(Me.TextLimit3)
		Me.FrameFourfold.Controls.Add(Me.TextLimit2)
		Me.FrameFourfold.Controls.Add(Me.LabelLimit4)
		Me.FrameFourfold.Controls.Add(Me.LabelLimit3)
		Me.FrameFourfold.Controls.Add(Me.LabelLimit2)
		Me.FrameFourfold.Controls.Add(Me.LabelLimit1)
		Me.FrameFourfold.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrameFourfold.Location = New System.Drawing.Point(9, 9)
		Me.FrameFourfold.Name = "FrameFourfold"
		Me.FrameFourfold.Padding = New System.Windows.Forms.Padding(0)
		Me.FrameFourfold.Size = New System.Drawing.Size(289, 185)
		Me.FrameFourfold.TabIndex = 0
		Me.FrameFourfold.TabStop = False
		'
		'LabelUnit4
		'
		Me.LabelUnit4.AutoSize = True
		Me.LabelUnit4.Location = New System.Drawing.Point(239, 144)
		Me.LabelUnit4.Name = "LabelUnit4"
		Me.LabelUnit4.Size = New System.Drawing.Size(32, 13)
		Me.LabelUnit4.TabIndex = 11
		Me.LabelUnit4.Text = "Unit4"
		'
		'LabelUnit3
		'
		Me.LabelUnit3.AutoSize = True
		Me.LabelUnit3.Location = New System.Drawing.Point(239, 108)
		Me.LabelUnit3.Name = "LabelUnit3"
		Me.LabelUnit3.Size = New System.Drawing.Size(32, 13)
		Me.LabelUnit3.TabIndex = 8
		Me.LabelUnit3.Text = "Unit3"
		'
		'LabelUnit2
		'
		Me.LabelUnit2.AutoSize = True
		Me.LabelUnit2.Location = New System.Drawing.Point(239, 72)
		Me.LabelUnit2.Name = "LabelUnit2"
		Me.LabelUnit2.Size = New System.Drawing.Size(32, 13)
		Me.LabelUnit2.TabIndex = 5
		Me.LabelUnit2.Text = "Unit2"
		'
		'LabelUnit1
		'
		Me.LabelUnit1.AutoSize = True
		Me.LabelUnit1.Location = New System.Drawing.Point(239, 36)
		Me.LabelUnit1.Name = "LabelUnit1"
		Me.LabelUnit1.Size = New System.Drawing.Size(32, 13)
		Me.LabelUnit1.TabIndex = 2
		Me.LabelUnit1.Text = "Unit1"
		'
		'TextLimit1
		'
		Me.TextLimit1.AcceptsReturn = True
		Me.TextLimit1.BackColor = System.Drawing.SystemColors.Window
		Me.TextLimit1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextLimit1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextLimit1.Location = New System.Drawing.Point(104, 33)
		Me.TextLimit1.MaxLength = 0
		Me.TextLimit1.Name = "TextLimit1"
		Me.TextLimit1.Size = New System.Drawing.Size(129, 20)
		Me.TextLimit1.TabIndex = 1
		'
		'TextLimit4
		'
		Me.TextLimit4.AcceptsReturn = True
		Me.TextLimit4.BackColor = System.Drawing.SystemColors.Window
		Me.TextLimit4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextLimit4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextLimit4.Location = New System.Drawing.Point(104, 141)
		Me.TextLimit4.MaxLength = 0
		Me.TextLimit4.Name = "TextLimit4"
		Me.TextLimit4.Size = New System.Drawing.Size(129, 20)
		Me.TextLimit4.TabIndex = 10
		'
		'TextLimit3
		'
		Me.TextLimit3.AcceptsReturn = True
		Me.TextLimit3.BackColor = System.Drawing.SystemColors.Window
		Me.TextLimit3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextLimit3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextLimit3.Location = New System.Drawing.Point(104, 105)
		Me.TextLimit3.MaxLength = 0
		Me.TextLimit3.Name = "TextLimit3"
		Me.TextLimit3.Size = New System.Drawing.Size(129, 20)
		Me.TextLimit3.TabIndex = 7
		'
		'TextLimit2
		'
		Me.TextLimit2.AcceptsReturn = True
		Me.TextLimit2.BackColor = System.Drawing.SystemColors.Window
		Me.TextLimit2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TextLimit2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TextLimit2.Location = New System.Drawing.Point(104, 69)
		Me.TextLimit2.MaxLength = 0
		Me.TextLimit2.Name = "TextLimit2"
		Me.TextLimit2.Size = New System.Drawing.Size(129, 20)
		Me.TextLimit2.TabIndex = 4
		'
		'LabelLimit4
		'
		Me.LabelLimit4.AutoSize = True
		Me.LabelLimit4.BackColor = System.Drawing.SystemColors.Control
		Me.LabelLimit4.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelLimit4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelLimit4.Location = New System.Drawing.Point(17, 144)
		Me.LabelLimit4.Name = "LabelLimit4"
		Me.LabelLimit4.Size = New System.Drawing.Size(40, 13)
		Me.LabelLimit4.TabIndex = 9
		Me.LabelLimit4.Text = "Limit 4:"
		'
		'LabelLimit3
		'
		Me.LabelLimit3.AutoSize = True
		Me.LabelLimit3.BackColor = System.Drawing.SystemColors.Control
		Me.LabelLimit3.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelLimit3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelLimit3.Location = New System.Drawing.Point(17, 108)
		Me.LabelLimit3.Name = "LabelLimit3"
		Me.LabelLimit3.Size = New System.Drawing.Size(40, 13)
		Me.LabelLimit3.TabIndex = 6
		Me.LabelLimit3.Text = "Limit 3:"
		'
		'LabelLimit2
		'
		Me.LabelLimit2.AutoSize = True
		Me.LabelLimit2.BackColor = System.Drawing.SystemColors.Control
		Me.LabelLimit2.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelLimit2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelLimit2.Location = New System.Drawing.Point(17, 72)
		Me.LabelLimit2.Name = "LabelLimit2"
		Me.LabelLimit2.Size = New System.Drawing.Size(40, 13)
		Me.LabelLimit2.TabIndex = 3
		Me.LabelLimit2.Text = "Limit 2:"
		'
		'LabelLimit1
		'
		Me.LabelLimit1.AutoSize = True
		Me.LabelLimit1.BackColor = System.Drawing.SystemColors.Control
		Me.LabelLimit1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelLimit1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelLimit1.Location = New System.Drawing.Point(17, 36)
		Me.LabelLimit1.Name = "LabelLimit1"
		Me.LabelLimit1.Size = New System.Drawing.Size(40, 13)
		Me.LabelLimit1.TabIndex = 0
		Me.LabelLimit1.Text = "Limit 1:"
		'
		'ButtonCancel
		'
		Me.ButtonCancel.BackColor = System.Drawing.SystemColors.Control
		Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.ButtonCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ButtonCancel.Location = New System.Drawing.Point(313, 47)
		Me.ButtonCancel.Name = "ButtonCancel"
		Me.ButtonCancel.Size = New System.Drawing.Size(105, 29)
		Me.ButtonCancel.TabIndex = 3
		Me.ButtonCancel.Text = "Cancel"
		Me.ButtonCancel.UseVisualStyleBackColor = True
		'
		'ButtonOk
		'
		Me.ButtonOk.BackColor = System.Drawing.SystemColors.Control
		Me.ButtonOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.ButtonOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ButtonOk.Location = New System.Drawing.Point(313, 12)
		Me.ButtonOk.Name = "ButtonOk"
		Me.ButtonOk.Size = New System.Drawing.Size(105, 29)
		Me.ButtonOk.TabIndex = 2
		Me.ButtonOk.Text = "OK"
		Me.ButtonOk.UseVisualStyleBackColor = True
		'
		'ErrorProvider1
		'
		Me.ErrorProvider1.ContainerControl = Me
		'
		'DlgLimit
		'
		Me.AcceptButton = Me.ButtonOk
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.ButtonCancel
		Me.ClientSize = New System.Drawing.Size(430, 367)
		Me.Controls.Add(Me.FrameTwofold)
		Me.Controls.Add(Me.FrameFourfold)
		Me.Controls.Add(Me.ButtonCancel)
		Me.Controls.Add(Me.ButtonOk)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(217, 214)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "DlgLimit"
		Me.Padding = New System.Windows.Forms.Padding(9)
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "DlgLimit"
		Me.FrameTwofold.ResumeLayout(False)
		Me.FrameTwofold.PerformLayout()
		Me.FrameFourfold.ResumeLayout(False)
		Me.FrameFourfold.PerformLayout()
		CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents FrameTwofold As System.Windows.Forms.GroupBox
	Friend WithEvents FrameFourfold As System.Windows.Forms.GroupBox
	Friend WithEvents TextLimitLow As System.Windows.Forms.TextBox
	Friend WithEvents TextLimitHigh As System.Windows.Forms.TextBox
	Friend WithEvents CheckLimit As System.Windows.Forms.CheckBox
	Friend WithEvents ComboLimitMode As System.Windows.Forms.ComboBox
	Friend WithEvents TextLimit1 As System.Windows.Forms.TextBox
	Friend WithEvents TextLimit4 As System.Windows.Forms.TextBox
	Friend WithEvents TextLimit3 As System.Windows.Forms.TextBox
	Friend WithEvents TextLimit2 As System.Windows.Forms.TextBox
	Friend WithEvents LabelLimitMode As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
#End Region
End Class
