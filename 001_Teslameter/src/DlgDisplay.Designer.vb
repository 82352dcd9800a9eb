<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgDisplay
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckPolarity = New System.Windows.Forms.CheckBox()
        Me.ComboLanguage = New System.Windows.Forms.ComboBox()
        Me.LabelLanguage = New System.Windows.Forms.Label()
        Me.LabelContrast = New System.Windows.Forms.Label()
        Me.TrackContrast = New System.Windows.Forms.TrackBar()
        Me.CheckBargraph = New System.Windows.Forms.CheckBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.GroupDisplay = New System.Windows.Forms.GroupBox()
        CType(Me.TrackContrast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckPolarity
        '
        Me.CheckPolarity.AutoSize = True
        Me.CheckPolarity.Location = New System.Drawing.Point(16, 63)
        Me.CheckPolarity.Name = "CheckPolarity"
        Me.CheckPolarity.Size = New System.Drawing.Size(60, 17)
        Me.CheckPolarity.TabIndex = 42
        Me.CheckPolarity.Text = "Polarity"
        Me.CheckPolarity.UseVisualStyleBackColor = True
        '
        'ComboLanguage
        '
        Me.ComboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLanguage.FormattingEnabled = True
        Me.ComboLanguage.Location = New System.Drawing.Point(89, 145)
        Me.ComboLanguage.Name = "ComboLanguage"
        Me.ComboLanguage.Size = New System.Drawing.Size(121, 21)
        Me.ComboLanguage.TabIndex = 41
        '
        'LabelLanguage
        '
        Me.LabelLanguage.AutoSize = True
        Me.LabelLanguage.Location = New System.Drawing.Point(13, 148)
        Me.LabelLanguage.Name = "LabelLanguage"
        Me.LabelLanguage.Size = New System.Drawing.Size(58, 13)
        Me.LabelLanguage.TabIndex = 32
        Me.LabelLanguage.Text = "Language:"
        '
        'LabelContrast
        '
        Me.LabelContrast.AutoSize = True
        Me.LabelContrast.Location = New System.Drawing.Point(13, 103)
        Me.LabelContrast.Name = "LabelContrast"
        Me.LabelContrast.Size = New System.Drawing.Size(49, 13)
        Me.LabelContrast.TabIndex = 31
        Me.LabelContrast.Text = "Contrast:"
        '
        'TrackContrast
        '
        Me.TrackContrast.BackColor = System.Drawing.SystemColors.Control
        Me.TrackContrast.Location = New System.Drawing.Point(89, 94)
        Me.TrackContrast.Maximum = 15
        Me.TrackContrast.Name = "TrackContrast"
        Me.TrackContrast.Size = New System.Drawing.Size(121, 45)
        Me.TrackContrast.TabIndex = 27
        Me.TrackContrast.Value = 1
        '
        'CheckBargraph
        '
        Me.CheckBargraph.AutoSize = True
        Me.CheckBargraph.Location = New System.Drawing.Point(16, 30)
        Me.CheckBargraph.Name = "CheckBargraph"
        Me.CheckBargraph.Size = New System.Drawing.Size(69, 17)
        Me.CheckBargraph.TabIndex = 26
        Me.CheckBargraph.Text = "Bargraph"
        Me.CheckBargraph.UseVisualStyleBackColor = True
        '
        'ButtonOk
        '
        Me.ButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOk.Location = New System.Drawing.Point(45, 209)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOk.TabIndex = 39
        Me.ButtonOk.Text = "ButtonOk"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(147, 209)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 40
        Me.ButtonCancel.Text = "ButtonCancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'GroupDisplay
        '
        Me.GroupDisplay.Controls.Add(Me.CheckPolarity)
        Me.GroupDisplay.Controls.Add(Me.ComboLanguage)
        Me.GroupDisplay.Controls.Add(Me.LabelLanguage)
        Me.GroupDisplay.Controls.Add(Me.LabelContrast)
        Me.GroupDisplay.Controls.Add(Me.TrackContrast)
        Me.GroupDisplay.Controls.Add(Me.CheckBargraph)
        Me.GroupDisplay.Location = New System.Drawing.Point(12, 8)
        Me.GroupDisplay.Name = "GroupDisplay"
        Me.GroupDisplay.Size = New System.Drawing.Size(231, 184)
        Me.GroupDisplay.TabIndex = 38
        Me.GroupDisplay.TabStop = False
        '
        'DlgDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 248)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.GroupDisplay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgDisplay"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DlgDisplay"
        CType(Me.TrackContrast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDisplay.ResumeLayout(False)
        Me.GroupDisplay.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelLanguage As System.Windows.Forms.Label
    Friend WithEvents LabelContrast As System.Windows.Forms.Label
    Friend WithEvents TrackContrast As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBargraph As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ComboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents CheckPolarity As System.Windows.Forms.CheckBox
    Friend WithEvents GroupDisplay As System.Windows.Forms.GroupBox
End Class
