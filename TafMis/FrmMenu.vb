Imports System.Data.OleDb
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Shared, so there is one value for the whole process, not one per FrmMenu instance. Any form
    ''' can read or overwrite these, and a second FrmMenu sees and changes the same values.
    ''' </summary>
    Public Shared NomeP, SiglaP, NomeReg, frmChiamante As String
    ''' <summary>
    ''' Shared Dates start as Date.MinValue (1 January of year 1) until assigned. Code that reads
    ''' them before assignment gets that value, not an error.
    ''' </summary>
    Public Shared dataTAF, dataMis As Date

    ''' <summary>
    ''' MsgBoxResult members start at 1, so until assigned this holds 0, which matches no named
    ''' result. A comparison against any result is False before the first assignment.
    ''' </summary>
    Private Response As MsgBoxResult
    Private ReadOnly CodFiscUtente As String
    ''' <summary>
    ''' Unlike the other child-form fields, this one is not ReadOnly, so any member of the class may
    ''' replace or clear the instance it holds.
    ''' </summary>
    Private mFrmDistPF As FrmDistPF
    ''' <summary>
    ''' The child-form fields from here down are ReadOnly, so each can refer to only one instance
    ''' for the life of this form. A form shown with Show and then closed is disposed, and cannot be
    ''' shown again through the same field.
    ''' </summary>
    Private ReadOnly mFrmPreferenze As FrmPreferenze
    Private ReadOnly mFrmTolleranza As FrmTolleranza
    Private ReadOnly mFrmProvComuni As FrmProvComuni
    Private ReadOnly mFrmImporta As FrmImporta
    ''' <summary>
    ''' Instance state shared between the members that use it. Each is Nothing until assigned, and a
    ''' value left by one call is still there on the next.
    ''' </summary>
    Private tipolinea As String
    Private nummapp As String
    ''' <summary>
    ''' The list's column that search modes 1 to 3 (sheet, planimetric and altimetric reliability) compare.
    ''' </summary>
    Private Shared ReadOnly ColonneFiltro As Integer() = {0, 1, 7, 6}

    ''' <summary>
    ''' Runs once when the form loads and fills the toolbar lists before any search can run. No
    ''' province is chosen at the start, so the commune lists stay empty until PopolaComuni runs.
    ''' </summary>
    Private Sub FrmMenu_Load(sender As Object, e As EventArgs) Handles Me.Load
        With ProvincieToolStripComboBox.ComboBox
            .DataSource = TabellaProvince()
            .DisplayMember = "Provincia"
            ' With the index set to -1 nothing is selected, so PopolaComuni returns at once until
            ' the user picks a province.
            .SelectedIndex = -1
        End With
        ' The position of each entry is the search mode that ConfermaRicerca and
        ' SelezioneRicercaToolStripComboBox_SelectedIndexChanged read from SelectedIndex. "Tutti i
        ' PF" is 0 and "Vista chilometrica" is 6, so the order of these entries must not change.
        SelezioneRicercaToolStripComboBox.Items.AddRange({"Tutti i PF", "Foglio", "Attendibilità planimetrica", "Attendibilità altimetrica", "Descrizione planimetrica", "Descrizione altimetrica", "Vista chilometrica"})
        ' The zones are copied in the same order as in mFrmTolleranza's list. This keeps
        ' ZonaToolStripComboBox.SelectedIndex equal to the index that CalcolaTolleranza receives.
        For Each zona In mFrmTolleranza.ZonaComboBox.Items
            ZonaToolStripComboBox.Items.Add(zona)
        Next
        TSCScalaDXF.Items.AddRange(ScaleDXF)
        CbBScala.Items.AddRange(ScaleDXF)
        UtenteToolStripLabel.Text = Environment.UserName
        ' The key filter belongs to mFrmTolleranza, so this box accepts the same keystrokes as
        ' that form's distance box.
        AddHandler DistRilToolStripTextBox.KeyPress, AddressOf mFrmTolleranza.DistRilevataTextBox_KeyPress
        ' The link to fetch the file is shown only while Link_Catastali_Provincie.dat is missing
        ' from the program folder.
        AggiornaLinkToolStripStatusLabel.Visible = Not IO.File.Exists(dirProgramma & "\Link_Catastali_Provincie.dat")
        Aggiornaicone()
        ' Mono sizes a ToolStripTextBox by the text it has when the strip is laid out, and too
        ' narrowly: each box keeps room to type in and widens to the text it is given.
        For Each casella In {GestPFToolStrip, MisurateToolStrip, EMPToolStrip}.SelectMany(Function(s) s.Items.OfType(Of ToolStripTextBox))
            casella.Control.MinimumSize = New Size(100, 0)
            AddHandler casella.TextChanged, Sub(s, ev)
                                                Dim box As ToolStripTextBox = s
                                                ' Example: text that measures 150 wide sets the
                                                ' minimum to 160, while any text under 90 keeps the
                                                ' 100 floor. PerformLayout then makes the owning
                                                ' strip place its items again at the new width.
                                                box.Control.MinimumSize = New Size(Math.Max(100, TextRenderer.MeasureText(box.Text, box.Font).Width + 10), 0)
                                                box.Owner.PerformLayout()
                                            End Sub
        Next
    End Sub

    Private Sub TSBEsci_Click(sender As Object, e As EventArgs) Handles TSBEsci.Click
        Close()
    End Sub

    ''' <summary>
    ''' Takes the province chosen in ProvincieToolStripComboBox, names its archives and lists its
    ''' communes, then shows the archives' dates.
    ''' </summary>
    Public Sub PopolaComuni()
        ' SelectedItem is Nothing when no province is chosen. In that case nothing below runs and
        ' the shared names keep their earlier values.
        Dim provincia As DataRowView = ProvincieToolStripComboBox.ComboBox.SelectedItem
        If provincia Is Nothing Then Exit Sub
        ' The first three columns of the province row go into the shared fields that other forms
        ' read. NomeP then names the archive files through NomeArchiviTAF.
        SiglaP = provincia(0)
        NomeP = provincia(1)
        NomeReg = provincia(2)
        NomeArchiviTAF(NomeP)
        Aggiornaicone()
        ' Both commune lists are unbound first. If the check below stops the method, they stay
        ' empty and cannot still show the previous province's communes.
        ComuneToolStripComboBox.ComboBox.DataSource = Nothing
        CodiceComuneToolStripComboBox.ComboBox.DataSource = Nothing
        ' When Catastotavolare returns False, the method shows the message and stops, so no
        ' commune list or archive date is shown for this province.
        If Not Catastotavolare(NomeP) Then
            MessageBox.Show("La provincia di " & NomeP & " ha il catasto tavolare: non esiste l'archivio TAF", "Provincia", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim comuni As DataTable = TabellaComuni()
        ' Select() returns an array of the rows, so deleting rows inside the loop does not upset
        ' the iteration. A deleted row stays in the table only until AcceptChanges removes it.
        For Each comune As DataRow In comuni.Select()
            ' A commune is kept only if its Sigla equals the province's and Catastotavolarecomuni
            ' accepts its code. Every other row is dropped.
            If comune("Sigla") <> SiglaP OrElse Not Catastotavolarecomuni(NomeP, comune("Codice")) Then comune.Delete()
        Next
        comuni.AcceptChanges()
        ' The "Intera provincia" row has an empty code and is inserted at position 0, so it is
        ' always first in both lists. ConfermaRicerca recognises it by its text and then skips the
        ' commune filter.
        Dim intera As DataRow = comuni.NewRow
        intera("Sigla") = SiglaP
        intera("Comune") = "Intera provincia"
        intera("Codice") = ""
        comuni.Rows.InsertAt(intera, 0)
        ' The same table is bound to both combos. On one form they share one currency manager, so
        ' choosing a commune by name also moves the code list to the same row.
        ComuneToolStripComboBox.ComboBox.DataSource = comuni
        ComuneToolStripComboBox.ComboBox.DisplayMember = "Comune"
        CodiceComuneToolStripComboBox.ComboBox.DataSource = comuni
        CodiceComuneToolStripComboBox.ComboBox.DisplayMember = "Codice"
        MostraDateArchivi()
    End Sub

    ''' <summary>
    ''' The dates of the province's TAF and Misurate archives are their file dates.
    ''' </summary>
    Private Sub MostraDateArchivi()
        Dim Pref() As String = IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        If Fileesiste(Pref(0), provfileTAF & ".TAF") Then
            ' The date shown is the file's last-write time. When the file is missing, the shared
            ' date keeps whatever value it had before, and only the text box changes.
            dataTAF = IO.File.GetLastWriteTime(Pref(0) & provfileTAF & ".TAF")
            DataAggTAFToolStripTextBox.Text = dataTAF.ToShortDateString
        Else
            DataAggTAFToolStripTextBox.Text = "mancante"
        End If
        If Fileesiste(Pref(1), provfileMIS & ".mis") Then
            dataMis = IO.File.GetLastWriteTime(Pref(1) & provfileMIS & ".mis")
            DataAggMisToolStripTextBox.Text = dataMis.ToShortDateString
        Else
            DataAggMisToolStripTextBox.Text = "mancante"
        End If
    End Sub

    Private Sub ConfermaToolStripButton_Click(sender As Object, e As EventArgs) Handles ConfermaToolStripButton.Click
        ConfermaRicerca()
    End Sub

    ''' <summary>
    ''' Lists the points of the chosen commune (or of the whole province) that the search mode of
    ''' SelezioneRicercaToolStripComboBox keeps.
    ''' </summary>
    Public Sub ConfermaRicerca()
        ' The selected commune row gives both the whole-province test on its second column and the
        ' commune code on its fifth column. Both are used in the loop below.
        Dim comune As DataRowView = ComuneToolStripComboBox.ComboBox.SelectedItem
        If comune Is Nothing Then
            MessageBox.Show("Scegliere la provincia e il comune", "Ricerca PF", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim Pref() As String = IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        If Not Fileesiste(Pref(0), provfileTAF & ".TAF") Then
            MessageBox.Show("L'archivio TAF della provincia di " & NomeP & " non è presente: scaricarlo con Scarica archivi", "Ricerca PF", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' The mode is the list position: 0 keeps every point, 1 to 3 compare a column with the
        ' filter text, 4 and 5 search the descriptions, and 6 keeps the points within a radius.
        ' With no mode chosen (-1) no filter applies, so every point is kept.
        Dim modo As Integer = SelezioneRicercaToolStripComboBox.SelectedIndex
        Dim X, Y, Raggio As Double
        If modo = 6 Then
            ' All three fields must be numeric before CDbl runs, because CDbl throws on text that
            ' is not a number. Modes other than 6 leave X, Y and Raggio at zero and never read
            ' them.
            If Not (IsNumeric(CoordXToolStripText.Text) And IsNumeric(CoordYToolStripText.Text) And IsNumeric(LatoQToolStriptext.Text)) Then
                MessageBox.Show("Inserire le coordinate del centro e il raggio", "Vista chilometrica", MessageBoxButtons.OK)
                Exit Sub
            End If
            X = CDbl(CoordXToolStripText.Text)
            Y = CDbl(CoordYToolStripText.Text)
            Raggio = CDbl(LatoQToolStriptext.Text)
        End If
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Dim righe As New List(Of Object())
        ' Each archive line is split on "|". Lines with fewer than 16 fields are skipped, and so
        ' are lines whose first field differs from the chosen commune's code, unless the whole
        ' province was chosen.
        For Each linea In IO.File.ReadAllLines(Pref(0) & provfileTAF & ".TAF")
            Dim c() As String = linea.Split("|"c)
            If c.Length < 16 OrElse (comune(1) <> "Intera provincia" AndAlso c(0) <> comune(4)) Then Continue For
            Dim Nord As Double = Double.Parse(c(6), inv)
            Dim Est As Double = Double.Parse(c(7), inv)
            ' A blank height field becomes an empty string rather than a number, so the height
            ' column can hold either kind of value.
            Dim Quota As Object = If(c(15).Trim = "", "", CObj(Double.Parse(c(15), inv)))
            ' The row's column order is the grid's column order. Column 1 joins fields 1 and 2,
            ' column 2 puts "PF" before field 3, and column 10 joins fields 9 and 10 with "/". The
            ' filters, printing, the KML export and the monograph download all depend on these
            ' positions.
            Dim riga() As Object = {c(0), c(1) & c(2), "PF" & c(3), Nord, Est, Quota, c(14), c(8), c(5), c(11), c(9) & "/" & c(10), c(12)}
            Select Case modo
                Case 1, 2, 3
                    ' ColonneFiltro maps each mode to a column. Mode 1 compares column 1, mode 2
                    ' column 7 (archive field 8) and mode 3 column 6 (field 14), and the match
                    ' must be exact. Entry 0 of the array is never read.
                    If CStr(riga(ColonneFiltro(modo))) <> FiltriToolStripComboBox.Text Then Continue For
                Case 4
                    ' InStr with CompareMethod.Text ignores letter case, and it returns 0 only
                    ' when the text is absent. An empty search text is found at position 1, so
                    ' every point is kept.
                    If InStr(c(5), StringaDescrizionePlaText.Text, CompareMethod.Text) = 0 Then Continue For
                Case 5
                    If InStr(c(13), StringaDescrizioneAltText.Text, CompareMethod.Text) = 0 Then Continue For
                Case 6
                    ' The test is a plane distance with Nord against X and Est against Y, and
                    ' points on the circle are kept. Example: centre (100, 200), radius 50, point
                    ' Nord 130 Est 240 gives √(900+1600) = 50, so the point is listed.
                    If Math.Sqrt((Nord - X) ^ 2 + (Est - Y) ^ 2) > Raggio Then Continue For
            End Select
            righe.Add(riga)
        Next
        ' The rows are gathered first and the grid is cleared only after the whole file has been
        ' read. If a parse fails partway through, the previous listing stays on screen.
        ElencoTAFDataGridView.Rows.Clear()
        For Each valori In righe
            ElencoTAFDataGridView.Rows.Add(valori)
        Next
        TafMisTabControl.SelectTab(0)
        ' SelectTab raises Selected only when the tab actually changes, so the handler is called
        ' here to make it run even when the TAF tab is already current.
        TafMisTabControl_Selected(TafMisTabControl, New TabControlEventArgs(TAFTabPage, 0, TabControlAction.Selected))
        PopolaToolstripLabels()
    End Sub

    ''' <summary>
    ''' Shows the fields of the search mode on GestPFToolStrip, before ConfermaToolStripButton, and
    ''' hides the others: they stay on the strip, so that the form disposes them.
    ''' </summary>
    Private Sub SelezioneRicercaToolStripComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SelezioneRicercaToolStripComboBox.SelectedIndexChanged
        ' All the optional fields of every mode are listed here so that each one can be shown or
        ' hidden on every mode change.
        Dim tutti() As ToolStripItem = {FiltriToolStripComboBox, StringaDescrizionePlaText, StringaDescrizioneAltText, CoordXToolStripLabel, CoordXToolStripText, CoordYToolStripLabel, CoordYToolStripText, LatoQToolStripLabel, LatoQToolStriptext}
        Dim campi() As ToolStripItem = {}
        Dim modo As Integer = SelezioneRicercaToolStripComboBox.SelectedIndex
        Select Case modo
            Case 1, 2, 3
                ' The filter values come from the rows now listed in ElencoTAFDataGridView, not
                ' from the archive. Each distinct value appears once, in list order, and the list
                ' is empty until a search has filled the grid.
                FiltriToolStripComboBox.Items.Clear()
                For Each riga As DataGridViewRow In ElencoTAFDataGridView.Rows
                    Dim valore As String = CStr(riga.Cells(ColonneFiltro(modo)).Value)
                    If Not FiltriToolStripComboBox.Items.Contains(valore) Then FiltriToolStripComboBox.Items.Add(valore)
                Next
                campi = {FiltriToolStripComboBox}
            Case 4
                campi = {StringaDescrizionePlaText}
            Case 5
                campi = {StringaDescrizioneAltText}
            Case 6
                campi = {CoordXToolStripLabel, CoordXToolStripText, CoordYToolStripLabel, CoordYToolStripText, LatoQToolStripLabel, LatoQToolStriptext}
        End Select
        For Each campo In tutti
            ' A field that is not on the strip is put back just before the confirm button. Fields
            ' already on the strip keep their place.
            If Not GestPFToolStrip.Items.Contains(campo) Then GestPFToolStrip.Items.Insert(GestPFToolStrip.Items.IndexOf(ConfermaToolStripButton), campo)
            campo.Visible = campi.Contains(campo)
        Next
    End Sub

    ''' <summary>
    ''' Lists the archived measures of each pair of point keys, found in either order.
    ''' </summary>
    Public Sub RicercaMisurate(coppie As List(Of String))
        ' The preferences are read before the archive check, so a missing Preferenze.tfm throws
        ' here even when no archive is needed.
        Dim Pref() As String = IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        ' The commune name is copied into the Misurate tab, where TabellaMisurate_PrintPage uses
        ' it as the print title. The copy is made even when the method stops at the check below.
        ComuneMisToolStripTextBox.Text = ComuneToolStripComboBox.Text
        If Not Fileesiste(Pref(1), provfileMIS & ".mis") Then
            MessageBox.Show("L'archivio Misurate della provincia di " & NomeP & " non è presente: scaricarlo con Scarica archivi", "Ricerca misurate", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim inv = Globalization.CultureInfo.InvariantCulture
        ' Rows are added to ElencoMisPFDataGridView without clearing it first, so results build up
        ' across calls until PulisceTabMisToolStripButton_Click empties the grid.
        For Each linea In IO.File.ReadAllLines(Pref(1) & provfileMIS & ".mis")
            Dim c() As String = linea.Split("|"c)
            ' A valid key field is exactly 37 characters: an 18-character key, one separator
            ' character, and a second 18-character key starting at position 19.
            If c.Length < 4 OrElse c(0).Length <> 37 Then Continue For
            Dim PF1 As String = c(0).Substring(0, 18)
            Dim PF2 As String = c(0).Substring(19, 18)
            ' A pair matches in either order, so "A-B" in coppie finds an archive line stored as B
            ' then A.
            If coppie.Contains(PF1 & "-" & PF2) OrElse coppie.Contains(PF2 & "-" & PF1) Then
                ' Both distances are parsed with the invariant culture, so the archive's "."
                ' decimal point is read correctly whatever the system culture is. Field 3 is
                ' copied as text.
                ElencoMisPFDataGridView.Rows.Add(NomePuntoMisurato(PF1), NomePuntoMisurato(PF2), Double.Parse(c(1), inv), Double.Parse(c(2), inv), c(3))
            End If
        Next
        ' The tab has not changed, so the handler is called directly to enable or disable the
        ' print menus for the new row count.
        TafMisTabControl_SelectedIndexChanged(TafMisTabControl, EventArgs.Empty)
        ' The count includes rows left by earlier calls, so the message appears only when the grid
        ' is empty as a whole.
        If ElencoMisPFDataGridView.Rows.Count = 0 Then
            MessageBox.Show("Nessuna distanza misurata tra i PF selezionati", "Ricerca misurate", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' The 18-character key of RicercaMisurateToolStripButton_Click named as EspoDXF names a point.
    ''' </summary>
    Private Function NomePuntoMisurato(chiave As String) As String
        ' Character 11 is the suffix after the number, and a space there becomes "0".
        Dim allegato As String = Replace(chiave.Substring(11, 1), " ", "0")
        ' Example: the key "A123 000012 000005" gives "PF05/0120/A123". Characters 12–17 become a
        ' point number of at least two digits, characters 5–10 become a number of at least three
        ' digits followed by the suffix, and the first five characters are trimmed.
        Return "PF" & CInt(chiave.Substring(12, 6)).ToString("00") & "/" & CInt(chiave.Substring(5, 6)).ToString("000") & allegato & "/" & chiave.Substring(0, 5).Trim
    End Function

    Private Sub CalcolaTollToolStripButton_Click(sender As Object, e As EventArgs) Handles CalcolaTollToolStripButton.Click
        ' The measured distance must be numeric, because the implicit conversion to Decimal on the
        ' next line throws on other text.
        If Not IsNumeric(DistRilToolStripTextBox.Text) Then
            MessageBox.Show("Inserire nei rispettivi campi le distanze richieste", "Distanze non valide", MessageBoxButtons.OK)
            DistRilToolStripTextBox.Focus()
            Exit Sub
        End If
        Dim DistanzaRilevata As Decimal = DistRilToolStripTextBox.Text
        Dim Tolleranza As Decimal = FrmTolleranza.CalcolaTolleranza(ZonaToolStripComboBox.SelectedIndex, DistanzaRilevata)
        For Each riga As DataGridViewRow In ElencoMisPFDataGridView.Rows
            ' The difference is measured against cell 2, the first archived distance, and is
            ' always non-negative. Example: 100.000 measured against 99.95 archived gives 0.05,
            ' which is within any tolerance of at least 0.05.
            Dim Differenza As Decimal = Math.Abs(DistanzaRilevata - CDec(riga.Cells(2).Value))
            ' The difference is shown with two decimals, a leading zero and digit grouping. The
            ' verdict compares the unrounded Decimal, not the text shown.
            riga.Cells(5).Value = FormatNumber(Differenza, 2, TriState.True, TriState.False, TriState.True)
            riga.Cells(6).Value = If(Differenza <= Tolleranza, "Rientra nella tolleranza", "Fuori tolleranza")
        Next
    End Sub

    Private Sub DistRilToolStripTextBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DistRilToolStripTextBox.Validating
        If IsNumeric(DistRilToolStripTextBox.Text) Then
            ' On leaving the box, numeric text is rewritten with three decimals and digit
            ' grouping. Text that is not a number is left as it is for
            ' CalcolaTollToolStripButton_Click to reject.
            DistRilToolStripTextBox.Text = FormatNumber(DistRilToolStripTextBox.Text, 3, TriState.UseDefault, TriState.UseDefault, TriState.True)
        End If
    End Sub

    Private Sub PulisceTabMisToolStripButton_Click(sender As Object, e As EventArgs) Handles PulisceTabMisToolStripButton.Click
        ElencoMisPFDataGridView.Rows.Clear()
        ' The tolerance controls stay disabled after clearing until another member enables them
        ' again.
        DistRilToolStripTextBox.Enabled = False
        ZonaToolStripComboBox.Enabled = False
        CalcolaTollToolStripButton.Enabled = False
        TafMisTabControl_SelectedIndexChanged(TafMisTabControl, EventArgs.Empty)
    End Sub

    Private Sub TafMisTabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TafMisTabControl.SelectedIndexChanged
        ' Both measure menus are usable only while the measure list has rows, so a preview or
        ' print never starts on an empty table.
        AnteprimaMisurateToolStripMenuItem.Enabled = ElencoMisPFDataGridView.Rows.Count > 0
        StampeMisurateToolStripMenuItem.Enabled = ElencoMisPFDataGridView.Rows.Count > 0
    End Sub

    Private Sub CalcoloTolleranzaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalcoloTolleranzaToolStripMenuItem.Click
        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so this ReadOnly
        ' instance can be opened again and again.
        mFrmTolleranza.ShowDialog()
    End Sub

    Private Sub DistPFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DistPFToolStripMenuItem.Click
        ' The child form is created again when it has never existed or was disposed by closing,
        ' because a closed form shown with Show cannot be reused.
        If mFrmDistPF Is Nothing OrElse mFrmDistPF.IsDisposed Then mFrmDistPF = New FrmDistPF(Me)
        mFrmDistPF.Show()
        ' Show does nothing visible for a form that is already open, so Activate brings it to the
        ' front.
        mFrmDistPF.Activate()
    End Sub

    Private Sub TSBImportaMono_Click(sender As Object, e As EventArgs) Handles TSBImportaMono.Click
        TSBImportaMonografia()
    End Sub

    ''' <summary>
    ''' Loads the monograph page of the current point (Preferenze line 6) into a WebBrowser, whose
    ''' DocumentCompleted saves and opens the monograph.
    ''' </summary>
    Public Sub TSBImportaMonografia()
        ' CurrentRow is Nothing when the list is empty, so nothing is downloaded without a point.
        If ElencoTAFDataGridView.CurrentRow Is Nothing Then
            MessageBox.Show("Selezionare un PF dell'elenco", "Download monografia PF", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim Pref() As String = IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        Dim riga As DataGridViewRow = ElencoTAFDataGridView.CurrentRow
        Dim wb As New WebBrowser With {.ScriptErrorsSuppressed = True}
        AddHandler wb.DocumentCompleted, AddressOf Wb_DocumentCompleted
        wb.Navigate(String.Format(Pref(6), riga.Cells(0).Value, riga.Cells(1).Value, riga.Cells(2).Value.ToString.Substring(2, 2)))
    End Sub

    Private Sub AggiornaToolStripButton1_Click(sender As Object, e As EventArgs) Handles AggiornaToolStripButton1.Click
        If ProvincieToolStripComboBox.ComboBox.SelectedItem Is Nothing Then
            MessageBox.Show("Scegliere la provincia di cui scaricare gli archivi", "Download archivi", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' The shared marker is set to "M" before the import dialog opens, so any code that reads
        ' frmChiamante while the dialog runs sees it.
        frmChiamante = "M"
        ' PopolaComuni runs first so that the archive names match the province now selected.
        PopolaComuni()
        Using importa As New FrmImporta
            importa.ShowDialog()
        End Using
        ' The dates are read again after the dialog closes, because the import may have written
        ' new archive files.
        MostraDateArchivi()
    End Sub

    ''' <summary>
    ''' Copies the province's TAF archive and its Misurate archive (as .dis) into the Pregeo folder.
    ''' </summary>
    Private Sub AggiornaArchiviPregeoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggiornaArchiviPregeoToolStripMenuItem.Click
        Dim Pref() As String = IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        If Pref(2) = "" OrElse Not IO.Directory.Exists(Pref(2)) Then
            MessageBox.Show("Cartella degli archivi Pregeo non configurata", "Archivi Pregeo", MessageBoxButtons.OK)
        ElseIf NomeP = "" OrElse Not Fileesiste(Pref(0), provfileTAF & ".TAF") OrElse Not Fileesiste(Pref(1), provfileMIS & ".mis") Then
            MessageBox.Show("Scegliere una provincia di cui siano presenti gli archivi TAF e Misurate", "Archivi Pregeo", MessageBoxButtons.OK)
        Else
            ' The destination folder is cleared before copying, because File.Copy without the
            ' overwrite flag throws when the target file already exists.
            Cancella_File(Pref(2))
            IO.File.Copy(Pref(0) & provfileTAF & ".TAF", Pref(2) & provfileTAF & ".taf")
            ' The Misurate archive is copied under the .dis extension, and the TAF archive keeps
            ' its name with a lower-case extension.
            IO.File.Copy(Pref(1) & provfileMIS & ".mis", Pref(2) & provfileMIS & ".dis")
            MessageBox.Show("Archivi Pregeo della provincia di " & NomeP & " aggiornati", "Archivi Pregeo", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub ConfigurazionePregeoconfigToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConfigurazionePregeoconfigToolStripMenuItem.Click
        Dim Pref() As String = IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        Using cartella As New FolderBrowserDialog With {.Description = "Cartella degli archivi Pregeo", .SelectedPath = Pref(2)}
            If cartella.ShowDialog() = DialogResult.OK Then
                Pref(2) = cartella.SelectedPath
                ' A trailing separator is added because other members join this folder directly to
                ' a file name, as in the copies above.
                If Not Pref(2).EndsWith(IO.Path.DirectorySeparatorChar) Then Pref(2) &= IO.Path.DirectorySeparatorChar
                ' The whole preferences file is written back, with every other line left as it was
                ' read.
                IO.File.WriteAllLines(dirProgramma & "\Preferenze.tfm", Pref)
            End If
        End Using
    End Sub

    Private Sub OpzioniToolStripButton_Click(sender As Object, e As EventArgs) Handles OpzioniToolStripButton.Click, UtenteToolStripLabel.Click
        mFrmPreferenze.ShowDialog()
    End Sub

    Private Sub ComProvToolStripButton_Click(sender As Object, e As EventArgs) Handles ComProvToolStripButton.Click
        mFrmProvComuni.ShowDialog()
    End Sub

    ''' <summary>
    ''' Starts Update.exe from the program's folder; the missing Link_Catastali_Provincie.dat is
    ''' fetched the same way.
    ''' </summary>
    Private Sub AggiornaToolStripButton_Click(sender As Object, e As EventArgs) Handles AggiornaToolStripButton.Click, AggiornaLinkToolStripStatusLabel.Click
        Try
            ' Failures to start the program, such as a missing Update.exe, are shown as a message
            ' instead of ending the application.
            Process.Start(IO.Path.Combine(dirProgramma, "Update.exe"))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The listed points (only the selected ones when any are) as KML placemarks, placed by the
    ''' commune's cadastral origin from Comuni.dat.
    ''' </summary>
    Private Sub KmlToolStripButton_Click(sender As Object, e As EventArgs) Handles KmlToolStripButton.Click
        Dim Pref() As String = IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        ' When no row is selected, the condition is true for every row, so all listed points are
        ' exported.
        Dim righe = ElencoTAFDataGridView.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Selected OrElse ElencoTAFDataGridView.SelectedRows.Count = 0).ToList
        ' The communes are indexed by Codice. ToDictionary throws if two rows share a code, and
        ' the lookup below throws for a point whose commune code is not in the table.
        Dim origini = TabellaComuni().Rows.Cast(Of DataRow).ToDictionary(Function(c) CStr(c("Codice")))
        Using saveKML As New SaveFileDialog With {.Title = "Salvataggio file", .DefaultExt = "kml", .AddExtension = True, .InitialDirectory = Pref(3), .FileName = NomeFileEsportazione("kml"), .Filter = "file kml|*.kml"}
            If saveKML.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' Each placemark's literal repeats the KML namespace so that its elements stay in that
            ' namespace inside the document. The coordinates are written with eight decimals in
            ' the invariant culture, longitude before latitude as KML requires, so geo(1) is
            ' written first.
            Dim kml = <?xml version="1.0" encoding="UTF-8"?>
                      <kml xmlns="http://www.opengis.net/kml/2.2">
                          <Document>
                              <name><%= IO.Path.GetFileNameWithoutExtension(saveKML.FileName) %></name>
                              <%= From r In righe
                                  Let origine = origini(CStr(r.Cells(0).Value))
                                  Let geo = CoordinateGeografiche(CDbl(r.Cells(3).Value), CDbl(r.Cells(4).Value), origine("Lat0"), origine("Lon0"))
                                  Select <Placemark xmlns="http://www.opengis.net/kml/2.2">
                                             <name><%= r.Cells(2).Value & "/" & r.Cells(1).Value & "/" & r.Cells(0).Value %></name>
                                             <description><%= r.Cells(8).Value %></description>
                                             <Point><coordinates><%= String.Format(Globalization.CultureInfo.InvariantCulture, "{0:F8},{1:F8},0", geo(1), geo(0)) %></coordinates></Point>
                                         </Placemark> %>
                          </Document>
                      </kml>
            ' Save replaces any file of the same name that the dialog allowed.
            kml.Save(saveKML.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' The next row of the list being printed.
    ''' </summary>
    Friend RigaStampa As Integer

    Private Sub Tabella_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles TabellaFiduciali.BeginPrint, TabellaMisurate.BeginPrint
        ' Both documents share RigaStampa, so each print or preview starts again from row 0.
        ' Without this reset, a print after a preview would find the counter at the end and print
        ' only headings.
        RigaStampa = 0
    End Sub

    Private Sub TabellaFiduciali_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles TabellaFiduciali.PrintPage
        StampaTabella(ElencoTAFDataGridView, "Elenco punti fiduciali - " & ComuneToolStripComboBox.Text, e)
    End Sub

    Private Sub TabellaMisurate_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles TabellaMisurate.PrintPage
        StampaTabella(ElencoMisPFDataGridView, "Distanze misurate - " & ComuneMisToolStripTextBox.Text, e)
    End Sub

    ''' <summary>
    ''' Prints a list as a table under a heading, as many rows as the page holds, page after page.
    ''' </summary>
    Private Sub StampaTabella(griglia As DataGridView, titolo As String, e As Printing.PrintPageEventArgs)
        Dim carattere As New Font("Arial", 8)
        Dim grassetto As New Font("Arial", 8, FontStyle.Bold)
        Dim altezza As Single = carattere.GetHeight(e.Graphics) + 4
        ' Every column gets an equal share of the printable width, whatever its width on screen.
        Dim larghezza As Single = e.MarginBounds.Width / griglia.Columns.Count
        Dim y As Single = e.MarginBounds.Top
        ' Each cell is cut to its column's width: Mono's printing drops text drawn into a rectangle.
        Dim cella = Sub(testo As String, font As Font, colonna As Integer)
                        ' The loop drops one character at a time until the text fits its column,
                        ' and it stops at an empty string.
                        Do While testo.Length > 0 AndAlso e.Graphics.MeasureString(testo, font).Width > larghezza
                            testo = testo.Remove(testo.Length - 1)
                        Loop
                        e.Graphics.DrawString(testo, font, Brushes.Black, e.MarginBounds.Left + colonna * larghezza, y)
                    End Sub
        e.Graphics.DrawString(titolo, New Font("Arial", 12, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left, y)
        y += 2 * altezza
        For c = 0 To griglia.Columns.Count - 1
            cella(griglia.Columns(c).HeaderText, grassetto, c)
        Next
        y += altezza
        ' Rows are printed while the next one still fits above the bottom margin. Example: top
        ' 100, bottom 1000 and row height 17 put the first row at 151 after the title and
        ' headings, so 49 rows fit (the last at 967) before the next page.
        Do While RigaStampa < griglia.Rows.Count AndAlso y + altezza <= e.MarginBounds.Bottom
            For c = 0 To griglia.Columns.Count - 1
                cella(Convert.ToString(griglia.Rows(RigaStampa).Cells(c).FormattedValue), carattere, c)
            Next
            y += altezza
            RigaStampa += 1
        Loop
        ' When rows remain, the next PrintPage continues from RigaStampa. Headings are printed
        ' again on every page.
        e.HasMorePages = RigaStampa < griglia.Rows.Count
    End Sub

    Private Sub AnteprimaPFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnteprimaPFToolStripMenuItem.Click, AnteprimaMisurateToolStripMenuItem.Click
        ' One handler serves both preview items, and the sender decides which document is
        ' previewed.
        PrintPreviewDialog1.Document = If(sender Is AnteprimaPFToolStripMenuItem, TabellaFiduciali, TabellaMisurate)
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub StampaPFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StampaPFToolStripMenuItem.Click, StampeMisurateToolStripMenuItem.Click
        PrintDialog1.Document = If(sender Is StampaPFToolStripMenuItem, TabellaFiduciali, TabellaMisurate)
        PrintDialog1.Document.PrintController = New Printing.StandardPrintController ' a preview leaves its own on the document
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDialog1.Document.Print()
    End Sub

    Private Sub ImpostaPaginaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpostaPaginaToolStripMenuItem.Click
        ' The dialog edits TabellaFiduciali's own page settings. On OK, TabellaMisurate receives
        ' those same settings, so both lists print with one page setup.
        PageSetupDialog1.PageSettings = TabellaFiduciali.DefaultPageSettings
        If PageSetupDialog1.ShowDialog() = DialogResult.OK Then TabellaMisurate.DefaultPageSettings = PageSetupDialog1.PageSettings
    End Sub
    ''' <summary>
    ''' Reads a map extract (EMP): header, framing, points, parcels, contours and owners, and shows
    ''' the PNG of the same name beside it.
    ''' </summary>
    Private Sub TSBAprifile_Click(sender As Object, e As EventArgs) Handles TSBAprifile.Click
        ' The dialog opens in the folder of the last file opened, or in the program folder the
        ' first time.
        Using apriEMP As New OpenFileDialog With {.Title = "Apertura estratto di mappa", .Filter = "file emp|*.emp|tutti i file|*.*", .InitialDirectory = If(TSTCartFileEMP.Text = "", dirProgramma, IO.Path.GetDirectoryName(TSTCartFileEMP.Text))}
            If apriEMP.ShowDialog() <> DialogResult.OK Then Exit Sub
            TSTCartFileEMP.Text = apriEMP.FileName
        End Using
        ' All four grids are emptied before reading, so one extract never mixes with another.
        For Each griglia In {DGVFileEMP, DGVElePart, DGVContorni, DGVDitta}
            griglia.Rows.Clear()
        Next
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Dim righe() As String = IO.File.ReadAllLines(TSTCartFileEMP.Text)
        For n = 0 To righe.Length - 1
            Dim c() As String = righe(n).Split("|"c)
            ' Each line is split on "|", and its first field is the record type. Types not handled
            ' here are skipped, and a header or framing line with too few fields throws when its
            ' missing fields are read.
            Select Case c(0)
                Case "0"
                    Dim caselle() As TextBox = {TxtBCodUnivoco, TxtBCodFiscTec, TxtBTipo, TxtBProv, TxtBCodComune, TxtBFoglio, TxtBMappali, TxtBProtocollo, TxtBData}
                    For i = 0 To caselle.Length - 1
                        caselle(i).Text = c(i + 1)
                    Next
                Case "1"
                    Dim caselle() As TextBox = {TxtBScalaOrig, TxtBDistors, TxtBFattS, TxtBInqE, TxtBInqN, TxtZona}
                    For i = 0 To caselle.Length - 1
                        caselle(i).Text = c(i + 1)
                    Next
                Case "8"
                    ' The first column holds the 1-based line number. A name starting with "PF"
                    ' marks a fiducial point, and any other name an ordinary point. The parcel
                    ' column starts empty and is filled by the type "7" records that follow.
                    DGVFileEMP.Rows.Add(n + 1, c(0), If(c(1).StartsWith("PF"), "PF", "P"), c(1), Double.Parse(c(2), inv), Double.Parse(c(3), inv), "", c(4), "", "", "", "")
                Case "7"
                    tipolinea = c(1)
                    nummapp = c(2)
                    ' The points of the line are every field from position 4 on. Field 3 is parsed
                    ' as a number and stored in the last column.
                    Dim punti() As String = c.Skip(4).ToArray
                    With If(tipolinea = "P", DGVElePart, DGVContorni)
                        .Rows.Add(punti.Length, String.Join("-", punti), tipolinea, nummapp, n + 1, Double.Parse(c(3), inv))
                    End With
                    If tipolinea = "P" Then
                        For Each punto As DataGridViewRow In DGVFileEMP.Rows
                            ' Each point of a parcel line collects that parcel's number, separated
                            ' by spaces. Example: a point on parcels 12 and 15 shows "12 15". Only
                            ' points read before the line are reached, so points must come earlier
                            ' in the file.
                            If punti.Contains(punto.Cells(3).Value) Then punto.Cells(6).Value = Trim(punto.Cells(6).Value & " " & nummapp)
                        Next
                    End If
                Case "5"
                    ' An owner record keeps at most 16 fields after its type, and fewer when the
                    ' line has fewer.
                    DGVDitta.Rows.Add(c.Skip(1).Take(16).ToArray)
            End Select
        Next
        Dim estratto As String = IO.Path.ChangeExtension(TSTCartFileEMP.Text, ".png")
        ' Image.FromFile keeps the PNG file open while the image is in use. The link is enabled
        ' only when a PNG of the same name was found.
        PicBoxEstratto.Image = If(IO.File.Exists(estratto), Image.FromFile(estratto), Nothing)
        LinkLblEstratto.Enabled = PicBoxEstratto.Image IsNot Nothing
    End Sub

    Private Sub LinkLblEstratto_Click(sender As Object, e As EventArgs) Handles LinkLblEstratto.Click
        Process.Start(IO.Path.ChangeExtension(TSTCartFileEMP.Text, ".png"))
    End Sub

    Private Sub DGVFileEMP_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVFileEMP.CellClick
        ' Clicking a point row shows its description from column 7. A click on the header row has
        ' index -1 and is ignored.
        If e.RowIndex >= 0 Then TxtBoxDescrizione.Text = DGVFileEMP.Rows(e.RowIndex).Cells(7).Value
    End Sub

    Private Sub TSBDeseleziona_Click(sender As Object, e As EventArgs) Handles TSBDeseleziona.Click
        DGVFileEMP.ClearSelection()
    End Sub

    Private Sub ButDesDitta_Click(sender As Object, e As EventArgs) Handles ButDesDitta.Click
        ' The owner option is set before the export runs, so only the parcels of the selected
        ' owners are written.
        RBDesDitta.Checked = True
        TSBEsportaDXF.PerformClick()
    End Sub

    ''' <summary>
    ''' The extract as a DXF on BasePF.dxf, as EspoDXF writes its file: the points (selected ones when
    ''' any are) with names and descriptions, and the parcels and contours as closed polylines through
    ''' their points, as the radio buttons choose.
    ''' </summary>
    Private Sub TSBEsportaDXF_Click(sender As Object, e As EventArgs) Handles TSBEsportaDXF.Click
        If DGVFileEMP.Rows.Count = 0 Then
            MessageBox.Show("Aprire un file EMP", "Salva in DXF", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim Pref() As String = IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        Dim ScalaSimbolo As String = ""
        Dim DimQuota, DimNome As Single
        DimensioniDXF(If(CbBScala.SelectedIndex <> -1, CbBScala.SelectedIndex, If(TSCScalaDXF.SelectedIndex <> -1, TSCScalaDXF.SelectedIndex, CInt(Pref(11)))), ScalaSimbolo, DimQuota, DimNome)
        Dim BasePF As String = dirProgramma & "\BasePF.dxf"
        If Not My.Computer.FileSystem.FileExists(BasePF) Then
            MessageBox.Show("Il file BasePF.dxf non è presente nella cartella " & BasePF & vbNewLine & "impossibile esportare il file in DXF", "Salva in DXF", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' Each point name maps to x from column 5 and y from column 4. A name that appears twice
        ' makes ToDictionary throw.
        Dim coordinate = DGVFileEMP.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells(3).Value), Function(r) {CDbl(r.Cells(5).Value), CDbl(r.Cells(4).Value)})
        Dim numero = Function(v As Double) v.ToString(Globalization.CultureInfo.InvariantCulture)
        Using saveDXF As New SaveFileDialog With {.Title = "Salvataggio file", .DefaultExt = "dxf", .AddExtension = True, .InitialDirectory = Pref(3), .FileName = IO.Path.GetFileNameWithoutExtension(TSTCartFileEMP.Text) & ".dxf", .Filter = "file dxf|*.dxf"}
            If saveDXF.ShowDialog() <> DialogResult.OK Then Exit Sub
            ' The template is copied over the target and then appended to. The first value written
            ' continues the template, so BasePF.dxf must end with a group code that waits for its
            ' value.
            My.Computer.FileSystem.CopyFile(BasePF, saveDXF.FileName, True)
            Using dxf = My.Computer.FileSystem.OpenTextFileWriter(saveDXF.FileName, True)
                Dim scrivi = Sub(valori As IEnumerable(Of Object))
                                 For Each valore In valori
                                     dxf.WriteLine(valore)
                                 Next
                             End Sub
                scrivi({numero(DimNome), 0, "ENDSEC", 0, "SECTION", 2, "ENTITIES"})
                If RBDesPunti.Checked Or RBDesTutto.Checked Then
                    ' These are DXF group pairs: 8 is the layer, 10/20/30 the insertion point, 40
                    ' the height (the symbol size), 1 the text, 7 the style, 50 the rotation and
                    ' 41 the width factor.
                    Dim testo = Sub(livello As String, x As Double, y As Double, valore As String) scrivi({0, "TEXT", 8, livello, 6, "BYLAYER", 10, numero(x), 20, numero(y), 30, "0.0000", 40, ScalaSimbolo, 1, valore, 7, "STANDARD", 50, "0.00000", 41, "1.00000"})
                    For Each punto As DataGridViewRow In DGVFileEMP.Rows
                        If DGVFileEMP.SelectedRows.Count > 0 AndAlso Not punto.Selected Then Continue For
                        Dim xy() As Double = coordinate(punto.Cells(3).Value)
                        scrivi({0, "POINT", 8, "PUNTI", 6, "BYLAYER", 10, numero(xy(0)), 20, numero(xy(1)), 30, "0.0000"})
                        ' Example: with DimQuota 1 and ScalaSimbolo "2", the name goes at (x+0.71,
                        ' y+0.7) and the description goes one text height lower, at (x+0.71,
                        ' y−2.7).
                        If CkBNomep.Checked Then testo("NOMI", xy(0) + 0.71 * DimQuota, xy(1) + 0.7 * DimQuota, punto.Cells(3).Value)
                        If CkBDescrp.Checked Then testo("DESCRIZIONI", xy(0) + 0.71 * DimQuota, xy(1) - (0.7 * DimQuota + Val(ScalaSimbolo)), punto.Cells(7).Value)
                    Next
                End If
                ' The owner filter uses column 2 of the selected owner rows. It matters only for
                ' the owner option.
                Dim ditte = DGVDitta.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToList
                Dim linee As New List(Of DataGridViewRow)
                If RBDesPart.Checked Or RBDesTutto.Checked Then linee.AddRange(DGVElePart.Rows.Cast(Of DataGridViewRow))
                If RBDesContorni.Checked Or RBDesTutto.Checked Then linee.AddRange(DGVContorni.Rows.Cast(Of DataGridViewRow))
                If RBDesDitta.Checked Then linee.AddRange(DGVElePart.Rows.Cast(Of DataGridViewRow).Where(Function(r) ditte.Contains(CStr(r.Cells(3).Value))))
                For Each linea In linee
                    Dim livello As String = If(linea.Cells(2).Value = "P", "PARTICELLE", "CONTORNI")
                    ' Group 66 set to 1 says vertices follow, and group 70 set to 1 closes the
                    ' polyline back to its first vertex.
                    scrivi({0, "POLYLINE", 8, livello, 66, 1, 10, "0.0", 20, "0.0", 30, "0.0", 70, 1})
                    For Each nome In CStr(linea.Cells(1).Value).Split("-"c)
                        ' Every vertex name must be a listed point, otherwise the lookup throws.
                        ' Points filtered out by selection still give their coordinates here.
                        scrivi({0, "VERTEX", 8, livello, 10, numero(coordinate(nome)(0)), 20, numero(coordinate(nome)(1)), 30, "0.0000"})
                    Next
                    scrivi({0, "SEQEND"})
                Next
                ' The entities section and the file are closed here. The writer is flushed when
                ' the Using block ends, before the success message appears.
                scrivi({0, "ENDSEC", 0, "EOF"})
            End Using
            MessageBox.Show("Esportazione dell'estratto avvenuta con successo.", "Salva in DXF", MessageBoxButtons.OK)
        End Using
    End Sub
End Class
