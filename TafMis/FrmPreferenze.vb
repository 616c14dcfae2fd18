''' <summary>
''' Edits Preferenze.tfm, the file beside the program. Each time the form is shown it reads every
''' line of that file and fills the text boxes, check boxes and scale list from fixed line indexes,
''' using Campi and Caselle. BtnSalva reads the file again, overwrites only those same indexes and
''' writes every line back, so lines the form does not map keep their text. The browse buttons put a
''' folder, or the DXF program's file, into the text box their Tag names. BtnScarica copies the
''' chosen province into the shared fields before it opens FrmImporta modally, with
''' FrmMenu.frmChiamante set to "P".
''' </summary>
Public Class FrmPreferenze

    ''' <summary>
    ''' The province whose archives FrmImporta downloads when opened from here.
    ''' </summary>
    Public Shared NomeP, SiglaP, NomeReg As String

    ''' <summary>
    ''' Reads the file fresh on each call, so showing and saving both start from what is on disk at
    ''' that moment.
    ''' </summary>
    Private Function Preferenze() As String()
        Return IO.File.ReadAllLines(Application.StartupPath & "\Preferenze.tfm")
    End Function

    ''' <summary>
    ''' The text boxes and the Preferenze.tfm line each one shows.
    ''' </summary>
    Private Function Campi() As Dictionary(Of TextBox, Integer)
        Return New Dictionary(Of TextBox, Integer) From {{TxtTAF, 0}, {TxtMisurate, 1}, {TxtPregeo, 2}, {TxtDXF, 3}, {TxtProgDXF, 4}, {TxtLinkArchivi, 5}, {TxtLinkMono, 6}, {TxtMono, 16}}
    End Function

    ''' <summary>
    ''' Each mapped line holds "True" or "False": saving writes Checked.ToString, and showing reads
    ''' the line back with CBool.
    ''' </summary>
    Private Function Caselle() As Dictionary(Of CheckBox, Integer)
        Return New Dictionary(Of CheckBox, Integer) From {{CkBApriDXF, 9}, {CkBQuote, 12}, {CkBNomi, 13}, {CkBDescrizioni, 14}}
    End Function

    Private Sub FrmPreferenze_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CbBScala.Items.AddRange(ScaleDXF)
        With CbBProvincia
            .DataSource = TabellaProvince()
            .DisplayMember = "Provincia"
            ' Starts with no province chosen, so BtnScarica refuses until the user picks one.
            .SelectedIndex = -1
        End With
    End Sub

    Private Sub FrmPreferenze_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' VisibleChanged also fires when the form hides; only a showing rereads the file, which
        ' picks up edits made since the last showing.
        If Not Visible Then Exit Sub
        Dim Pref() As String = Preferenze()
        For Each campo In Campi()
            campo.Key.Text = Pref(campo.Value)
        Next
        For Each casella In Caselle()
            casella.Key.Checked = CBool(Pref(casella.Value))
        Next
        ' The file must have at least 17 lines, because index 16 is read; a shorter file makes
        ' indexing throw.
        CbBScala.SelectedIndex = CInt(Pref(11))
    End Sub

    Private Sub BtnSalva_Click(sender As Object, e As EventArgs) Handles BtnSalva.Click
        Dim Pref() As String = Preferenze()
        For Each campo In Campi()
            Pref(campo.Value) = campo.Key.Text
        Next
        For Each casella In Caselle()
            Pref(casella.Value) = casella.Key.Checked.ToString
        Next
        ' With no scale chosen this saves "-1", which clears the selection on the next showing.
        Pref(11) = CbBScala.SelectedIndex.ToString
        IO.File.WriteAllLines(Application.StartupPath & "\Preferenze.tfm", Pref)
        Close()
    End Sub

    ''' <summary>
    ''' Chooses a folder (ending with the separator) or, for the DXF program, a file.
    ''' </summary>
    Private Sub Sfoglia_Click(sender As Object, e As EventArgs) Handles BtnTAF.Click, BtnMisurate.Click, BtnPregeo.Click, BtnDXF.Click, BtnMono.Click, BtnProgDXF.Click
        ' The button's Tag holds the name of its text box, which is looked up among the form's
        ' controls.
        Dim campo As TextBox = Controls(sender.Tag)
        If sender Is BtnProgDXF Then
            Using programma As New OpenFileDialog With {.FileName = campo.Text}
                If programma.ShowDialog() = DialogResult.OK Then campo.Text = programma.FileName
            End Using
            Exit Sub
        End If
        Using cartella As New FolderBrowserDialog With {.SelectedPath = campo.Text}
            If cartella.ShowDialog() = DialogResult.OK Then
                campo.Text = cartella.SelectedPath
                ' Stores the folder with a trailing separator whether or not the dialog gave one,
                ' e.g. "C:\Dati" becomes "C:\Dati\".
                If Not campo.Text.EndsWith(IO.Path.DirectorySeparatorChar) Then campo.Text &= IO.Path.DirectorySeparatorChar
            End If
        End Using
    End Sub

    Private Sub BtnScarica_Click(sender As Object, e As EventArgs) Handles BtnScarica.Click
        Dim provincia As DataRowView = CbBProvincia.SelectedItem
        If provincia Is Nothing Then
            MessageBox.Show("Scegliere la provincia di cui scaricare gli archivi", "Download archivi", MessageBoxButtons.OK)
            Exit Sub
        End If
        ' The column order is TabellaProvince's: Sigla, Provincia, Regione.
        SiglaP = provincia(0)
        NomeP = provincia(1)
        NomeReg = provincia(2)
        NomeArchiviTAF(NomeP)
        FrmMenu.frmChiamante = "P"
        ' The dialog is modal; Using disposes the form once it closes.
        Using importa As New FrmImporta
            importa.ShowDialog()
        End Using
    End Sub

End Class
