''' <summary>
''' Tests the measured distances between PF. The search finds stored measurements for the selected
''' points in either direction, judges them against the tolerance for a zone and a surveyed
''' distance, and reports when there are none. FrmTolleranza's own calculation and the distance
''' between two typed or selected points are also checked. Each Dialoghi is created before the click
''' that opens a window, so its timer is running when that window becomes modal.
''' </summary>
<Collection("Programma")>
Public Class MisurateTest

    Public Sub New(ambiente As Ambiente)
        ' Before each Fact, RipristinaArchivi resets what the previous test may have left.
        ambiente.RipristinaArchivi()
    End Sub

    <Fact>
    Public Sub TrovaLeMisureDelleCoppieInOgniOrdineEGiudicaLaTolleranza()
        Using menu = Elenca()
            ' Rows 0 to 2 are PF01, PF02 and PF03.
            Seleziona(menu.ElencoTAFDataGridView, 0, 1, 2)
            menu.RicercaMisurateToolStripButton.PerformClick()
            Assert.Equal(1, menu.TafMisTabControl.SelectedIndex)
            Dim griglia = menu.ElencoMisPFDataGridView
            ' The pair PF01 and PF02 appears in both orders, each with its own measurement of
            ' 317.811 and 317.779.
            Assert.Equal({"PF01/0120/A271", "PF02/0120/A271", "PF01/0120/A271"}, Colonna(griglia, 0))
            Assert.Equal({"PF02/0120/A271", "PF01/0120/A271", "PF03/012A/A271"}, Colonna(griglia, 1))
            Assert.Equal({317.811, 317.779, 233.23}, griglia.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells(2).Value)))
            Assert.Equal("L2210/2011", griglia.Rows(1).Cells(4).Value)
            Assert.Equal("Ancona", menu.ComuneMisToolStripTextBox.Text)
            Assert.True(menu.StampeMisurateToolStripMenuItem.Enabled)

            Using dialoghi As New Dialoghi
                ' The first click, with no distance typed, brings one of the two expected
                ' messages.
                menu.CalcolaTollToolStripButton.PerformClick()
                ' A distance that cannot be read is left as typed and asked for again.
                menu.DistRilToolStripTextBox.Text = "317,,8"
                ' ValidateChildren runs the validation that leaving the field would, so the
                ' unreadable text is seen before the click.
                menu.ValidateChildren()
                menu.CalcolaTollToolStripButton.PerformClick()
                Assert.Equal({"Inserire nei rispettivi campi le distanze richieste", "Inserire nei rispettivi campi le distanze richieste"}, dialoghi.Messaggi)
            End Using
            menu.DistRilToolStripTextBox.Text = "317,8"
            menu.ZonaToolStripComboBox.SelectedIndex = 0
            menu.CalcolaTollToolStripButton.PerformClick()
            ' Each value is the measurement minus 317.8. 317.811 gives 0.011, shown as "0,01", and
            ' 233.23 gives 84.57.
            Assert.Equal({"0,01", "0,02", "84,57"}, Colonna(griglia, 5))
            Assert.Equal({"Rientra nella tolleranza", "Rientra nella tolleranza", "Fuori tolleranza"}, Colonna(griglia, 6))

            Dim distanza As String = Nothing
            ' The answer reads the measured distance that the double click passed to
            ' FrmTolleranza, then closes that window.
            Using dialoghi As New Dialoghi(Function(f)
                                               distanza = CType(f, TafMis.FrmTolleranza).DistMisurataTextBox.Text
                                               f.Close()
                                               Return True
                                           End Function)
                DoppioClic(griglia, 2)
            End Using
            ' The third row's 233.23 arrives with a comma and three decimals.
            Assert.Equal("233,230", distanza)

            menu.PulisceTabMisToolStripButton.PerformClick()
            Assert.Equal(0, griglia.Rows.Count)
            Assert.False(menu.CalcolaTollToolStripButton.Enabled)
            Assert.False(menu.StampeMisurateToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SenzaMisureLoDice()
        Using menu = Elenca()
            ' Rows 3 and 5 have no measurement between them.
            Seleziona(menu.ElencoTAFDataGridView, 3, 5)
            Using dialoghi As New Dialoghi
                menu.RicercaMisurateToolStripButton.PerformClick()
                Assert.Equal("Nessuna distanza misurata tra i PF selezionati", dialoghi.Messaggi.Single)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub LaTolleranzaSegueZonaEDistanza()
        Using tolleranza As New TafMis.FrmTolleranza
            ' Shown so that its controls exist and respond to PerformClick.
            tolleranza.Show()
            Dim calcola = Function(zona As Integer, rilevata As String, misurata As String) As String()
                              tolleranza.ZonaComboBox.SelectedIndex = zona
                              tolleranza.DistRilevataTextBox.Text = rilevata
                              tolleranza.DistMisurataTextBox.Text = misurata
                              tolleranza.CalcolaButton.PerformClick()
                              Return {tolleranza.TolleTextBox.Text, tolleranza.SegnoLabel.Text}
                          End Function
            ' Each pair puts the difference at the tolerance, which shows ">", or 0.01 beyond it,
            ' which shows "<". Here 300,44 against 300 differs by exactly 0.44, while 301,46
            ' against 301 exceeds 0.45.
            Assert.Equal({"0,4400", ">"}, calcola(0, "300", "300,44"))
            Assert.Equal({"0,4500", "<"}, calcola(0, "301", "301,46"))
            ' Zone 1 allows more than zone 0 at the same distance: 0.53 against 0.44.
            Assert.Equal({"0,5300", "<"}, calcola(1, "300", "300,54"))
            Assert.Equal({"0,5500", ">"}, calcola(1, "301", "300,45"))
            Assert.Equal({"0,6500", ">"}, calcola(2, "300", "299,35"))
            Assert.Equal({"0,7000", "<"}, calcola(2, "301", "300,29"))
            ' The last case, 0.71 against 0.70, is the one reported as out of tolerance.
            Assert.Equal("Attenzione! distanza fuori tolleranza", tolleranza.EsitoTextBox.Text)
            tolleranza.DistRilevataTextBox.Text = "300,,5"
            tolleranza.DistMisurataTextBox.Text = "trecento"
            tolleranza.ValidateChildren()
            Using dialoghi As New Dialoghi
                tolleranza.CalcolaButton.PerformClick()
                Assert.Equal("Inserire nei rispettivi campi le distanze richieste", dialoghi.Messaggi.Single)
            End Using
            ' The unreadable text is kept as typed rather than cleared.
            Assert.Equal("300,,5", tolleranza.DistRilevataTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalcolaLaDistanzaTraDuePunti()
        Using menu = Elenca()
            menu.DistPFToolStripMenuItem.PerformClick()
            Dim distanza = Application.OpenForms.OfType(Of TafMis.FrmDistPF).Single
            distanza.NordPF1TextBox.Text = "100"
            distanza.EstPF1TextBox.Text = "200"
            distanza.NordPF2TextBox.Text = "400"
            distanza.EstPF2TextBox.Text = "600"
            distanza.AggButton.PerformClick()
            ' The differences are 300 and 400, so the distance is 500, shown with three decimals.
            Assert.Equal("500,000", distanza.DistanzaTextBox.Text)
            Seleziona(menu.ElencoTAFDataGridView, 0, 1)
            distanza.CalManCheckBox.Checked = True
            ' With CalMan checked, the coordinates of the selected PF01 and PF02 replace the typed
            ' ones. This gives 317,799, between the two stored measurements.
            distanza.AggButton.PerformClick()
            Assert.Equal("317,799", distanza.DistanzaTextBox.Text)
            Assert.Contains("PF01/0120/A271", distanza.CoordPF1Label.Text & distanza.CoordPF2Label.Text)
            distanza.Close()
        End Using
    End Sub

End Class
