Imports System.Net
Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Form that compares the local program, updater, DXF template and data file with the values
''' published in Versione.txt, and downloads the chosen newer files with a progress bar each. Load
''' fills VersProg and ticks the boxes, AvviaButton starts the downloads, and Completato swaps each
''' finished file into place.
''' </summary>
Public Class FrmAutoAggiornamento
    ''' <summary>
    ''' Each file has its own WebClient, so every download reports progress and completion on its
    ''' own, and FormClosing can ask each one whether it is still busy.
    ''' </summary>
    Private WithEvents AggiornamentoEXE As WebClient
    Public WithEvents AggiornamentoDXF As WebClient
    Public WithEvents AggiornamentoUpdate As WebClient
    Public WithEvents AggiornamentoLinkTM As WebClient
    ''' <summary>
    ''' Holds the comma-separated fields of Versione.txt: 0 is the program version, 1 the updater
    ''' version, 2 the DXF hash and 3 the data-file hash. Load fills it, and LeggeVers reads it
    ''' again on every checkbox change.
    ''' </summary>
    Private VersProg As Array

    Private Sub AutoAggiornamento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form stays open while a download runs, so that closing it does not cut a file short.
        e.Cancel = {AggiornamentoEXE, AggiornamentoDXF, AggiornamentoUpdate, AggiornamentoLinkTM}.Any(Function(w) w IsNot Nothing AndAlso w.IsBusy)
    End Sub

    ''' <summary>
    ''' FormClosing has already refused to close while any client is busy, so by this point they can
    ''' be disposed without cutting a download short.
    ''' </summary>
    Private Sub AutoAggiornamento_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For Each client In {AggiornamentoEXE, AggiornamentoDXF, AggiornamentoUpdate, AggiornamentoLinkTM}
            If client IsNot Nothing Then client.Dispose()
        Next
        If ApreSoftwareCheckBox.Checked Then
            Try
                ' Starts the program from the same folder where TafMis.exe may just have been
                ' replaced.
                System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "TafMis.exe"))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub AutoAggiornamento_Load(sender As Object, e As EventArgs) Handles Me.Load
        Text = String.Format(My.Application.Info.ProductName & " - Versione {0}", My.Application.Info.Version.ToString)
        Dim urlversprog = My.Settings.IndirizzoDownload & "/Versione.txt"
        Dim verEXE, verUPDATE, hashDXF, hashLINKTM As String
        Try
            Using wClient As New WebClient
                Dim StringaVersioni As String = wClient.DownloadString(urlversprog)
                VersProg = Split(StringaVersioni, ",")
            End Using
        Catch ex As Exception
            MsgBox(vbCrLf & ex.Message)
            ' With no published versions there is nothing to choose.
            For Each scelta In {EXECheckBox, UpDateCheckBox, DXFCheckBox, LinkTMCheckBox}
                scelta.Enabled = False
            Next
            Exit Sub
        End Try
        ' The program is compared by file version. The updater is compared by its own assembly
        ' version, since verUPDATE is this application's version.
        verEXE = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\TafMis.exe").FileVersion
        verUPDATE = My.Application.Info.Version.ToString
        ' The DXF and data files have no version, so they are compared by the hash from
        ' CalcolaHash.
        hashDXF = CalcolaHash(Application.StartupPath & "\BasePF.dxf")
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Link_Catastali_Provincie.dat") Then
            hashLINKTM = CalcolaHash(Application.StartupPath & "\Link_Catastali_Provincie.dat")
        Else
            ' This text can never equal an uppercased Base64 MD5, which is 24 characters with no
            ' spaces. A missing data file therefore always counts as changed.
            hashLINKTM = "Non presente"
        End If
        If New Version(VersProg(0).ToString) > New Version(verEXE) Then
            ' Setting Checked raises CheckedChanged, which calls LeggeVers and sets a label. The
            ' assignments that follow then write the final values.
            EXECheckBox.Checked = True
            VerTMALabel.Text = verEXE
            VerTMULabel.Text = VersProg(0)
        Else
            EXECheckBox.Checked = False
            VerTMALabel.Text = verEXE
            VerTMULabel.Text = VersProg(0)
        End If
        ' Any difference counts, in either direction, because a hash carries no order.
        If VersProg(2) <> hashDXF Then
            DXFCheckBox.Checked = True
            VerDXFALabel.Text = hashDXF
            VerDXFULabel.Text = VersProg(2)
        Else
            DXFCheckBox.Checked = False
            VerDXFALabel.Text = hashDXF
            VerDXFULabel.Text = VersProg(2)
        End If

        If New Version(VersProg(1).ToString) > New Version(verUPDATE) Then
            UpDateCheckBox.Checked = True
            VerUPALabel.Text = verUPDATE
            VerUPULabel.Text = VersProg(1)
        Else
            UpDateCheckBox.Checked = False
            VerUPALabel.Text = verUPDATE
            VerUPULabel.Text = VersProg(1)
        End If

        If VersProg(3) <> hashLINKTM Then
            LinkTMCheckBox.Checked = True
            VerLinkTMALabel.Text = hashLINKTM
            VerLinkTMULabel.Text = VersProg(3)
        Else
            LinkTMCheckBox.Checked = False
            VerLinkTMALabel.Text = hashLINKTM
            VerLinkTMULabel.Text = VersProg(3)
        End If

        ' The button is offered only when at least one box came out ticked.
        If EXECheckBox.Checked Or UpDateCheckBox.Checked Or DXFCheckBox.Checked Or LinkTMCheckBox.Checked Then
            NotaAggTextBox.Text = "Sono presenti degli aggiornamenti" & vbCrLf & "Premere <Aggiorna> per procedere con il download degli aggiornamenti disponibili"
            AvviaButton.Enabled = True
        Else
            NotaAggTextBox.Text = "Nessun aggiornamento attualmente disponibile"
            AvviaButton.Enabled = False
        End If
    End Sub


    Private Sub AvviaButton_Click(sender As Object, e As EventArgs) Handles AvviaButton.Click
        ' Disabling the button stops a second click from replacing the clients while their
        ' downloads run.
        AvviaButton.Enabled = False
        AggiornamentoEXE = New WebClient
        AggiornamentoDXF = New WebClient
        AggiornamentoUpdate = New WebClient
        AggiornamentoLinkTM = New WebClient

        Dim linkEXE As String = My.Settings.IndirizzoDownload & "/TafMis.exe"
        Dim linkDXF As String = My.Settings.IndirizzoDownload & "/BasePF.dxf"
        Dim linkUpdate As String = My.Settings.IndirizzoDownload & "/Update.exe"
        Dim LinkLinkTM As String = My.Settings.IndirizzoDownload & "/Link_Catastali_Provincie.dat"
        ' Update.exe goes into this subfolder, while the other files are replaced next to the
        ' program. CreateDirectory does nothing if the folder already exists.
        Dim DirAggiornamento As String = Application.StartupPath & "\" & "Update"
        System.IO.Directory.CreateDirectory(DirAggiornamento)

        If DXFCheckBox.Checked Then
            ' The handlers are attached here, and only for the files chosen. The fields are
            ' WithEvents but have no Handles clauses.
            AddHandler AggiornamentoDXF.DownloadProgressChanged, AddressOf AggiornamentoDXF_DownloadProgressChanged
            AddHandler AggiornamentoDXF.DownloadFileCompleted, AddressOf AggDXFCompletato
            Try
                ' Each file downloads to a .tmp name first. The final path is passed as the
                ' userState, and Completato reads it back from e.UserState to know which file to
                ' swap.
                AggiornamentoDXF.DownloadFileAsync(New Uri(linkDXF), Application.StartupPath & "\BasePF.dxf.tmp", Application.StartupPath & "\BasePF.dxf")
            Catch ex As Exception
                MsgBox(vbCrLf & ex.Message)
            End Try
        End If

        If LinkTMCheckBox.Checked Then
            AddHandler AggiornamentoLinkTM.DownloadProgressChanged, AddressOf AggiornamentoLinkTM_DownloadProgressChanged
            AddHandler AggiornamentoLinkTM.DownloadFileCompleted, AddressOf AggLinkTMCompletato
            Try
                AggiornamentoLinkTM.DownloadFileAsync(New Uri(LinkLinkTM), Application.StartupPath & "\Link_Catastali_Provincie.dat.tmp", Application.StartupPath & "\Link_Catastali_Provincie.dat")
            Catch ex As Exception
                MsgBox(vbCrLf & ex.Message)
            End Try
        End If

        If UpDateCheckBox.Checked Then
            AddHandler AggiornamentoUpdate.DownloadProgressChanged, AddressOf AggiornamentoUpdate_DownloadProgressChanged
            AddHandler AggiornamentoUpdate.DownloadFileCompleted, AddressOf AggUpdateCompletato
            Try
                AggiornamentoUpdate.DownloadFileAsync(New Uri(linkUpdate), DirAggiornamento & "\Update.exe.tmp", DirAggiornamento & "\Update.exe")
            Catch ex As Exception
                MsgBox(vbCrLf & ex.Message)
            End Try
        End If

        If EXECheckBox.Checked Then
            AddHandler AggiornamentoEXE.DownloadProgressChanged, AddressOf AggiornamentoEXE_DownloadProgressChanged
            AddHandler AggiornamentoEXE.DownloadFileCompleted, AddressOf AggEXECompletato
            Try
                ' The calls return at once, so all the chosen downloads run at the same time and
                ' finish in any order.
                AggiornamentoEXE.DownloadFileAsync(New Uri(linkEXE), Application.StartupPath & "\TafMis.exe.tmp", Application.StartupPath & "\TafMis.exe")
            Catch ex As Exception
                MsgBox(vbCrLf & ex.Message)
            End Try
        End If

    End Sub

    Private Sub AggiornamentoEXE_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        ' ProgressPercentage runs from 0 to 100. For example, 42 becomes 0.42 and is shown as
        ' "42%".
        EXEProgressBar.Value = e.ProgressPercentage
        EXEIncLabel.Text = FormatPercent(e.ProgressPercentage / 100, 0)
    End Sub

    Private Sub AggiornamentoDXF_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        DXFProgressBar.Value = e.ProgressPercentage
        DXFIncLabel.Text = FormatPercent(e.ProgressPercentage / 100, 0)
    End Sub

    Private Sub AggiornamentoUpdate_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        UpdateProgressBar.Value = e.ProgressPercentage
        UpdateLabel.Text = FormatPercent(e.ProgressPercentage / 100, 0)
    End Sub

    Private Sub AggiornamentoLinkTM_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        LinkTMProgressBar.Value = e.ProgressPercentage
        LinkTMIncLabel.Text = FormatPercent(e.ProgressPercentage / 100, 0)
    End Sub

    Private Sub AggEXECompletato(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        ' The completion events arrive on the UI thread that started the download, so the labels
        ' can be set directly.
        EXEIncLabel.Text = Completato(e)
    End Sub

    Private Sub AggDXFCompletato(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        DXFIncLabel.Text = Completato(e)
    End Sub

    Private Sub AggUpdateCompletato(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        UpdateLabel.Text = Completato(e)
    End Sub

    Private Sub AggLinkTMCompletato(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        LinkTMIncLabel.Text = Completato(e)
    End Sub

    ''' <summary>
    ''' A file downloaded whole takes the place of the one in use; a failed download leaves that one as it was.
    ''' </summary>
    Private Function Completato(e As System.ComponentModel.AsyncCompletedEventArgs) As String
        ' UserState is the destination path set in AvviaButton_Click, for example StartupPath &
        ' "\BasePF.dxf".
        Dim destinazione As String = e.UserState
        Try
            ' Rethrowing the download error sends failed downloads into the same Catch, which
            ' removes the partial .tmp file.
            If e.Error IsNot Nothing Then Throw e.Error
            ' File.Move cannot overwrite, so the old file is deleted first. File.Delete does not
            ' throw when the file is missing, so a first install also works.
            File.Delete(destinazione)
            File.Move(destinazione & ".tmp", destinazione)
            Return "OK"
        Catch ex As Exception
            File.Delete(destinazione & ".tmp")
            MsgBox(vbCrLf & ex.Message)
            Return "Errore"
        End Try
    End Function

    Private Sub EsciButton_Click(sender As Object, e As EventArgs) Handles EsciButton.Click
        Close()
    End Sub

    ''' <summary>
    ''' When a box is ticked, the local-value label is refreshed from element 0 of LeggeVers. When
    ''' it is unticked, the published-value label is refreshed from element 1, and the button stays
    ''' enabled only while some box is still ticked.
    ''' </summary>
    Private Sub EXECheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles EXECheckBox.CheckedChanged
        If EXECheckBox.Checked Then
            VerTMALabel.Text = LeggeVers("TM")(0)
            AvviaButton.Enabled = True
        Else
            AvviaButton.Enabled = EXECheckBox.Checked Or UpDateCheckBox.Checked Or DXFCheckBox.Checked Or LinkTMCheckBox.Checked
            VerTMULabel.Text = LeggeVers("TM")(1)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as EXECheckBox_CheckedChanged, for the DXF template.
    ''' </summary>
    Private Sub DXFCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles DXFCheckBox.CheckedChanged
        If DXFCheckBox.Checked Then
            VerDXFALabel.Text = LeggeVers("DXF")(0)
            AvviaButton.Enabled = True
        Else
            AvviaButton.Enabled = EXECheckBox.Checked Or UpDateCheckBox.Checked Or DXFCheckBox.Checked Or LinkTMCheckBox.Checked
            VerDXFULabel.Text = LeggeVers("DXF")(1)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, for the updater version.
    ''' </summary>
    Private Sub UpDateCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UpDateCheckBox.CheckedChanged
        If UpDateCheckBox.Checked Then
            VerUPALabel.Text = LeggeVers("UP")(0)
            AvviaButton.Enabled = True
        Else
            AvviaButton.Enabled = EXECheckBox.Checked Or UpDateCheckBox.Checked Or DXFCheckBox.Checked Or LinkTMCheckBox.Checked
            VerUPULabel.Text = LeggeVers("UP")(1)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, for the data file. The "DAT" key reaches LeggeVers's Case Else.
    ''' </summary>
    Private Sub LinkTMCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles LinkTMCheckBox.CheckedChanged
        If LinkTMCheckBox.Checked Then
            VerLinkTMALabel.Text = LeggeVers("DAT")(0)
            AvviaButton.Enabled = True
        Else
            AvviaButton.Enabled = EXECheckBox.Checked Or UpDateCheckBox.Checked Or DXFCheckBox.Checked Or LinkTMCheckBox.Checked
            VerLinkTMULabel.Text = LeggeVers("DAT")(1)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the local version or hash on every call, then pairs it with the published field.
    ''' The result is a two-element array: the local value, then the published one. "TM", "DXF" and
    ''' "UP" pick their file, and any other key picks the data file. The form title is also reset on
    ''' each call.
    ''' </summary>
    Public Function LeggeVers(tipo As String)
        Dim StringaVersioni As String = Nothing
        Dim verEXE, verUPDATE, hashDXF, hashLINKTM As String
        Text = String.Format(My.Application.Info.ProductName & " - Versione {0}", My.Application.Info.Version.ToString)
        verEXE = FileVersionInfo.GetVersionInfo(Application.StartupPath & "\TafMis.exe").FileVersion
        verUPDATE = My.Application.Info.Version.ToString
        hashDXF = CalcolaHash(Application.StartupPath & "\BasePF.dxf")
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Link_Catastali_Provincie.dat") Then
            hashLINKTM = CalcolaHash(Application.StartupPath & "\Link_Catastali_Provincie.dat")
        Else
            hashLINKTM = "Non Presente"
        End If
        Select Case tipo
            Case "TM"
                StringaVersioni = verEXE & "," & VersProg(0)
            Case "DXF"
                StringaVersioni = hashDXF & "," & VersProg(2)
            Case "UP"
                StringaVersioni = verUPDATE & "," & VersProg(1)
            Case Else
                StringaVersioni = hashLINKTM & "," & VersProg(3)
        End Select

        ' Base64 hashes and dotted versions contain no commas. The published fields were
        ' themselves split on commas, so the split yields exactly the two values.
        Return Split(StringaVersioni, ",")
    End Function

    ''' <summary>
    ''' The whole file is read into memory and its MD5 is encoded as Base64, then uppercased. The
    ''' published hashes must be encoded the same way for the comparisons in Load to match. A
    ''' missing file makes ReadAllBytes throw.
    ''' </summary>
    Public Function CalcolaHash(pathfile As String)
        Dim Datafile As Byte() = System.IO.File.ReadAllBytes(pathfile)
        ' Using disposes the provider once the hash has been computed and returned.
        Using Md5CSP As New MD5CryptoServiceProvider
            Return UCase(Convert.ToBase64String(Md5CSP.ComputeHash(Datafile)))
        End Using
    End Function
End Class
