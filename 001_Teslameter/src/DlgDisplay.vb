''' <summary>
''' Settings dialog that captions its controls from localized resource strings on load and sends
''' each contrast trackbar change straight to the device in dev, skipping the write while no device
''' is assigned.
''' </summary>
Public Class DlgDisplay

    Friend dev As TalleRia.FH52

    Private Sub DlgDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Resources.FormStrings.MnuSettingsDisplay

        ButtonOk.Text = My.Resources.FormStrings.ButtonOK

        ButtonCancel.Text = My.Resources.FormStrings.ButtonCancel

        LabelContrast.Text = My.Resources.FormStrings.DisplayContrast

        LabelLanguage.Text = My.Resources.FormStrings.DisplayLanguage

        CheckBargraph.Text = My.Resources.FormStrings.DisplayBargraph

        CheckPolarity.Text = My.Resources.FormStrings.DisplayPolarity

    End Sub

    Private Sub TrackContrast_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackContrast.ValueChanged

        If Not dev Is Nothing Then

            ' CByte raises an overflow error if the trackbar's range allows values outside 0 to
            ' 255.
            dev.Contrast = CByte(TrackContrast.Value)

        End If

    End Sub

End Class
