<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgRelative
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.GroupRelative = New System.Windows.Forms.GroupBox()
        Me.LabelUnit = New System.Windows.Forms.Label()
        Me.CheckRelative = New System.Windows.Forms.CheckBox()
        Me.ButtonCurrent = New System.Windows.Forms.Button()
        Me.TextRelative = New System.Windows.Forms.TextBox()
        Me.LabelRelative = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupRelative.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonOk
        '
        Me.ButtonOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOk.Location = New System.Drawing.Point(264, 12)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(67, 23)
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(264, 41)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(67, 23)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "Abbrechen"
        '
        'GroupRelative
        '
        Me.GroupRelative.Controls.Add(Me.LabelUnit)
        Me.GroupRelative.Controls.Add(Me.CheckRelative)
        Me.GroupRelative.Controls.Add(Me.ButtonCurrent)
        Me.GroupRelative.Controls.Add(Me.TextRelative)
        Me.GroupRelative.Controls.Add(Me.LabelRelative)
        Me.GroupRelative.Location = New System.Drawing.Point(12, 12)
        Me.GroupRelative.Name = "GroupRelative"
        Me.GroupRelative.Size = New System.Drawing.Size(238, 131)
        Me.GroupRelative.TabIndex = 2
        Me.GroupRelative.TabStop = False
        '
        'LabelUnit
        '
        Me.LabelUnit.AutoSize = True
        Me.LabelUnit.Location = New System.Drawing.Point(200, 56)
        Me.LabelUnit.Name = "LabelUnit"
        Me.LabelUnit.Size = New System.Drawing.Size(14, 13)
        Me.LabelUnit.TabIndex = 4
        Me.LabelUnit.Text = "T"
        '
        'CheckRelative
        '
        Me.CheckRelative.AutoSize = True
        Me.CheckRelative.Location = New System.Drawing.Point(22, 19)
        Me.CheckRelative.Name = "CheckRelative"
        Me.CheckRelative.Size = New System.Drawing.Size(81, 17)
        Me.CheckRelative.TabIndex = 3
        Me.CheckRelative.Text = "CheckBox1"
        Me.CheckRelative.UseVisualStyleBackColor = True
        '
        'ButtonCurrent
        '
        Me.ButtonCurrent.Location = New System.Drawing.Point(22, 90)
        Me.ButtonCurrent.Name = "ButtonCurrent"
        Me.ButtonCurrent.Size = New System.Drawing.Size(195, 23)
        Me.ButtonCurrent.TabIndex = 2
        Me.ButtonCurrent.Text = "Button1"
        Me.ButtonCurrent.UseVisualStyleBackColor = True
        '
        'TextRelative
        '
        Me.TextRelative.Location = New System.Drawing.Point(101, 53)
        Me.TextRelative.Name = "TextRelative"
        Me.TextRelative.Size = New System.Drawing.Size(93, 20)
        Me.TextRelative.TabIndex = 1
        '
        'LabelRelative
        '
        Me.LabelRelative.AutoSize = True
        Me.LabelRelative.Location = New System.Drawing.Point(19, 56)
        Me.LabelRelative.Name = "LabelRelative"
        Me.LabelRelative.Size = New System.Drawing.Size(39, 13)
        Me.LabelRelative.TabIndex = 0
        Me.LabelRelative.Text = "Label1"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'DlgRelative
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(343, 155)
        Me.Controls.Add(Me.GroupRelative)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgRelative"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Relative"
        Me.GroupRelative.ResumeLayout(False)
        Me.GroupRelative.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents GroupRelative As System.Windows.Forms.GroupBox
    Friend WithEvents LabelRelative As System.Windows.Forms.Label
    Friend WithEvents ButtonCurrent As System.Windows.Forms.Button
    Friend WithEvents TextRelative As System.Windows.Forms.TextBox
    Friend WithEvents CheckRelative As System.Windows.Forms.CheckBox
    Friend WithEvents LabelUnit As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgTimer
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.TextTimer = New System.Windows.Forms.TextBox()
        Me.GroupTimer = New System.Windows.Forms.GroupBox()
        Me.GroupTimer.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonOk
        '
        Me.ButtonOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.None
        Me.ButtonOk.Location = New System.Drawing.Point(145, 12)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(67, 23)
        Me.ButtonOk.TabIndex = 1
        Me.ButtonOk.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(145, 41)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(67, 23)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "Abbrechen"
        '
        'TextTimer
        '
        Me.TextTimer.Location = New System.Drawing.Point(20, 29)
        Me.TextTimer.Name = "TextTimer"
        Me.TextTimer.Size = New System.Drawing.Size(74, 20)
        Me.TextTimer.TabIndex = 0
        '
        'GroupTimer
        '
        Me.GroupTimer.Controls.Add(Me.TextTimer)
        Me.GroupTimer.Location = New System.Drawing.Point(12, 12)
        Me.GroupTimer.Name = "GroupTimer"
        Me.GroupTimer.Size = New System.Drawing.Size(119, 71)
        Me.GroupTimer.TabIndex = 0
        Me.GroupTimer.TabStop = False
        Me.GroupTimer.Text = "GroupBox1"
        '
        'DlgTimer
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(224, 98)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.GroupTimer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgTimer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Timer"
        Me.GroupTimer.ResumeLayout(False)
        Me.GroupTimer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents ButtonOk As System.Windows.Forms.Button
    Private WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents TextTimer As System.Windows.Forms.TextBox
    Friend WithEvents GroupTimer As System.Windows.Forms.GroupBox

End Class
