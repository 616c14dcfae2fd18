' Downloads two zipped archives for the chosen province, TAF first and then DIST, and unpacks them
' into folders named in Preferenze.tfm. It then stamps the resulting files with dates read from a
' web page. Each asynchronous download's completion handler starts the next step, so the TAF
' archive is unpacked before the DIST download begins. Preferenze.tfm is reread at each step:
' index 0 is the TAF folder, index 1 the DIST folder, and index 5 a format string. A failed
' download restarts from the TAF archive, and the exit button is enabled only at the end or after
' the last failure.
Imports System.IO
Imports System.IO.Compression
Imports System.ComponentModel
Imports System.Net
Imports System.Globalization
Imports System.Text.RegularExpressions
Public Class FrmImporta

    Private ReadOnly sprov As String = Nothing
    Dim nomeprov As String = Nothing
    Dim sigla As String = Nothing
    Dim regione As String = Nothing

    ''' <summary>
    ''' Both dates start at the form's creation time. Verifica_date_archivi replaces them with the
    ''' page's dates, and AggiornaDateTAFMis then receives them as arguments.
    ''' </summary>
    Dim dataTAF As Date = Now
    Dim dataMis As Date = Now

    Private Sub FrmImporta_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' When FrmMenu.frmChiamante is "M", the province values come from FrmMenu. Otherwise they
        ' come from FrmPreferenze and the background changes colour.
        Select Case FrmMenu.frmChiamante
            Case "M"
                nomeprov = FrmMenu.NomeP
                sigla = FrmMenu.SiglaP
                regione = FrmMenu.NomeReg

            Case Else
                nomeprov = FrmPreferenze.NomeP
                sigla = FrmPreferenze.SiglaP
                regione = FrmPreferenze.NomeReg
                Me.BackColor = Color.Aquamarine
        End Select
        Me.Text = "Download archivi TAF e Misurate della provincia di " & nomeprov

        ImportaTafMis()

    End Sub
    ''' <summary>
    ''' The province code is read again on every call, so a retry uses the caller's current value.
    ''' </summary>
    Private Sub ImportaTafMis()
        Select Case FrmMenu.frmChiamante
            Case "M"
                sigla = FrmMenu.SiglaP
            Case Else
                sigla = FrmPreferenze.SiglaP

        End Select
        Dim linesPref() As String = IO.File.ReadAllLines(Application.StartupPath & "\Preferenze.tfm")
        Dim filesTaf As String = linesPref(0)
        Dim filesLink As String = linesPref(5)
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
        ' String.Format puts the archive kind into placeholder {0} and the province code into {1},
        ' so the same format line serves both the TAF and the DIST link.
        Dim LinkTaf As String = String.Format(filesLink, "TAF", sigla)
        Dim client As WebClient = New WebClient
        AddHandler client.DownloadProgressChanged, AddressOf ShowDownloadProgressTaf
        AddHandler client.DownloadFileCompleted, AddressOf OnDownloadCompleteTaf
        ' DownloadFileAsync returns at once; the work continues in OnDownloadCompleteTaf when the
        ' file has arrived or failed.
        client.DownloadFileAsync(New Uri(LinkTaf), filesTaf & "Taf.zip")

    End Sub
    Private Sub OnDownloadCompleteMis(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing Then
            Dim linesPref() As String = IO.File.ReadAllLines(Application.StartupPath & "\Preferenze.tfm")
            Dim filesMis As String = linesPref(1)
            ZipFile.ExtractToDirectory(filesMis & "dist.zip", filesMis)
            My.Computer.FileSystem.DeleteFile(filesMis & "dist.zip", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
            'fatto correttamente esce
            Call Verifica_date_archivi()
            ' This must follow Verifica_date_archivi, because it passes the date fields that call
            ' has just set.
            AggiornaDateTAFMis(dataTAF, dataMis, sigla)
        ElseIf LblTentM.Text < 3 Then
            LblTentM.Text += 1
            ImportaTafMis()
        Else
            MsgBox(vbNewLine & e.Error.Message)
            Me.BtuEsci.Enabled = True
        End If

    End Sub
    Private Sub ShowDownloadProgressMis(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ' The bar counts bytes rather than percent, so values past Maximum are clamped to it. The
        ' label shows the byte count with digit grouping.
        ProgressBarMis.Value = CInt(Math.Min(e.BytesReceived, ProgressBarMis.Maximum))
        LblPerMis.Text = FormatNumber(e.BytesReceived, 0, , , (TriState.True))
    End Sub
    Private Sub OnDownloadCompleteTaf(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing Then
            Dim linesPref() As String = IO.File.ReadAllLines(Application.StartupPath & "\Preferenze.tfm")
            Dim filesTaf As String = linesPref(0)
            Dim filesMis As String = linesPref(1)
            Dim filesLink As String = linesPref(5)
            ' The old TAF file is removed first because ZipFile.ExtractToDirectory throws if a
            ' file with the same name already exists in the folder.
            If My.Computer.FileSystem.FileExists(filesTaf & Funzioni.provfileTAF & ".taf") Then
                Try
                    My.Computer.FileSystem.DeleteFile(filesTaf & Funzioni.provfileTAF & ".taf",
                    Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                    Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                Catch es As Exception
                    MsgBox(vbNewLine & es.Message)
                End Try
            End If

            ZipFile.ExtractToDirectory(filesTaf & "taf.zip", filesTaf)
            My.Computer.FileSystem.DeleteFile(filesTaf & "taf.zip", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
            ' The DIST download starts only after the TAF archive has been unpacked and its zip
            ' deleted.
            Dim LinkMis As String = String.Format(filesLink, "DIST", sigla)
            Dim secondClient As WebClient = New WebClient
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            AddHandler secondClient.DownloadProgressChanged, AddressOf ShowDownloadProgressMis
            AddHandler secondClient.DownloadFileCompleted, AddressOf OnDownloadCompleteMis
            secondClient.DownloadFileAsync(New Uri(LinkMis), filesMis & "Dist.zip")

            'fatto correttamente esce
        ElseIf LblTenT.Text < 3 Then
            ' Adds one to the attempt counter shown on the form and restarts the download from the
            ' TAF archive, three attempts in all; then the error is shown and the form can be closed.
            LblTenT.Text += 1
            ImportaTafMis()
        Else
            MsgBox(vbNewLine & e.Error.Message)
            Me.BtuEsci.Enabled = True
        End If
    End Sub
    Private Sub ShowDownloadProgressTaf(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ProgressBarTaf.Value = CInt(Math.Min(e.BytesReceived, ProgressBarTaf.Maximum))
        LblPerTaf.Text = FormatNumber(e.BytesReceived, 0, , , (TriState.True))

    End Sub
    Sub AggiornaDateTAFMis(ByVal dataTAF As Date, ByVal dataMis As Date, sigla As String)

        Dim linesPref() As String = IO.File.ReadAllLines(Application.StartupPath & "\Preferenze.tfm")
        Dim filesTaf As String = linesPref(0)
        Dim filesMis As String = linesPref(1)

        'pulizia files vecchi
        ' insere files scompatto ed rimomina
        If My.Computer.FileSystem.FileExists(filesMis & Funzioni.provfileMIS & ".mis") Then
            Try
                My.Computer.FileSystem.DeleteFile(filesMis & Funzioni.provfileMIS & ".mis",
                Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs,
                Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)

            Catch es As Exception
                MsgBox(vbNewLine & es.Message)
            End Try
        End If

        ' Any top-level file named with the province code and ending in .dis, for example sigla
        ' "MI" matching "MI123.dis", is renamed in place to the MIS name.
        For Each i As String In My.Computer.FileSystem.GetFiles(filesMis,
    FileIO.SearchOption.SearchTopLevelOnly,
    sigla & "*.dis")
            My.Computer.FileSystem.RenameFile(i, Funzioni.provfileMIS & ".mis")
        Next
        Dim ginfoTaf As FileInfo = My.Computer.FileSystem.GetFileInfo(filesTaf & Funzioni.provfileTAF & ".TAF")
        Dim ginfoMis As FileInfo = My.Computer.FileSystem.GetFileInfo(filesMis & Funzioni.provfileMIS & ".mis")
        ' All three timestamps are set to the dates published on the page, not to the moment of
        ' download.
        ginfoTaf.CreationTime = dataTAF
        ginfoTaf.LastAccessTime = dataTAF
        ginfoTaf.LastWriteTime = dataTAF

        ginfoMis.CreationTime = dataMis
        ginfoMis.LastAccessTime = dataMis
        ginfoMis.LastWriteTime = dataMis

        'faccio apparire tasto exit
        Me.LblNotaFineDownload.Visible = True
        Me.BtuEsci.Enabled = True
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)

        ' The note moves to a fixed position on the form when it is shown with its success text.
        Me.LblNotaFineDownload.Location = New System.Drawing.Point(167, 45)
        Me.LblNotaFineDownload.Text = "Archivi TAF e Misurate importati con successo"
    End Sub

    ''' <summary>
    ''' The note is hidden and the button disabled before the form closes.
    ''' </summary>
    Private Sub BtuEsci_Click(sender As Object, e As EventArgs) Handles BtuEsci.Click
        Me.LblNotaFineDownload.Visible = False
        Me.BtuEsci.Enabled = False
        Me.Close()


    End Sub
    Private Sub Verifica_date_archivi()


        Dim link As String = Funzioni.LinkTafMis(Funzioni.Provlink)
        ' The page is fetched through MainModule.Scarica, and its HTML tags are stripped so that
        ' only the visible text is searched.
        Dim datiScaricati As String = MainModule.Scarica(link)
        Dim plainMessage As String = Regex.Replace(datiScaricati, "<[^>]*>", "")
        ' If the page text is "False", dataTAF and dataMis keep the time of the download.
        If plainMessage <> "False" Then
            Dim StartTxtTaf As Integer
            ' LastIndexOf uses the last occurrence of each label on the page.
            StartTxtTaf = plainMessage.LastIndexOf("Download TAF")
            Dim StartTxtDIS As Integer
            StartTxtDIS = plainMessage.LastIndexOf("Download DIS")

            ' Each date is the 9 characters starting 35 characters after its label. For example, a
            ' label at position 100 gives characters 135 to 143, such as "12-mar-24".
            Dim DateTAF As String = plainMessage.Substring(StartTxtTaf + 35, 9)
            Dim DateMIS As String = plainMessage.Substring(StartTxtDIS + 35, 9)


            ' The format "dd-MMM-yy" with Italian culture expects Italian month abbreviations such
            ' as "gen" or "mar".
            dataTAF = Date.ParseExact(DateTAF, "dd-MMM-yy", New CultureInfo("it-IT"))
            dataMis = Date.ParseExact(DateMIS, "dd-MMM-yy", New CultureInfo("it-IT"))

        End If
    End Sub
End Class
