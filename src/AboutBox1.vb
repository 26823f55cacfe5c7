''' <summary>
''' Fills the dialog's caption and labels when the form loads, putting "Info " before the title in
''' the caption and "Version " before the version number, and closes the form when the OK button is
''' clicked.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Titel, Version, Copyright und Beschreibung aus den Assembly-Angaben
        Me.Text = "Info " & My.Application.Info.Title
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
