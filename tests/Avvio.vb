''' <summary>
''' FrmMenu as the program builds it, shown, with a province and a commune chosen as a user does.
''' </summary>
Public Module Avvio

    ''' <summary>
    ''' Waits, twenty seconds at most, for what another process does.
    ''' </summary>
    Public Sub Attendi(fatto As Func(Of Boolean))
        For attesa = 1 To 100
            If fatto() Then Exit Sub
            Threading.Thread.Sleep(200)
        Next
    End Sub

    Public Function Apri(Optional provincia As String = "ANCONA", Optional comune As String = Nothing) As TafMis.FrmMenu
        Dim menu As New TafMis.FrmMenu
        menu.Show()
        Scegli(menu.ProvincieToolStripComboBox.ComboBox, 1, provincia)
        menu.PopolaComuni()
        If comune IsNot Nothing Then Scegli(menu.ComuneToolStripComboBox.ComboBox, 1, comune)
        Return menu
    End Function

    Public Sub Scegli(combo As ComboBox, colonna As Integer, valore As String)
        combo.SelectedIndex = Enumerable.Range(0, combo.Items.Count).First(Function(i) CStr(CType(combo.Items(i), DataRowView)(colonna)) = valore)
    End Sub

    Public Function Elenca(Optional provincia As String = "ANCONA", Optional comune As String = "Ancona") As TafMis.FrmMenu
        Dim menu = Apri(provincia, comune)
        menu.ConfermaToolStripButton.PerformClick()
        Return menu
    End Function

    ''' <summary>
    ''' A double click on a row's cell, as the grid reports it (Mono reports no content double click).
    ''' </summary>
    Public Sub DoppioClic(griglia As DataGridView, riga As Integer)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(griglia, {New DataGridViewCellEventArgs(2, riga)})
    End Sub

    Public Function Colonna(griglia As DataGridView, indice As Integer) As List(Of String)
        Return griglia.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(indice).Value)).ToList
    End Function

    Public Sub Seleziona(griglia As DataGridView, ParamArray righe() As Integer)
        griglia.ClearSelection()
        For Each r In righe
            griglia.Rows(r).Selected = True
        Next
    End Sub

    ''' <summary>
    ''' The group code and value pairs of a DXF written on BasePF.dxf, once its sections are seen to
    ''' be well-formed: HEADER and ENTITIES, each closed, then EOF.
    ''' </summary>
    Public Function CoppieDXF(percorso As String) As List(Of (Codice As String, Valore As String))
        Dim righe = IO.File.ReadAllLines(percorso).Select(Function(r) r.Trim).ToList
        Dim coppie = Enumerable.Range(0, righe.Count \ 2).Select(Function(i) (Codice:=righe(2 * i), Valore:=righe(2 * i + 1))).ToList
        Assert.Equal(righe.Count Mod 2, 0)
        Assert.Equal({"HEADER", "ENTITIES"}, coppie.Where(Function(c) c.Codice = "2").Select(Function(c) c.Valore))
        Assert.Equal(2, coppie.Where(Function(c) c.Codice = "0").Count(Function(c) c.Valore = "ENDSEC"))
        Assert.Equal("EOF", coppie.Last.Valore)
        Return coppie
    End Function

End Module
