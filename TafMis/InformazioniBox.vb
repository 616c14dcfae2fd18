''' <summary>
''' About box that, on load, fills its caption, labels and description from My.Application's
''' assembly information in Italian wording, and closes when OK is clicked.
''' </summary>
Public NotInheritable Class InformazioniBox

    Private Sub InformazioniBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = String.Format("Informazioni su {0}", My.Application.Info.Title)
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format("Versione {0}", My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Close()
    End Sub

End Class
