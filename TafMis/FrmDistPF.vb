Public Class FrmDistPF
    Private ReadOnly mFrmMenu As FrmMenu

    ''' <summary>
    ''' frm is kept for the whole life of the window. Load, Calcola and the checkbox handler all
    ''' read its grids and tab control.
    ''' </summary>
    Public Sub New(frm As FrmMenu)

        ' QUESTA CHIAMATA è RICHIESTA DA DESIGNER.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        mFrmMenu = frm
    End Sub

    Private Sub DistanzaPF(nomeDGV As DataGridView)
        ' Starts at 1 and becomes 2 after the first selected row, so the second row fills point 2.
        Dim punto = 1
        Dim NordXPF As Double
        Dim Estyipsilon As Double
        Dim DistanzaPunti As Double
        Dim colonnaNord As Integer
        Dim colonnaEst As Integer
        Dim Numerorighe As Integer
        'controllo se è stata inserita una selezione (coordianta) o se è manuale
        If CalManCheckBox.Checked Then
            'Verifico che nell'elenco sia stata eetuata una selezione
            Numerorighe = nomeDGV.Rows.GetRowCount(DataGridViewElementStates.Selected)
            ' Exactly two selected rows are accepted. Zero, one, or three or more all get the same
            ' message and leave the boxes unchanged.
            If Numerorighe = 0 Or Numerorighe = 1 Or Numerorighe > 2 Then
                MessageBox.Show("Non è stata selezionata nessuna copia di fiduciali", "Calcolo distanza PF",
                    MessageBoxButtons.OK)
                Exit Sub
            End If
            For Each Riga As DataGridViewRow In nomeDGV.SelectedRows

                ' The coordinate columns depend on which grid is passed: columns 3 and 4 on the
                ' list grid, 4 and 5 on the file grid. Reordering those grids' columns moves the
                ' values read here.
                If nomeDGV.Name = "ElencoTAFDataGridView" Then
                    colonnaNord = 3
                    colonnaEst = 4
                Else
                    colonnaNord = 4
                    colonnaEst = 5
                End If

                NordXPF = Riga.Cells(colonnaNord).Value.ToString
                Estyipsilon = Riga.Cells(colonnaEst).Value.ToString
                ' Which row becomes point 1 does not change the distance, since both differences
                ' are squared.
                If punto = 1 Then 'assegno il primo punto alla casella di testo del punto1
                    If nomeDGV.Name = "ElencoTAFDataGridView" Then
                        'concateno la label con le rispettive coordinate X,Y
                        CoordPF1Label.Text = "Coordinate: " & Riga.Cells(2).Value.ToString & "/" & Riga.Cells(1).Value.ToString & "/" _
                                                                                                  & Riga.Cells(0).Value.ToString
                    Else
                        CoordPF1Label.Text = "Coordinate punto: " & Riga.Cells(3).Value.ToString
                    End If


                    ' The distance is computed later from this three-decimal text, not from the
                    ' raw cell values. For example, 1234.5678 is shown and used as 1234.568.
                    NordPF1TextBox.Text = FormatNumber(NordXPF, 3, , , True)
                    EstPF1TextBox.Text = FormatNumber(Estyipsilon, 3, , , True)
                    punto = 2
                Else 'assegno il secondo punto alla casella di testo del punto2
                    If nomeDGV.Name = "ElencoTAFDataGridView" Then
                        'concateno la label con le rispettive coordinate X,Y
                        CoordPF2Label.Text = "Coordinate: " & Riga.Cells(2).Value.ToString & "/" & Riga.Cells(1).Value.ToString & "/" _
                                                                                                    & Riga.Cells(0).Value.ToString
                    Else
                        CoordPF2Label.Text = "Coordinate punto: " & Riga.Cells(3).Value.ToString
                    End If


                    NordPF2TextBox.Text = FormatNumber(NordXPF, 3, , , True)
                    EstPF2TextBox.Text = FormatNumber(Estyipsilon, 3, , , True)
                End If

            Next
        End If
        'calcolo le distanze tra le due elcoordinate presenti in DistPF
        DistanzaPunti =
            Math.Sqrt(((NordPF2TextBox.Text - NordPF1TextBox.Text) ^ 2) + ((EstPF2TextBox.Text - EstPF1TextBox.Text) ^ 2))
        'formatto il numero con 3 decimali
        DistanzaTextBox.Text = FormatNumber(DistanzaPunti, 3, , , True)
    End Sub

    ''' <summary>
    ''' In manual mode all four boxes must hold numbers. In selection mode the row count check in
    ''' DistanzaPF decides instead.
    ''' </summary>
    Private Sub AggButton_Click(sender As Object, e As EventArgs) Handles AggButton.Click
        ' Tab 0 of the menu form means the list grid, and any other tab means the file grid.
        Dim DGV

        'verifico che siano stati scritti dei valori nelle caselle di testo se non è stata selezionata nessuna copia punti
        If Not CalManCheckBox.Checked Then
            If Not IsNumeric(NordPF1TextBox.Text) Or Not IsNumeric(EstPF1TextBox.Text) Or Not IsNumeric(NordPF2TextBox.Text) _
                                              Or Not IsNumeric(EstPF2TextBox.Text) Then
                MessageBox.Show("Inserire i valori delle coordinate dei punti", "Calcolo distanza PF", MessageBoxButtons.OK)
                Exit Sub
            End If
        End If

        'controllo la provenienza della chiamata se dall'elenco o dal file
        If mFrmMenu.TafMisTabControl.SelectedIndex = 0 Then
            'se proviene dall'elenco
            DGV = mFrmMenu.ElencoTAFDataGridView
        Else
            'allora la chiamata proviene dal file
            DGV = mFrmMenu.DGVFileEMP
        End If

        'passo alla funzione di calcolo distanza punti la datagrid di riferimento
        DistanzaPF(DGV)


    End Sub

    ''' <summary>
    ''' The window is placed at half the main list grid's width and 200 pixels down. The designer's
    ''' Manual start position lets this Location apply.
    ''' </summary>
    Private Sub DistPF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'localizzo il frm all'esterno del frmmenu
        Location = New Point((mFrmMenu.ElencoTAFDataGridView.Size.Width / 2), 200)

        'controllo se c'è spunalto il check box e predispongo la finestra per
        'immissione manuale delle coordinate
        If Not CalManCheckBox.Checked Then
            CoordPF1Label.Text = "Coordinate manuali punto 1"
            NordPF1TextBox.ReadOnly = False
            EstPF1TextBox.ReadOnly = False
            CoordPF2Label.Text = "Coordinate manuali punto 2"
            NordPF2TextBox.ReadOnly = False
            EstPF2TextBox.ReadOnly = False
        Else
            CoordPF1Label.Text = ""
            NordPF1TextBox.ReadOnly = True
            EstPF1TextBox.ReadOnly = True
            CoordPF2Label.Text = ""
            NordPF2TextBox.ReadOnly = True
            EstPF2TextBox.ReadOnly = True

        End If
    End Sub

    ''' <summary>
    ''' Selection mode is allowed only on tab 0 or tab 2. On any other tab the menu switches to tab
    ''' 0 and the box is unchecked.
    ''' </summary>
    Private Sub CalManCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles CalManCheckBox.CheckedChanged
        'se il Checkbox è deselezionato
        If Not CalManCheckBox.Checked Then
            DatiPFGroupBox.Text = "Dati copia punti"
            CoordPF1Label.Text = "Coordinate manuali punto 1"
            NordPF1TextBox.ReadOnly = False
            EstPF1TextBox.ReadOnly = False
            CoordPF2Label.Text = "Coordinate manuali punto 2"
            NordPF2TextBox.ReadOnly = False
            EstPF2TextBox.ReadOnly = False
            NotaAiutoLabel.Text = "Inserire le coordinate di una copia di punti e premere Calcola."
            Exit Sub
        End If
        'se il Checkbox è selezionato
        Select Case mFrmMenu.TafMisTabControl.SelectedIndex
            Case 0
                ' An empty list is filled through the menu's search, so there are rows to pick.
                If mFrmMenu.ElencoTAFDataGridView.RowCount = 0 Then
                    mFrmMenu.ConfermaRicerca()
                End If


            Case 2

            Case Else
                mFrmMenu.TafMisTabControl.SelectedIndex = 0
                ' Unchecking here raises this handler again, and that pass restores manual mode.
                CalManCheckBox.Checked = False
                Exit Sub
        End Select
        DatiPFGroupBox.Text = "Dati copia punti fiduciali selezionati"
        CoordPF1Label.Text = ""
        NordPF1TextBox.ReadOnly = True
        EstPF1TextBox.ReadOnly = True
        CoordPF2Label.Text = ""
        NordPF2TextBox.ReadOnly = True
        EstPF2TextBox.ReadOnly = True
        NotaAiutoLabel.Text = "Selezionare nell'elenco una copia di fiduciali e premere Calcola."
    End Sub
    'eventi control press gestione e formattazione numeri
    Private Sub NordPF1TextBox_KeyPress(sender As Object, e As KeyPressEventArgs
                                        ) Handles NordPF1TextBox.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And Not e.KeyChar = "." _
                           And Not e.KeyChar = "-" Then
            e.Handled = True
            Exit Sub
        End If

        If e.KeyChar = "." Then
            ' A typed point is stored as a comma, so every decimal separator entered from the
            ' keyboard reaches the box as a comma.
            e.KeyChar = ","
        End If
        e.Handled = False
    End Sub

    Private Sub EstPF1TextBox_KeyPress(sender As Object, e As KeyPressEventArgs
                                       ) Handles EstPF1TextBox.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And Not e.KeyChar = "." _
                           And Not e.KeyChar = "-" Then
            e.Handled = True
            Exit Sub
        End If

        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
        e.Handled = False
    End Sub

    Private Sub NordPF2TextBox_KeyPress(sender As Object, e As KeyPressEventArgs
                                        ) Handles NordPF2TextBox.KeyPress

        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And Not e.KeyChar = "." _
                           And Not e.KeyChar = "-" Then
            e.Handled = True
            Exit Sub
        End If

        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
        e.Handled = False
    End Sub

    Private Sub EstPF2TextBox_KeyPress(sender As Object, e As KeyPressEventArgs
                                       ) Handles EstPF2TextBox.KeyPress
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And Not e.KeyChar = "." _
                           And Not e.KeyChar = "-" Then
            e.Handled = True
            Exit Sub
        End If

        If e.KeyChar = "." Then
            e.KeyChar = ","
        End If
        e.Handled = False
    End Sub

    ''' <summary>
    ''' Only the values are cleared. The labels, the read-only state and the checkbox stay as they
    ''' are.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        NordPF1TextBox.Clear()
        EstPF1TextBox.Clear()
        NordPF2TextBox.Clear()
        EstPF2TextBox.Clear()
        DistanzaTextBox.Clear()


    End Sub
End Class
