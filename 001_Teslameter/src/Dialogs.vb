Option Explicit On

Public Class DlgRelative


    Private Sub DlgRelative_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come from the resource strings, so the dialog follows whatever language those
        ' resources supply.
        Me.Text = My.Resources.FormStrings.MnuSettingsRelative
        ButtonOk.Text = My.Resources.FormStrings.ButtonOK
        ButtonCancel.Text = My.Resources.FormStrings.ButtonCancel
        CheckRelative.Text = My.Resources.FormStrings.RelativeEnabled
        LabelRelative.Text = My.Resources.FormStrings.RelativeValue & ":"
        ButtonCurrent.Text = My.Resources.FormStrings.RelativeCurrent
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        ' CheckError returns True on bad input and has already marked the box, so the dialog stays
        ' open and DialogResult is set only when the value passes.
        If CheckError(TextRelative, LabelUnit.Text) Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonCurrent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCurrent.Click
        Dim Value As Single
        ' Val reads only "." as a decimal point and stops at the first character it cannot parse,
        ' so commas are turned into dots first; for example "1,234 T" becomes "1.234 T" and yields
        ' 1.234, and text with no leading number yields 0.
        Value = CSng(Val(FrmMain.LabelDisplay.Text.Replace(",", ".")))
        TextRelative.Text = Value.ToString
    End Sub

    Private Sub TextRelative_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextRelative.KeyPress
        ' Only digits, dot, comma, minus and backspace get through; text pasted into the box skips
        ' this filter, which is why CheckError still tests the value.
        If Not (e.KeyChar Like "[0-9.,-]" Or e.KeyChar = vbBack) Then e.Handled = True
    End Sub

    Private Sub TextRelative_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles TextRelative.Validated
        ' Validated fires only after the box has passed validation, so the error mark is cleared
        ' once the input is accepted.
        ErrorProvider1.SetError(TextRelative, "")
    End Sub


    ''' <summary>
    ''' Returns True when the text is rejected, after setting the error mark on ctrl. The range is
    ''' picked by the unit label; a unit not listed here gets only the numeric check. For example,
    ''' "20000" with unit "G" is above 19999 and is rejected.
    ''' </summary>
    Private Function CheckError(ByVal ctrl As Control, ByVal unit As String) As Boolean
        Dim value As Single
        If IsNumeric(ctrl.Text) = False Then
            ErrorProvider1.SetError(ctrl, "Invalid input!")
            Return True
        End If
        value = Methods.ToSingle(ctrl.Text)
        Select Case unit
            Case "T"
                If value >= 1.999 Or value < -1.999 Then
                    ErrorProvider1.SetError(ctrl, "-1.999 T ≤ x ≤ 1.999 T")
                    Return True
                End If
            Case "G"
                If value > 19999 Or value < -19999 Then
                    ErrorProvider1.SetError(ctrl, "-19999 G ≤ x ≤ 19999 G")
                    Return True
                End If
            Case "kA/m"
                If value > 1591 Or value < -1591 Then
                    ErrorProvider1.SetError(ctrl, "-1591 kA/m ≤ x ≤ 1591 kA/m")
                    Return True
                End If
            Case "A/cm"
                If value > 15915 Or value < -15915 Then
                    ErrorProvider1.SetError(ctrl, "-15915 A/cm ≤ x ≤ 15915 A/cm")
                    Return True
                End If
            Case "Oe"
                If value > 19999 Or value < -19999 Then
                    ErrorProvider1.SetError(ctrl, "-19999 Oe ≤ x ≤ 19999 Oe")
                    Return True
                End If
        End Select
        Return False
    End Function


End Class

Public Class DlgTimer


    Private Sub DlgTimer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Methods.GetHelp(Me, 5, "Options.htm")
        Me.Text = My.Resources.FormStrings.MnuOptionsTimer
        ButtonOk.Text = My.Resources.FormStrings.ButtonOK
        ButtonCancel.Text = My.Resources.FormStrings.ButtonCancel
        GroupTimer.Text = My.Resources.FormStrings.TimerInterval
        ' The setting holds milliseconds but the box shows seconds, so 2500 appears as 2.5.
        TextTimer.Text = (My.Settings.TimerInterval / 1000.0).ToString
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        ' The setting holds milliseconds, so 2.5 s is stored as 2500. An interval below 1 ms or
        ' above 65.535 s fits no timer or no setting: it is rejected, and as ButtonOk has no
        ' DialogResult of its own, the dialog stays open.
        Dim interval As Double = Math.Round(Methods.ToSingle(TextTimer.Text) * 1000.0)
        If interval < 1 Or interval > UShort.MaxValue Then Exit Sub
        My.Settings.TimerInterval = CUShort(interval)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Closing with Cancel leaves My.Settings.TimerInterval unchanged, since only
        ' ButtonOK_Click writes it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub TextTimer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextTimer.KeyPress
        ' Only digits and backspace pass, so a typed interval is a whole number of seconds.
        If Not (e.KeyChar Like "[0-9]" Or e.KeyChar = vbBack) Then e.Handled = True
    End Sub

End Class
