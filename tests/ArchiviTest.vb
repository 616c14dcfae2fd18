Imports System.IO

<Collection("Programma")>
Public Class ArchiviTest

    Private ReadOnly Ambiente As Ambiente

    Public Sub New(ambiente As Ambiente)
        Me.Ambiente = ambiente
        ' xUnit builds a new instance for each test, so every test starts with the ANCONA archives
        ' back in place, even though several tests delete them.
        ambiente.RipristinaArchivi()
    End Sub

    ''' <summary>
    ''' Closes FrmImporta with its Esci button once both archives are in.
    ''' </summary>
    Private Shared Function AttendiImportazione(colore As List(Of Color)) As Func(Of Form, Boolean)
        ' Returns False while Esci is still disabled, and True once it has recorded the form's
        ' back colour and clicked Esci.
        Return Function(f)
                   Dim importa = CType(f, TafMis.FrmImporta)
                   If Not importa.BtuEsci.Enabled Then Return False
                   colore.Add(importa.BackColor)
                   importa.BtuEsci.PerformClick()
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub ScaricaGliArchiviDellaProvinciaDatatiDallUfficio()
        ' With both archives gone the menu shows "mancante", and the update has to download both.
        File.Delete(Path.Combine(Ambiente.Cartelle(0), "ANCONA.TAF"))
        File.Delete(Path.Combine(Ambiente.Cartelle(1), "Ancona.mis"))
        Dim colore As New List(Of Color)
        Using menu = Apri(), dialoghi As New Dialoghi(AttendiImportazione(colore))
            Assert.Equal("mancante", menu.DataAggTAFToolStripTextBox.Text)
            menu.AggiornaToolStripButton1.PerformClick()
            Assert.Equal("Download archivi TAF e Misurate della provincia di ANCONA", dialoghi.Messaggi.Single)
            ' The office page gives only a day, in dd-MMM-yy form, so the downloaded TAF is
            ' expected to carry that day at midnight; a source written at 14:30 gives 00:00 of the
            ' same day.
            Dim data = File.GetLastWriteTime(Path.Combine(Ambiente.Dati, "archivi", "Ancona", "ANCONA.TAF")).Date
            Assert.Equal(data, File.GetLastWriteTime(Path.Combine(Ambiente.Cartelle(0), "ANCONA.TAF")))
            Assert.Equal(File.ReadAllText(Path.Combine(Ambiente.Dati, "archivi", "Ancona", "AN001.dis")), File.ReadAllText(Path.Combine(Ambiente.Cartelle(1), "Ancona.mis")))
            ' The downloaded .dis file ends up renamed to Ancona.mis, and no zip is left behind in
            ' either folder.
            Assert.Empty(Directory.GetFiles(Ambiente.Cartelle(1), "*.dis"))
            Assert.Empty(Directory.GetFiles(Ambiente.Cartelle(0), "*.zip"))
            Assert.Equal(data.ToShortDateString, menu.DataAggMisToolStripTextBox.Text)
            ' Opened from the menu, FrmImporta is not Aquamarine; opened from the preferences form
            ' it is.
            Assert.NotEqual(Color.Aquamarine, colore.Single)
        End Using
        ' Without the office's page the archives keep the time of their download.
        TafMis.My.MySettings.Default("IndirizzoPortale") = "http://127.0.0.1:1/portale"
        ' Try/Finally puts the portal address back even if the assertion fails, so later tests
        ' still reach the server.
        Try
            Using menu = Apri(), dialoghi As New Dialoghi(AttendiImportazione(colore))
                menu.AggiornaToolStripButton1.PerformClick()
            End Using
        Finally
            TafMis.My.MySettings.Default("IndirizzoPortale") = "http://127.0.0.1:8391/portale"
        End Try
        ' No date could be read from the page, so the file keeps today's date.
        Assert.Equal(Today, File.GetLastWriteTime(Path.Combine(Ambiente.Cartelle(0), "ANCONA.TAF")).Date)
        ' When the archives cannot be had, the third failed attempt shows the error and frees Esci.
        Dim prefPath = Path.Combine(Ambiente.Cartella, "Preferenze.tfm")
        Dim pref = File.ReadAllLines(prefPath)
        File.WriteAllLines(prefPath, pref.Select(Function(r, i) If(i = 5, "http://127.0.0.1:1/archivi/{0}/{1}", r)))
        Dim fine = Now.AddSeconds(20), esci As Boolean
        Try
            ' Any other dialog is answered with OK. FrmImporta is left alone until Esci is enabled
            ' or 20 seconds pass, and esci records which of the two happened.
            Using menu = Apri(), dialoghi As New Dialoghi(Function(f)
                                                              If TypeOf f IsNot TafMis.FrmImporta Then Return Not Dialoghi.Premi(DialogResult.OK)(f)
                                                              Dim importa = CType(f, TafMis.FrmImporta)
                                                              If Not importa.BtuEsci.Enabled AndAlso Now < fine Then Return False
                                                              esci = importa.BtuEsci.Enabled
                                                              importa.Close()
                                                              Return True
                                                          End Function)
                menu.AggiornaToolStripButton1.PerformClick()
                Assert.Equal(2, dialoghi.Messaggi.Count)
            End Using
        Finally
            File.WriteAllLines(prefPath, pref)
        End Try
        ' Checked only after Preferenze.tfm has been restored, so a failure here leaves the file
        ' intact.
        Assert.True(esci)
    End Sub

    <Fact>
    Public Sub LePreferenzeSalvanoIlMostratoEScaricanoLaLoroProvincia()
        Dim prefPath = Path.Combine(Ambiente.Cartella, "Preferenze.tfm")
        Dim prima = File.ReadAllLines(prefPath)
        File.WriteAllLines(prefPath, prima.Select(Function(r, i) If(i = 7, "riga sette", r)))
        Dim colore As New List(Of Color)
        Using preferenze As New TafMis.FrmPreferenze
            preferenze.Show()
            Assert.Equal(prima(0), preferenze.TxtTAF.Text)
            preferenze.TxtProgDXF.Text = "librecad"
            preferenze.CkBDescrizioni.Checked = False
            preferenze.CbBScala.SelectedIndex = 5
            Avvio.Scegli(preferenze.CbBProvincia, 1, "ANCONA")
            File.Delete(Path.Combine(Ambiente.Cartelle(0), "ANCONA.TAF"))
            Using dialoghi As New Dialoghi(AttendiImportazione(colore))
                preferenze.BtnScarica.PerformClick()
            End Using
            Assert.Equal("AN", TafMis.FrmPreferenze.SiglaP)
            Assert.True(File.Exists(Path.Combine(Ambiente.Cartelle(0), "ANCONA.TAF")))
            ' Opened from the preferences form, FrmImporta is Aquamarine.
            Assert.Equal(Color.Aquamarine, colore.Single)
            preferenze.BtnSalva.PerformClick()
        End Using
        Dim dopo = File.ReadAllLines(prefPath)
        ' The four changed lines: 4 is TxtProgDXF, 7 is the marker, 11 is the scale index and 14
        ' is CkBDescrizioni.
        Assert.Equal({"librecad", "riga sette", "5", "False"}, {dopo(4), dopo(7), dopo(11), dopo(14)})
        ' Every other line is written back exactly as it was shown.
        Assert.Equal(prima.Where(Function(r, i) Not {4, 7, 11, 14}.Contains(i)), dopo.Where(Function(r, i) Not {4, 7, 11, 14}.Contains(i)))
        File.WriteAllLines(prefPath, prima)
    End Sub

    <Fact>
    Public Sub CopiaGliArchiviNellaCartellaPregeo()
        Dim pregeo = Ambiente.Cartelle(2)
        ' A stale lowercase .taf file must not survive the copy into the Pregeo folder.
        File.WriteAllText(Path.Combine(pregeo, "VECCHIA.taf"), "")
        Using menu = Apri(), dialoghi As New Dialoghi
            menu.AggiornaArchiviPregeoToolStripMenuItem.PerformClick()
            Assert.Contains("aggiornati", dialoghi.Messaggi.Single)
        End Using
        ' An ordinal sort puts "ANCONA.taf" before "Ancona.dis", because 'N' sorts before 'n'.
        Assert.Equal({"ANCONA.taf", "Ancona.dis"}, Directory.GetFiles(pregeo).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal))
        ' Without Ancona.mis the copy stops and reports that the archives are missing.
        File.Delete(Path.Combine(Ambiente.Cartelle(1), "Ancona.mis"))
        Using menu = Apri(), dialoghi As New Dialoghi
            menu.AggiornaArchiviPregeoToolStripMenuItem.PerformClick()
            Assert.Contains("presenti gli archivi", dialoghi.Messaggi.Single)
        End Using
    End Sub

End Class
