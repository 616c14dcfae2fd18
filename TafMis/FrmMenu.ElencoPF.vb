' Code for the list tab of the form: it exports the grid's rows to a DXF drawing, names export
' files, downloads a row's monograph PDF from a loaded web page, builds pairs of selected rows for
' the measured-distance search, and keeps toolbar items in step with the active tab and the grid's
' contents. Every action reads ElencoTAFDataGridView by column position: 0, 1 and 2 identify the
' row, 3 and 4 hold the coordinates, 5 the elevation and 8 the description. Settings come from
' Preferenze.tfm, addressed by line index. Aggiornaicone empties the grid and disables the tools
' whenever the commune changes, and TafMisTabControl_Selected enables them again on tab 0 only
' while the grid has rows.
Imports System.IO
Imports System.Drawing.Text
Imports System.Net
Imports System.ComponentModel
Imports System.ComponentModel.Design


Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the BasePF.dxf template to the chosen path, appends one POINT and up to three TEXT
    ''' entities per exported row, and closes the ENTITIES section with EOF. If no row is selected,
    ''' every grid row is exported; otherwise only the selected rows are.
    ''' </summary>
    Private Sub EspoDXFToolStripButton_Click(sender As Object, e As EventArgs) Handles EspoDXFToolStripButton.Click
        Dim NumRecord, SelectedRecord As Integer
        ' A count of zero is what makes the loop below export the whole grid, so
        ' DeselezionaToolStripButton switches the export from a selection back to all rows.
        SelectedRecord = ElencoTAFDataGridView.Rows.GetRowCount(DataGridViewElementStates.Selected)
        NumRecord = ElencoTAFDataGridView.Rows.Count

        Dim Est, FN, Alt, NomeFilem, Foglio As String
        Dim LivDXF As Integer
        Dim CodComune As String
        Dim DimNome As Single
        Dim DimQuota As Single
        Dim CX, CY As Decimal
        Dim strNumPF As String
        Dim PL As Integer
        'Reading Preferenze.tfm
        Dim Pref() As String = System.IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        ' The preference file is addressed by line: 3 export folder, 4 program used to open the
        ' result, 9 choice between that program and the plain path, 11 default scale index, 12 to
        ' 14 export flags. It is read again on every click, so edits to the file apply to the next
        ' export.
        Dim percorsoEsportazioneDXF As String = Pref(3)
        Dim ScalaDxf As Integer

        ' A scale chosen in the toolbar combo overrides the stored default; SelectedIndex -1 means
        ' nothing is chosen there.
        If TSCScalaDXF.SelectedIndex <> -1 Then
            ScalaDxf = TSCScalaDXF.SelectedIndex
        Else
            ScalaDxf = CInt(Pref(11))
        End If
        ' CBool accepts "True"/"False" or numeric text; any other line throws before any file is
        ' created.
        Dim EsportaQuota As Boolean = CBool(Pref(12))
        Dim EsportaToponimo As Boolean = CBool(Pref(13))
        Dim EsportaDescrizione As Boolean = CBool(Pref(14))

        Dim ApriAssociazioneDXF As String = Pref(4)
        Dim AprientroTAFM As Boolean = CBool(Pref(9))

        'ricostruisco nomefile e percorso del BasePF
        Dim BasePF As String
        Dim ScalaSimbolo As String = ""
        ' Fills the text height string and the two offsets that every label position below depends
        ' on.
        DimensioniDXF(ScalaDxf, ScalaSimbolo, DimQuota, DimNome)

        NomeFilem = NomeFileEsportazione("dxf")

        ' The template must sit beside the executable; without it the export stops with a message
        ' and nothing is written.
        BasePF = String.Format("{0}\BasePF.dxf", Application.StartupPath)

        Using saveDXF As New SaveFileDialog
            With saveDXF
                .Title = "Salvataggio file"
                .DefaultExt = "dxf"
                .AddExtension = True
                .InitialDirectory = percorsoEsportazioneDXF 'percorso delle preferenze
                .FileName = NomeFilem
                .Filter = "file dxf|*.dxf"
                If .ShowDialog() = DialogResult.OK Then
                    If My.Computer.FileSystem.FileExists(BasePF) Then
                        Try

                            ' Overwrite is True, so an existing file with that name is replaced by
                            ' the template; any copy failure is reported as the file being in use
                            ' and ends the export.
                            My.Computer.FileSystem.CopyFile(BasePF, .FileName, True)
                        Catch ex As Exception
                            Dim messaggio As String = String.Format("Impossibile copiare ""{0}"": File gia' in uso da un altro utente o programma{1}Chiudere il programma che sta utilizzando il file, quindi riprovare", .FileName, Environment.NewLine)
                            MessageBox.Show(messaggio, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End Try
                    Else
                        MessageBox.Show("Il file BasePF.dxf non è presente nella cartella " & BasePF & vbNewLine & "impossibile esportare il file in DXF", "Salva in DXF", MessageBoxButtons.OK)
                        Exit Sub
                    End If

                Else
                    Exit Sub
                End If

                PL = 0
                ' Append mode is True, so every line goes after the copied template's content
                ' rather than replacing it.
                Using scrittura = My.Computer.FileSystem.OpenTextFileWriter(.FileName, True)
                With scrittura
                    ' The number is turned into text with the current culture, and the comma
                    ' becomes a dot so DXF reads it as a decimal: 0,2 becomes 0.2. The
                    ' ENDSEC/SECTION lines that follow close the template's open section and start
                    ' ENTITIES.
                    .WriteLine(Replace(DimNome, ",", "."))
                    'chiudo modelspace
                    .WriteLine("0")
                    .WriteLine("ENDSEC")
                    .WriteLine("0")
                    .WriteLine("SECTION")
                    .WriteLine("2")
                    .WriteLine("ENTITIES")
                    ' In DXF each entity begins with group code 0, so a "0" closes every block
                    ' written here and introduces the next POINT, TEXT or the final ENDSEC.
                    .WriteLine("0")


                    ' With a selection, unselected rows are skipped by Continue For and PL counts
                    ' the selected ones: with 3 of 10 rows selected, only those 3 rows get
                    ' entities.
                    For riga As Integer = 0 To NumRecord - 1
                        Select Case SelectedRecord
                            Case Is > 0
                                If ElencoTAFDataGridView.Rows.Item(riga).Selected = True Then
                                    PL = PL + 1
                                    If PL = SelectedRecord + 1 Then Exit For
                                Else
                                    Continue For
                                End If
                        End Select


                        ' Cell 4 is written as group 10 (X) and cell 3 as group 20 (Y). Each value
                        ' is converted to text with the current culture and any comma becomes a
                        ' dot, so 1234,56 is written as 1234.56.
                        CX = CDbl(ElencoTAFDataGridView.Rows.Item(riga).Cells(3).Value)
                        CY = CDbl(ElencoTAFDataGridView.Rows.Item(riga).Cells(4).Value)
                        Est = Replace(CY, ",", ".")
                        FN = Replace(CX, ",", ".")
                        Alt = Trim(ElencoTAFDataGridView.Rows.Item(riga).Cells(5).Value)
                        Alt = Replace(Alt, ",", ".")
                        ' An empty elevation cell becomes "0.0000", so a Z value is always
                        ' present.
                        If Alt = "" Then Alt = "0.0000"
                        ' POINT on layer PUNTI: group 8 is the layer, 6 the linetype, and 10/20/30
                        ' are X, Y and Z. Z is the elevation only when elevations are exported.
                        .WriteLine("POINT")
                        .WriteLine("8")
                        .WriteLine("PUNTI")
                        .WriteLine("6")
                        .WriteLine("BYLAYER")
                        .WriteLine("10")
                        .WriteLine(Est)
                        .WriteLine("20")
                        .WriteLine(FN)
                        .WriteLine("30")
                        'scrivere la quota come attributo
                        If EsportaQuota = True Then
                            .WriteLine(Alt)
                        Else
                            .WriteLine("0.0000")
                        End If
                        .WriteLine("0")
                        ' LivDXF walks levels 1 to 3 once each: 1 is the name label, 2 the
                        ' description, 3 the elevation. A level whose flag is off only advances
                        ' the counter, and the loop ends at 4.
                        LivDXF = 1
                        Do
                            Select Case LivDXF
                                Case 1
                                    If EsportaToponimo = True Then

                                        .WriteLine("TEXT")
                                        .WriteLine("8")
                                        .WriteLine("NOMI")
                                        .WriteLine("6")
                                        .WriteLine("BYLAYER")
                                        .WriteLine("10")
                                        ' The name label sits up and to the right of the point. At
                                        ' scale index 2 (DimQuota 0.5), a point at X 1000, Y 2000
                                        ' puts it at 1000.355, 2000.35.
                                        Dim Xs As String = ((Convert.ToDouble(CY) + (0.71 * DimQuota)).ToString).Replace(",", ".")
                                        Dim Ys As String = ((Convert.ToDouble(CX) + (0.7 * DimQuota)).ToString).Replace(",", ".")
                                        .WriteLine(Xs)
                                        .WriteLine("20")
                                        .WriteLine(Ys)
                                        .WriteLine("30")
                                        .WriteLine("0.0000")
                                        .WriteLine("40")
                                        .WriteLine(ScalaSimbolo)
                                        ' The label text is cells 2, 1 and 0 joined by slashes.
                                        .WriteLine("1")
                                        CodComune = ElencoTAFDataGridView.Rows.Item(riga).Cells(0).Value
                                        Foglio = ElencoTAFDataGridView.Rows.Item(riga).Cells(1).Value
                                        strNumPF = ElencoTAFDataGridView.Rows.Item(riga).Cells(2).Value
                                        .WriteLine(strNumPF & "/" & Foglio & "/" & CodComune)
                                        LivDXF = LivDXF + 1
                                        ' Group 7 is the text style, 50 the rotation angle (0) and
                                        ' 41 the width factor (1).
                                        .WriteLine("7")
                                        .WriteLine("STANDARD")
                                        .WriteLine("50")
                                        .WriteLine("0.00000")
                                        .WriteLine("41")
                                        .WriteLine("1.00000")
                                        .WriteLine("0")
                                    Else
                                        LivDXF = LivDXF + 1
                                    End If
                                Case 2
                                    If EsportaDescrizione = True Then
                                        .WriteLine("TEXT")
                                        .WriteLine("8")
                                        .WriteLine("DESCRIZIONI")
                                        .WriteLine("6")
                                        .WriteLine("BYLAYER")
                                        .WriteLine("10")
                                        ' The text height is written with a dot, which Val reads
                                        ' whatever the culture.
                                        Dim AltezzaTesto As Single = Val(ScalaSimbolo)
                                        Dim Xs As String = ((Convert.ToDouble(CY) + (0.71 * DimQuota)).ToString).Replace(",", ".")
                                        ' The description starts at the same X and one text height
                                        ' plus the offset below the point. At index 2 that is 2000
                                        ' − (0.35 + 0.75) = 1998.9, so it does not overlap the
                                        ' name label.
                                        Dim Ys As String = ((Convert.ToDouble(CX) - ((0.7 * DimQuota) + AltezzaTesto)).ToString).Replace(",", ".")
                                        .WriteLine(Xs)
                                        .WriteLine("20")
                                        .WriteLine(Ys)
                                        .WriteLine("30")
                                        .WriteLine("0.0000")
                                        .WriteLine("40")
                                        .WriteLine(ScalaSimbolo)
                                        .WriteLine("1")
                                        Dim Descr As String = ElencoTAFDataGridView.Rows.Item(riga).Cells(8).Value
                                        ' Only the text before the first carriage return is kept,
                                        ' because a TEXT value is a single line in the file.
                                        If Descr.Contains(vbCr) Then
                                            Descr = Descr.Split(CChar(vbCr))(0)
                                        End If
                                        .WriteLine(Descr)
                                        .WriteLine("7")
                                        .WriteLine("STANDARD")
                                        .WriteLine("50")
                                        .WriteLine("0.00000")
                                        .WriteLine("41")
                                        .WriteLine("1.00000")
                                        .WriteLine("0")
                                        ' Setting the level to 3 directly is the same step as
                                        ' adding one, and the flag-off branch does the same.
                                        LivDXF = 3
                                    Else
                                        LivDXF = 3
                                    End If
                                Case 3
                                    If EsportaQuota = True Then
                                        .WriteLine("TEXT")
                                        .WriteLine("8")
                                        .WriteLine("QUOTE")
                                        .WriteLine("6")
                                        .WriteLine("BYLAYER")
                                        .WriteLine("10")
                                        ' The elevation label moves 11 times DimQuota to the left
                                        ' of the point, at name-label height: at index 2, X 1000
                                        ' gives 994.5.
                                        Dim Xs As String = ((Convert.ToDouble(CY) - (11 * DimQuota)).ToString).Replace(",", ".")
                                        Dim Ys As String = ((Convert.ToDouble(CX) + (0.7 * DimQuota)).ToString).Replace(",", ".")
                                        .WriteLine(Xs)
                                        .WriteLine("20")
                                        .WriteLine(Ys)
                                        .WriteLine("30")
                                        .WriteLine("0.0000")
                                        .WriteLine("40")
                                        .WriteLine(ScalaSimbolo)
                                        .WriteLine("1")
                                        ' The label shows the cell's text trimmed but otherwise
                                        ' unchanged, unlike the Z value above, which had its comma
                                        ' swapped for a dot.
                                        Alt = Trim(ElencoTAFDataGridView.Rows.Item(riga).Cells(5).Value)
                                        If Alt = "" Then Alt = "0.0000"
                                        .WriteLine(Alt)
                                        .WriteLine("7")
                                        .WriteLine("STANDARD")
                                        .WriteLine("50")
                                        .WriteLine("0.00000")
                                        .WriteLine("41")
                                        .WriteLine("1.00000")
                                        .WriteLine("0")
                                        LivDXF = 4
                                    Else
                                        LivDXF = 4
                                    End If
                            End Select
                        Loop Until LivDXF = 4
                    Next

                    'chiudo modelspace
                    .WriteLine("ENDSEC")
                    ' EOF after ENDSEC ends the drawing. The writer is closed before the prompt,
                    ' so the file is complete before any program opens it.
                    .WriteLine("0")
                    .WriteLine("EOF")

                    'chiudo file
                    .Close()
                    Response = MessageBox.Show("Esportazione elenco PF avvenuta con successo." & vbNewLine & "Vuoi aprire il file " & NomeFilem & "?", "Salva in DXF", MessageBoxButtons.YesNo)
                    If Response = MsgBoxResult.Yes Then
                        If AprientroTAFM = True Then
                            Process.Start(ApriAssociazioneDXF, """" & saveDXF.FileName & """")
                        Else
                            Process.Start(saveDXF.FileName)
                        End If
                    End If
                End With
                End Using
            End With
        End Using


    End Sub

    ''' <summary>
    ''' Sizes of the DXF texts for the scale index chosen in TSCScalaDXF, CbBScala or the preferences.
    ''' </summary>
    Private Sub DimensioniDXF(ScalaDxf As Integer, ByRef ScalaSimbolo As String, ByRef DimQuota As Single, ByRef DimNome As Single)
        ' Indices 0 to 7 each have their own sizes. Anything else, including a preference value of
        ' 9 or a negative number, takes the largest set. ScalaSimbolo is kept as dot-separated
        ' text because it is written as-is as the DXF text height.
        Select Case ScalaDxf
            Case 0
                ScalaSimbolo = "0.15"
                DimQuota = 0.125
                DimNome = 0.2
            Case 1
                ScalaSimbolo = "0.30"
                DimQuota = 0.25
                DimNome = 0.4
            Case 2
                ScalaSimbolo = "0.75"
                DimQuota = 0.5
                DimNome = 1
            Case 3
                ScalaSimbolo = "1.5"
                DimQuota = 1
                DimNome = 1.5
            Case 4
                ScalaSimbolo = "3"
                DimQuota = 2
                DimNome = 3
            Case 5
                ScalaSimbolo = "6"
                DimQuota = 4
                DimNome = 6
            Case 6
                ScalaSimbolo = "7.5"
                DimQuota = 5
                DimNome = 7.5
            Case 7
                ScalaSimbolo = "15"
                DimQuota = 10
                DimNome = 15
            Case Else
                ScalaSimbolo = "37.5"
                DimQuota = 25
                DimNome = 37.5
        End Select
    End Sub

    ''' <summary>
    ''' Name of an export of the listed points: zone and commune code, or the province.
    ''' </summary>
    Private Function NomeFileEsportazione(estensione As String) As String
        Dim NomeFilem, CodComune, Provincia, Comune As String
        ' A slash in the commune's name would be taken as a folder separator in the file name, so it
        ' becomes a dash.
        Comune = Replace(ComuneToolStripComboBox.ComboBox.SelectedItem(1), "/", "-")
        ' Field 4 of the code combo's selected item supplies the commune code, and field 1 of the
        ' province item supplies the province name.
        CodComune = CodiceComuneToolStripComboBox.ComboBox.SelectedItem(4)
        ' Proper case capitalises each word, so a province name in capitals gets only its initials
        ' capitalised.
        Provincia = StrConv(ProvincieToolStripComboBox.ComboBox.SelectedItem(1), VbStrConv.ProperCase)

        ' The whole-province entry names the file after the province instead of commune and its
        ' code.
        If Comune = "Intera provincia" Then
            NomeFilem = String.Format("Provincia_{0}.{1}", Provincia, estensione)
        Else
            NomeFilem = String.Format("{0}-{1}.{2}", Comune, CodComune, estensione)
            ' Spaces become underscores only in this branch: "Aaa Bbb" with code X999 and "dxf"
            ' gives Aaa_Bbb-X999.dxf. The province name is used unchanged.
            NomeFilem = Replace(NomeFilem, " ", "_")
        End If
        Return NomeFilem
    End Function

    Private Sub InfoToolStripButton_Click(sender As Object, e As EventArgs) Handles InfoToolStripButton.Click
        ' Shown modally, so the form waits until the box is closed.
        InformazioniBox.ShowDialog()
    End Sub

    Private Sub ElencoTAFDataGridView_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles ElencoTAFDataGridView.CellClick
        ' A click changes the current row, so the "record n of total" labels are refreshed.
        PopolaToolstripLabels()
    End Sub

    Public Sub PopolaToolstripLabels()
        Dim nr = ElencoTAFDataGridView.RowCount
        If nr > 0 Then
            ' Row count with digit grouping, and the current row's position counted from 1. With
            ' an empty grid both labels keep their old text.
            NumPFToolStripStatusLabel.Text = "di " & FormatNumber(nr, 0, , , TriState.True)
            RecordToolStripStatusLabel.Text = ElencoTAFDataGridView.CurrentRow.Index + 1
        End If
    End Sub

    Private Sub ComuneToolStripComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComuneToolStripComboBox.SelectedIndexChanged
        ' Any commune change discards the rows and tools that belong to the previous selection.
        Aggiornaicone()
    End Sub

    ''' <summary>
    ''' disattiva icona stampa elenco fiduciali
    ''' disattiva icona stampa monografie
    ''' disattiva icona esportazione dxf
    ''' disattiva icona esportazione kml
    ''' disattiva icona ricerca misurate
    ''' disattiva combo seleziona ricerca
    ''' </summary>
    Public Sub Aggiornaicone()
        ' Clearing here means a later export or search cannot act on the previous commune's rows.
        ' TafMisTabControl_Selected enables the tools again for tab 0 only once rows exist.
        ElencoTAFDataGridView.Rows.Clear()
        SelezioneRicercaToolStripComboBox.ComboBox.SelectedIndex = 0
        StampaPFToolStripMenuItem.Enabled = False
        AnteprimaPFToolStripMenuItem.Enabled = False
        EspoDXFToolStripButton.Enabled = False
        KmlToolStripButton.Enabled = False
        RicercaMisurateToolStripButton.Enabled = False
        SelezioneRicercaToolStripComboBox.Enabled = False
        NotaToolStripStatusLabel.Visible = False
        RecordToolStripStatusLabel.Visible = False
        NumPFToolStripStatusLabel.Visible = False

        TSBImportaMono.Enabled = False
    End Sub

    Private Sub ProvincieToolStripComboBox_DropDownClosed(sender As Object, e As EventArgs) Handles ProvincieToolStripComboBox.DropDownClosed
        ' Fires whenever the list closes, so communes are reloaded even if the same province is
        ' picked again.
        PopolaComuni()
    End Sub

    Private Sub RicercaMisurateToolStripButton_Click(sender As Object, e As EventArgs) Handles RicercaMisurateToolStripButton.Click
        Dim chiavi As New List(Of String)
        Dim coppie As New List(Of String)
        Dim nr = ElencoTAFDataGridView.Rows.GetRowCount(DataGridViewElementStates.Selected)
        ' Pairs need at least two rows, so a selection of 0 or 1 stops here.
        If nr = 0 Or nr = 1 Then
            MessageBox.Show("Non è stata selezionata nessuna copia di fiduciali", "Ricerca misurate", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Selecting tab 1 raises TafMisTabControl_Selected, which disables the list tab's export
        ' and search buttons.
        TafMisTabControl.SelectTab(1)
        ZonaToolStripComboBox.SelectedIndex = 0

        ElencoMisPFDataGridView.Rows.Clear()

        'elenco taf selezionati
        For Each riga As DataGridViewRow In ElencoTAFDataGridView.SelectedRows
            ' Builds an 18-character fixed-width key: cell 0 padded to 5; the first three
            ' characters of cell 1 as a number, padded to 6; its last character, with "0" turned
            ' into a space; and cell 2 without "PF" as a number, padded to 6. For example, "0120"
            ' gives "   12 " plus a space, and "PF07" gives "    7 ".
            chiavi.Add(riga.Cells(0).Value.ToString.PadRight(5) & Convert.ToInt32(Strings.Left(riga.Cells(1).Value, 3)).ToString.PadLeft(5).PadRight(6) & Replace(Strings.Right(riga.Cells(1).Value, 1), "0", " ") & Convert.ToInt32(riga.Cells(2).Value.ToString.Replace("PF", "")).ToString.PadLeft(5).PadRight(6))
        Next

        ' Produces every unordered pair once, in selection order. For keys k0, k1 and k2 it gives
        ' k0-k1, k0-k2 and k1-k2, which is nr × (nr − 1) / 2 pairs. When m reaches the last key, n
        ' moves up and the loop ends once m passes ultimo.
        Dim n As Integer = 0
        Dim m As Integer = n + 1
        Dim ultimo As Integer = nr - 1
        Do Until m > ultimo
            coppie.Add(chiavi(n) & "-" & chiavi(m))
            If m = ultimo Then ' se sono nell'ultimo PF
                n = n + 1
                m = n + 1
            Else
                m = m + 1
            End If
        Loop

        DistRilToolStripTextBox.Enabled = True
        ZonaToolStripComboBox.Enabled = True
        CalcolaTollToolStripButton.Enabled = True
        ' The measured-distance controls are enabled first, then the search runs on the list of
        ' pairs.
        RicercaMisurate(coppie)
    End Sub

    Private Sub ElencoTAFDataGridView_RowHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ElencoTAFDataGridView.RowHeaderMouseDoubleClick
        ' Double-clicking a row header starts the monograph import for that row.
        TSBImportaMonografia()

    End Sub

    Private Sub Wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs)
        ' A Static local lives as long as the form instance, so the preferences are read on the
        ' first call only. Later edits to the file go unseen until the form is created again.
        Static PreferenceLines() As String = Nothing
        If IsNothing(PreferenceLines) Then
            'reading from default location
            PreferenceLines = System.IO.File.ReadAllLines(dirProgramma & "\Preferenze.tfm")
        End If
        Dim percorsoMonografie As String = PreferenceLines(16)

        Dim wb As WebBrowser = CType(sender, WebBrowser)

        Dim selRow = ElencoTAFDataGridView.CurrentRow

        Dim CodComune As String = selRow.Cells(0).Value.ToString
        Dim Foglio As String = selRow.Cells(1).Value.ToString
        ' Characters 2 and 3 of cell 2 give the number, so "PF07" gives "07". A value shorter than
        ' four characters throws here.
        Dim PF As String = selRow.Cells(2).Value.ToString.Substring(2, 2)
        Dim nomefile As String = CodComune & "-" & Foglio & "-" & PF
        Dim Comune As String = ComuneToolStripComboBox.ComboBox.SelectedItem(1)

        Dim flagNoAnchor As Boolean = True

        For Each lnk As HtmlElement In wb.Document.Links
            Dim link As String = lnk.GetAttribute("href")

            ' A link matches when its href contains "namefile=" followed by commune code, sheet and PF.
            ' The first match that is saved ends the search.
            If link.Contains("namefile=" & nomefile) Then
                flagNoAnchor = False
                Using salvaPDF As New SaveFileDialog
                    With salvaPDF
                        .Title = "Salvataggio monografia PF" & PF & "/" & Foglio & "/" & CodComune
                        .DefaultExt = "PDF"
                        .AddExtension = True
                        .InitialDirectory = percorsoMonografie 'percorso delle preferenze
                        .Filter = "file pdf|*.pdf"
                        .FileName = CodComune & "-" & Foglio & "-" & PF
                        .OverwritePrompt = True

                        ' Cancelling leaves the loop. flagNoAnchor is already False, so no "no
                        ' monograph" message follows.
                        If .ShowDialog() = DialogResult.OK Then
                        Else
                            Exit For
                        End If

                        'download file
                        Try

                            ' This setting is process-wide and applies to every later
                            ' ServicePointManager connection, not only this download.
                            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                            ' Empty user name and password, no progress dialog, a 25000 ms
                            ' timeout, and overwrite True.
                            My.Computer.Network.DownloadFile(link, .FileName, "", "", False, 25000, True)
                            Process.Start(.FileName)
                            Exit For
                        Catch ex As Exception
                            ' Retry starts the import again. Because Exit For is not reached after
                            ' a failure, the loop also goes on checking the remaining links.
                            Dim risposta As MsgBoxResult = MsgBox(ex.Message, vbRetryCancel)
                            If risposta = MsgBoxResult.Retry Then
                                TSBImportaMonografia()
                            End If
                        End Try
                    End With

                End Using
            End If
        Next

        ' With the whole province selected there is no single commune name, so the message names
        ' the commune by its code.
        If flagNoAnchor Then
            If ComuneToolStripComboBox.ComboBox.SelectedItem(1) = "Intera provincia" Then
                MessageBox.Show("Il " & "PF" & PF & " del foglio " & Foglio & " del Comune con codice " & CodComune & " è senza monografia", "Download monografia PF", MessageBoxButtons.OK)
            Else
                MessageBox.Show("Il " & "PF" & PF & " del foglio " & Foglio & " del Comune di " & Comune & " è senza monografia", "Download monografia PF", MessageBoxButtons.OK)
            End If

        End If


    End Sub

    Private Sub TafMisTabControl_Selected(sender As Object, e As TabControlEventArgs) Handles TafMisTabControl.Selected

        ' Tab 0 is the list, and tabs 1 and 2 do not use the list tools. Any other index leaves
        ' the toolbar as it is.
        Select Case e.TabPageIndex
            Case 0
                ' An empty grid disables everything that would read rows, matching the state
                ' Aggiornaicone leaves behind.
                If ElencoTAFDataGridView.Rows.Count = 0 Then
                    StampaPFToolStripMenuItem.Enabled = False
                    AnteprimaPFToolStripMenuItem.Enabled = False
                    EspoDXFToolStripButton.Enabled = False
                    KmlToolStripButton.Enabled = False
                    SelezioneRicercaToolStripComboBox.Enabled = False
                    TSBImportaMono.Enabled = False
                    RicercaMisurateToolStripButton.Enabled = False
                    NotaToolStripStatusLabel.Visible = False
                    RecordToolStripStatusLabel.Visible = False
                    NumPFToolStripStatusLabel.Visible = False
                Else
                    StampaPFToolStripMenuItem.Enabled = True
                    AnteprimaPFToolStripMenuItem.Enabled = True
                    EspoDXFToolStripButton.Enabled = True
                    KmlToolStripButton.Enabled = True
                    TSBImportaMono.Enabled = True
                    RicercaMisurateToolStripButton.Enabled = True
                    SelezioneRicercaToolStripComboBox.Enabled = True
                    NotaToolStripStatusLabel.Visible = True
                    RecordToolStripStatusLabel.Visible = True
                    NumPFToolStripStatusLabel.Visible = True
                    TSBImportaMono.Enabled = True
                End If
            ' Only the export, import, search and status items are turned off here; the print
            ' items and the search combo keep their state.
            Case 1, 2
                EspoDXFToolStripButton.Enabled = False
                KmlToolStripButton.Enabled = False
                TSBImportaMono.Enabled = False
                RicercaMisurateToolStripButton.Enabled = False
                NotaToolStripStatusLabel.Visible = False
                RecordToolStripStatusLabel.Visible = False
                NumPFToolStripStatusLabel.Visible = False
        End Select


    End Sub

    Private Sub DeselezionaToolStripButton_Click(sender As Object, e As EventArgs) Handles DeselezionaToolStripButton.Click
        ElencoTAFDataGridView.ClearSelection()
    End Sub

    Private Sub ElencoMisPFDataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ElencoMisPFDataGridView.CellDoubleClick
        ' Header clicks arrive with RowIndex −1, and non-numeric distances are ignored.
        Dim selRow As Integer = e.RowIndex
        If selRow >= 0 AndAlso IsNumeric(ElencoMisPFDataGridView.Rows.Item(selRow).Cells(2).Value) Then
            Dim distmis As Decimal = Decimal.Parse(ElencoMisPFDataGridView.Rows.Item(selRow).Cells(2).Value)
            ' Three decimals, a leading zero, no parentheses for negatives and digit grouping,
            ' before the tolerance dialog opens modally.
            FrmTolleranza.DistMisurataTextBox.Text = FormatNumber(distmis, 3, TriState.True, TriState.False, TriState.True)
            FrmTolleranza.ShowDialog()
        End If


    End Sub

    Private Sub ElencoTAFDataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ElencoTAFDataGridView.CellDoubleClick
        Dim selRow As Integer
        'nel caso si sia configurata la vista kilometrica
        If SelezioneRicercaToolStripComboBox.SelectedIndex = 6 AndAlso e.RowIndex >= 0 Then
            selRow = e.RowIndex
            If IsNumeric(ElencoTAFDataGridView.Rows.Item(selRow).Cells(3).Value) Then
                ' Cell 3 goes to the X box and cell 4 to the Y box, each with three decimals.
                Dim PFNord As Decimal = Decimal.Parse(ElencoTAFDataGridView.Rows.Item(selRow).Cells(3).Value)
                Dim PFEst As Decimal = Decimal.Parse(ElencoTAFDataGridView.Rows.Item(selRow).Cells(4).Value)
                CoordXToolStripText.text = FormatNumber(PFNord, 3, TriState.True, TriState.False, TriState.True)
                CoordYToolStripText.text = FormatNumber(PFEst, 3, TriState.True, TriState.False, TriState.True)
            End If

        End If
    End Sub

End Class
