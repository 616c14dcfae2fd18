Imports System.IO

''' <summary>
''' xUnit never runs tests of one collection in parallel with each other. These tests share windows,
''' the archive files and the preferences, so running them one at a time keeps them from disturbing
''' each other.
''' </summary>
<Collection("Programma")>
Public Class ElencoPFTest

    Private ReadOnly Ambiente As Ambiente

    Public Sub New(ambiente As Ambiente)
        Me.Ambiente = ambiente
        ' xUnit creates a new instance for each Fact, so RipristinaArchivi runs before every test
        ' in this class, including the one that deletes ANCONA.TAF.
        ambiente.RipristinaArchivi()
    End Sub

    <Fact>
    Public Sub ElencaIPFDelComuneEDellaProvincia()
        ' Elenca picks ANCONA and Ancona and presses Conferma, so the grid already holds the
        ' commune's points when the assertions run.
        Using menu = Elenca()
            ' Column 1 has duplicates: two points in 0120, two in 0150. The two 0150 rows are the
            ' ones that search mode 1 returns below.
            Assert.Equal({"0120", "0120", "012A", "0150", "0150", "0200"}, Colonna(menu.ElencoTAFDataGridView, 1))
            Dim riga = menu.ElencoTAFDataGridView.Rows(0)
            Assert.Equal({"A271", "PF01", "Spigolo fabbricato"}, {riga.Cells(0).Value, riga.Cells(2).Value, riga.Cells(8).Value})
            ' The cell holds a Double, so the value is compared as a number. PF01's 1250.35 comes
            ' back as FattoreX "1.250,350" after the double click below.
            Assert.Equal(1250.35, riga.Cells(3).Value)
            Assert.True(menu.EspoDXFToolStripButton.Enabled)
            ' The status label counts the six rows listed for the commune.
            Assert.Equal("di 6", menu.NumPFToolStripStatusLabel.Text)
            Avvio.Scegli(menu.ComuneToolStripComboBox.ComboBox, 1, "Intera provincia")
            menu.ConfermaToolStripButton.PerformClick()
            ' "Intera provincia" widens the list from the commune's 6 points to 10.
            Assert.Equal(10, menu.ElencoTAFDataGridView.Rows.Count)
            ' The expected text depends on the run date and the current culture's short date
            ' format.
            Assert.Equal(Date.Today.ToShortDateString, menu.DataAggTAFToolStripTextBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OgniModoDiRicercaTieneISuoiPF()
        Using menu = Elenca()
            ' cerca picks a search mode, lets imposta fill the fields that mode shows, confirms,
            ' and reads the PF names in column 2. It then goes back to mode 0 and confirms again,
            ' so each call starts from the full list.
            Dim cerca = Function(modo As Integer, imposta As Action) As List(Of String)
                            menu.SelezioneRicercaToolStripComboBox.SelectedIndex = modo
                            imposta()
                            menu.ConfermaToolStripButton.PerformClick()
                            Dim elenco = Colonna(menu.ElencoTAFDataGridView, 2)
                            menu.SelezioneRicercaToolStripComboBox.SelectedIndex = 0
                            ' A hidden field leaves no box over Conferma.
                            Assert.Empty(menu.GestPFToolStrip.Items.OfType(Of ToolStripControlHost).Where(Function(c) Not c.Available AndAlso c.Control.Visible))
                            menu.ConfermaToolStripButton.PerformClick()
                            Return elenco
                        End Function
            ' First throws when the mode did not make the combo available, which fails the test
            ' rather than typing into a hidden field.
            Dim filtro = Function() menu.GestPFToolStrip.Items.OfType(Of ToolStripComboBox).First(Function(c) c.Name = "ValoreRicercaOggetto" AndAlso c.Available)
            ' A field to type in has room for the text, even when empty.
            Dim testo = Function(nome As String) menu.GestPFToolStrip.Items.OfType(Of ToolStripTextBox).First(Function(c) c.Name = nome AndAlso c.Available AndAlso c.Width > 0)
            Assert.Equal({"PF01", "PF04"}, cerca(1, Sub() filtro().Text = "0150"))
            Assert.Equal({"PF01", "PF03", "PF04"}, cerca(2, Sub() filtro().Text = "1"))
            Assert.Equal({"PF07"}, cerca(3, Sub() filtro().Text = "3"))
            Assert.Equal({"PF02"}, cerca(4, Sub() testo("StringaDescPla").Text = "palo"))
            Assert.Equal({"PF01", "PF04"}, cerca(5, Sub() testo("StringaDescAlt").Text = "MARCIAPIEDE"))
            ' The centre is 1300, -800 with side 300. PF01, at 1250.35 and -830.12, lies 49.65 and
            ' 30.12 from it.
            Assert.Equal({"PF01", "PF02", "PF03"}, cerca(6, Sub()
                                                                testo("FattoreX").Text = "1300"
                                                                testo("FattoreY").Text = "-800"
                                                                testo("LatoQ").Text = "300"
                                                            End Sub))
            ' In that mode a double click on a point takes its Nord and Est as the centre.
            menu.SelezioneRicercaToolStripComboBox.SelectedIndex = 6
            ' DoppioClic raises the grid's cell double click directly, on row 0, which is PF01.
            DoppioClic(menu.ElencoTAFDataGridView, 0)
            ' The expected text has a dot for thousands, a comma for decimals and three decimals.
            Assert.Equal({"1.250,350", "-830,120"}, {testo("FattoreX").Text, testo("FattoreY").Text})
        End Using
    End Sub

    <Fact>
    Public Sub ProvinciaTavolareEArchivioMancanteSonoDetti()
        ' Dialoghi is created before Apri, so its timer already runs when the message box opens
        ' while the province is chosen. With no answers queued, it is closed with OK.
        Using dialoghi As New Dialoghi, menu = Apri("BOLZANO")
            Assert.Contains("catasto tavolare", dialoghi.Messaggi.Single)
            Assert.Null(menu.ComuneToolStripComboBox.ComboBox.DataSource)
        End Using
        ' Removing ANCONA.TAF from the first folder is what makes the archive missing for the
        ' second half.
        File.Delete(Path.Combine(Ambiente.Cartelle(0), "ANCONA.TAF"))
        Using dialoghi As New Dialoghi, menu = Elenca()
            Assert.Contains("archivio TAF", dialoghi.Messaggi.Single)
            Assert.Equal("mancante", menu.DataAggTAFToolStripTextBox.Text)
            Assert.Equal(0, menu.ElencoTAFDataGridView.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EsportaIPFSelezionatiInDXF()
        ' The subfolder has spaces in its name, which checks that the path reaches the opener as
        ' one argument.
        Dim dxf = Path.Combine(Ambiente.Cartelle(3), "con spazi", "Ancona-A271.dxf")
        Directory.CreateDirectory(Path.GetDirectoryName(dxf))
        ' The program that opens the DXF (line 4, with line 9 True) writes down what it is given.
        Dim apri = Path.Combine(Ambiente.Radice, "apri.sh")
        ' The script writes each argument on its own line. Quoting "$@" keeps a path with spaces
        ' whole.
        File.WriteAllText(apri, "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" > """ & apri & ".arg""" & vbLf)
        Process.Start("chmod", "+x " & apri).WaitForExit()
        Dim prefPath = Path.Combine(Ambiente.Cartella, "Preferenze.tfm")
        Dim pref = File.ReadAllLines(prefPath)
        ' Select with an index swaps two entries and keeps the others. pref keeps the original
        ' lines for the Finally block.
        File.WriteAllLines(prefPath, pref.Select(Function(r, i) If(i = 4, apri, If(i = 9, "True", r))))
        Try
            Using menu = Elenca()
                menu.TSCScalaDXF.SelectedIndex = 0
                ' Rows 0 and 2 are PF01 and PF03, the two points expected in the DXF.
                Seleziona(menu.ElencoTAFDataGridView, 0, 2)
                ' The answers come in order: the save dialog gets the path, the next window gets
                ' Yes, and any later one gets OK.
                Using dialoghi As New Dialoghi(Dialoghi.File(dxf), Dialoghi.Premi(DialogResult.Yes))
                    menu.EspoDXFToolStripButton.PerformClick()
                    Assert.Contains("Esportazione elenco PF avvenuta con successo", dialoghi.Messaggi.Last)
                End Using
            End Using
        Finally
            ' This runs even when an assertion fails, so later tests do not start the script.
            File.WriteAllLines(prefPath, pref)
        End Try
        ' The opener runs in another process, so the test waits up to twenty seconds for it to
        ' write its arguments.
        Attendi(Function() File.Exists(apri & ".arg") AndAlso New FileInfo(apri & ".arg").Length > 0)
        Assert.Equal({dxf}, File.ReadAllLines(apri & ".arg"))
        Dim coppie = CoppieDXF(dxf)
        ' The pair after $TEXTSIZE holds its value. Scale index 0 gives 0.2.
        Assert.Equal("0.2", coppie(coppie.FindIndex(Function(c) c.Valore = "$TEXTSIZE") + 1).Valore)
        Dim punti = coppie.Where(Function(c) c.Codice = "0" AndAlso c.Valore = "POINT").Count
        Assert.Equal(2, punti)
        ' AC1009 is left out because the header also writes it with group code 1. Each point
        ' contributes three texts.
        Assert.Equal({"PF01/0120/A271", "Spigolo fabbricato", "45,2", "PF03/012A/A271", "Pilastro cancello", "44,1"}, coppie.Where(Function(c) c.Codice = "1" AndAlso c.Valore <> "AC1009").Select(Function(c) c.Valore))
        ' The value is PF01's -830.12, written with a dot where the grid shows a comma.
        Assert.Equal("-830.12", coppie(coppie.FindIndex(Function(c) c.Valore = "POINT") + 3).Valore)
    End Sub

    <Fact>
    Public Sub InfoApreLaFinestraInformazioniEdEsciChiude()
        ' The menu is not in a Using block, because Esci disposes it.
        Dim menu = Apri()
        Using dialoghi As New Dialoghi
            menu.InfoToolStripButton.PerformClick()
            ' The information window is not a message box, so Dialoghi records its title.
            Assert.StartsWith("Informazioni su ", dialoghi.Messaggi.Single)
        End Using
        menu.TSBEsci.PerformClick()
        Assert.True(menu.IsDisposed)
    End Sub

End Class
