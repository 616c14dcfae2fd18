''' <summary>
''' Checks that importing a monograph asks for a PF when none is listed and, once the list is
''' confirmed, raises no further message.
''' </summary>
<Collection("Programma")>
Public Class MonografiaTest

    Public Sub New(ambiente As Ambiente)
        ambiente.RipristinaArchivi()
    End Sub

    <Fact>
    Public Sub SenzaPFCorrenteLoDiceEConUnPFNeApreLaPagina()
        Using menu = Apri("ANCONA", "Ancona"), dialoghi As New Dialoghi
            ' The button is enabled by hand so that the check for a current PF is reached.
            menu.TSBImportaMono.Enabled = True
            menu.TSBImportaMono.PerformClick()
            Assert.Equal("Selezionare un PF dell'elenco", dialoghi.Messaggi.Single)
            menu.ConfermaToolStripButton.PerformClick()
            menu.TSBImportaMono.PerformClick()
            Assert.Single(dialoghi.Messaggi)
        End Using
    End Sub

End Class
