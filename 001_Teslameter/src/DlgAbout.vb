Public Class DlgAbout

    ''' <summary>
    ''' The caption comes from the FormStrings resources; product name and version come from the
    ''' program's assembly.
    ''' </summary>
    Private Sub DlgAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Resources.FormStrings.MnuHelpAbout

        LabelProduct.Text = Application.ProductName

        LabelVersion.Text = Application.ProductVersion

        ButtonOk.Text = My.Resources.FormStrings.ButtonOK

    End Sub

End Class
