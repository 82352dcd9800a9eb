' Provides a dialog for editing limit values in a measurement unit that the caller supplies. The
' caller sets Unit before showing the form. Load then localizes the captions and copies Unit into
' every unit label. Key filtering keeps the text boxes to digits, separators, minus, space and
' backspace. On OK, the high and low values are validated only under one product-name prefix;
' otherwise the dialog closes with OK and no checks.
Imports System.Windows.Forms

Friend Class DlgLimit
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Must be assigned before the form loads, because Load copies it into the labels; the same
    ''' string selects the range in CheckError.
    ''' </summary>
    Friend Unit As String

	Private Sub Limit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        GetHelp(Me, 5, "Settings.htm")

		Me.Text = My.Resources.FormStrings.MnuSettingsLimit
        ButtonOk.Text = My.Resources.FormStrings.ButtonOK
        ButtonCancel.Text = My.Resources.FormStrings.ButtonCancel

        LabelLimit1.Text = My.Resources.FormStrings.MnuSettingsLimit & " 1"
        LabelLimit2.Text = My.Resources.FormStrings.MnuSettingsLimit & " 2"
        LabelLimit3.Text = My.Resources.FormStrings.MnuSettingsLimit & " 3"
        LabelLimit4.Text = My.Resources.FormStrings.MnuSettingsLimit & " 4"
        CheckLimit.Text = My.Resources.FormStrings.Enabled
        LabelLimitMode.Text = My.Resources.FormStrings.LimitMode & ":"
        ' Replaces only the first entry of the mode list, so that entry must already exist in the
        ' list.
        ComboLimitMode.Items.Item(0) = My.Resources.FormStrings.LimitAbsolute
        LabelLimitHigh.Text = My.Resources.FormStrings.LimitHigh & ":"
        LabelLimitLow.Text = My.Resources.FormStrings.LimitLow & ":"

        LabelUnit1.Text = Unit
        LabelUnit2.Text = Unit
        LabelUnit3.Text = Unit
        LabelUnit4.Text = Unit
        LabelUnitHigh.Text = Unit
        LabelUnitLow.Text = Unit

	End Sub

    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        ' Only under this product-name prefix are the high and low values checked, and the four
        ' numbered limits are never validated here. The checks run high first, and any failure
        ' leaves the dialog open because DialogResult stays unset.
        If Application.ProductName.StartsWith("FH 52") Then
            If Me.CheckError(Me.TextLimitHigh, Unit) Then Exit Sub
            If Me.CheckError(Me.TextLimitLow, Unit) Then Exit Sub

        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub TextLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextLimitHigh.KeyPress, TextLimitLow.KeyPress, TextLimit1.KeyPress, TextLimit2.KeyPress, TextLimit3.KeyPress, TextLimit4.KeyPress
        ' Like with a bracket list tests one character; typing is filtered, but the text can still
        ' be non-numeric, which CheckError catches with IsNumeric.
        If Not (e.KeyChar Like "[0-9., -]" Or e.KeyChar = ControlChars.Back) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True and marks the control when the text is not numeric or lies outside the range
    ''' for the unit. For example, 2.5 with "T" exceeds 2 and is rejected, while exactly 2 passes. A
    ''' unit that is not listed gets only the numeric check.
    ''' </summary>
    Private Function CheckError(ByVal ctrl As Control, ByVal unit As String) As Boolean
        Dim b As Single
        If Not IsNumeric(ctrl.Text) Then
            Me.ErrorProvider1.SetError(ctrl, "Invalid input!")
            Return True
        End If
        b = ToSingle(ctrl.Text)

        Select Case unit
            Case "T"
                If b > 2 Or b < -2 Then
                    Me.ErrorProvider1.SetError(ctrl, "-2 T < x < 2 T")
                    Return True
                End If
            Case "G"
                If b > 20000 Or b < -20000 Then
                    Me.ErrorProvider1.SetError(ctrl, "-20000 G < x < 20000 G")
                    Return True
                End If
            Case "kA/m"
                If b > 1600 Or b < -1600 Then
                    Me.ErrorProvider1.SetError(ctrl, "-1600 kA/m < x < 1600 kA/m")
                    Return True
                End If
            Case "A/cm"
                If b > 16000 Or b < -16000 Then
                    Me.ErrorProvider1.SetError(ctrl, "-16000 A/cm < x < 16000 A/cm")
                    Return True
                End If
            Case "Oe"
                If b > 20000 Or b < -20000 Then
                    Me.ErrorProvider1.SetError(ctrl, "-20000 Oe < x < 20000 Oe")
                    Return True
                End If
        End Select
        ' A value that passes loses the mark of an earlier rejection.
        Me.ErrorProvider1.SetError(ctrl, "")
        Return False

    End Function

End Class
