''' <summary>
''' Dialog whose load handler only sets its title and OK and Cancel captions from localized resource
''' strings.
''' </summary>
Public Class DlgTest

    Private Sub DlgTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Resources.FormStrings.MnuSettingsTest

        ButtonOk.Text = My.Resources.FormStrings.ButtonOK

        ButtonCancel.Text = My.Resources.FormStrings.ButtonCancel

    End Sub

End Class
