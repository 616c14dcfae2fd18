Imports System.IO

<Collection("Programma")>
Public Class UpdateTest

    Private ReadOnly Ambiente As Ambiente

    Public Sub New(ambiente As Ambiente)
        Me.Ambiente = ambiente
    End Sub

    ''' <summary>
    ''' Runs Update's window, lets a test act on it, and puts back the published and installed files.
    ''' </summary>
    Private Sub Aggiorna(prepara As Action, ParamArray azioni() As Func(Of Form, Boolean))
        ' Both the installed and the published copies of both files are kept as bytes. The Finally
        ' block writes them back even if a check fails.
        Dim salvati = {"BasePF.dxf", "Link_Catastali_Provincie.dat"}.SelectMany(Function(n) {Path.Combine(Ambiente.Cartella, n), Path.Combine(Ambiente.Pubblicati, n)}).ToDictionary(Function(p) p, Function(p) File.ReadAllBytes(p))
        Try
            prepara()
            ' The update window is modal, so Dialoghi's answers act on it directly.
            Using dialoghi As New Dialoghi(azioni), finestra As New Update.FrmAutoAggiornamento
                finestra.ShowDialog()
            End Using
        Finally
            For Each file In salvati
                IO.File.WriteAllBytes(file.Key, file.Value)
            Next
            ' Downloads land in the Update folder, which is removed so the next run starts without
            ' it.
            If Directory.Exists(Path.Combine(Ambiente.Cartella, "Update")) Then Directory.Delete(Path.Combine(Ambiente.Cartella, "Update"), True)
        End Try
    End Sub

    ''' <summary>
    ''' An assembly of the given version, as a TafMis.exe that Update reads.
    ''' </summary>
    Private Sub Versione(versione As String, percorso As String)
        Dim nome = "v" & versione & ".exe"
        ' The assembly carries only a version. DefineVersionInfoResource writes it into the file's
        ' version resource, where Update can read it.
        Dim assembly = AppDomain.CurrentDomain.DefineDynamicAssembly(New Reflection.AssemblyName("Versione") With {.Version = New Version(versione)}, Reflection.Emit.AssemblyBuilderAccess.Save, Ambiente.Radice)
        assembly.DefineDynamicModule(nome, nome)
        assembly.DefineVersionInfoResource()
        assembly.Save(nome)
        File.Copy(Path.Combine(Ambiente.Radice, nome), percorso, True)
    End Sub

    <Fact>
    Public Sub ConfrontaVersioniEHashConQuelliPubblicati()
        Dim stato As Boolean() = Nothing
        Dim leggi = Function(f As Form)
                        Dim u = CType(f, Update.FrmAutoAggiornamento)
                        stato = {u.EXECheckBox.Checked, u.UpDateCheckBox.Checked, u.DXFCheckBox.Checked, u.LinkTMCheckBox.Checked, u.AvviaButton.Enabled}
                        f.Close()
                        Return True
                    End Function
        Aggiorna(Sub()
                 End Sub, leggi)
        ' With nothing changed, no box is ticked and Avvia stays disabled.
        Assert.Equal({False, False, False, False, False}, stato)
        Aggiorna(Sub()
                     ' The extra line changes the published BasePF.dxf's hash. Deleting the
                     ' installed list makes it missing.
                     File.AppendAllText(Path.Combine(Ambiente.Pubblicati, "BasePF.dxf"), "999" & vbLf)
                     File.Delete(Path.Combine(Ambiente.Cartella, "Link_Catastali_Provincie.dat"))
                 End Sub, leggi)
        Assert.Equal({False, False, True, True, True}, stato)
        ' Versions are compared part by part: 1.10 is newer than 1.9. The installed TafMis.exe is
        ' moved aside, not overwritten, since this process has it loaded.
        Dim installato = Path.Combine(Ambiente.Cartella, "TafMis.exe")
        Try
            Aggiorna(Sub()
                         File.Move(installato, installato & ".vero")
                         Versione("1.9.0.0", installato)
                         Versione("1.10.0.0", Path.Combine(Ambiente.Pubblicati, "TafMis.exe"))
                     End Sub, leggi)
        Finally
            If File.Exists(installato & ".vero") Then
                File.Delete(installato)
                File.Move(installato & ".vero", installato)
            End If
            ' The published TafMis.exe becomes a copy of the installed one again, so later tests
            ' see no newer version.
            File.Copy(installato, Path.Combine(Ambiente.Pubblicati, "TafMis.exe"), True)
        End Try
        ' Only the EXE box is ticked: compared part by part, 1.10 is newer than 1.9.
        Assert.Equal({True, False, False, False, True}, stato)
        ' Without the published versions nothing can be chosen.
        Update.My.MySettings.Default("IndirizzoDownload") = "http://127.0.0.1:1"
        Try
            Aggiorna(Sub()
                     End Sub, Dialoghi.Premi(DialogResult.OK),
                     Function(f)
                         Dim u = CType(f, Update.FrmAutoAggiornamento)
                         stato = {u.EXECheckBox.Enabled, u.UpDateCheckBox.Enabled, u.DXFCheckBox.Enabled, u.LinkTMCheckBox.Enabled}
                         f.Close()
                         Return True
                     End Function)
        Finally
            ' The address is put back to the local server used by the other tests.
            Update.My.MySettings.Default("IndirizzoDownload") = "http://127.0.0.1:8391"
        End Try
        Assert.Equal({False, False, False, False}, stato)
    End Sub

    <Fact>
    Public Sub ScaricaIFileScelti()
        Dim nota As String = Nothing
        Dim scaricati As Boolean() = Nothing
        ' The installed list's bytes are kept to check that a failed download leaves it as it was.
        Dim link = File.ReadAllBytes(Path.Combine(Ambiente.Cartella, "Link_Catastali_Provincie.dat"))
        Aggiorna(Sub() File.AppendAllText(Path.Combine(Ambiente.Pubblicati, "BasePF.dxf"), "999" & vbLf),
                 Function(f)
                     Dim u = CType(f, Update.FrmAutoAggiornamento)
                     nota = u.NotaAggTextBox.Text
                     u.UpDateCheckBox.Checked = True
                     ' The list of links is chosen but no longer published: its download fails.
                     u.LinkTMCheckBox.Checked = True
                     ' The published list is deleted after the window has read it, so the box can
                     ' still be ticked.
                     File.Delete(Path.Combine(Ambiente.Pubblicati, "Link_Catastali_Provincie.dat"))
                     u.AvviaButton.PerformClick()
                     ' Closed while the downloads run, the window waits for them.
                     f.Close()
                     Return True
                 End Function,
                 Function(f) TypeOf f IsNot Update.FrmAutoAggiornamento AndAlso Dialoghi.Premi(DialogResult.OK)(f),
                 Function(f)
                     Dim u = CType(f, Update.FrmAutoAggiornamento)
                     ' Returning False keeps this answer queued, so the timer checks again every
                     ' 100 ms until the labels settle.
                     If u.DXFIncLabel.Text <> "OK" OrElse u.UpdateLabel.Text <> "OK" OrElse u.LinkTMIncLabel.Text.EndsWith("%") Then Return False
                     scaricati = {File.ReadAllBytes(Path.Combine(Ambiente.Pubblicati, "BasePF.dxf")).SequenceEqual(File.ReadAllBytes(Path.Combine(Ambiente.Cartella, "BasePF.dxf"))),
                                  File.ReadAllBytes(Path.Combine(Ambiente.Pubblicati, "Update.exe")).SequenceEqual(File.ReadAllBytes(Path.Combine(Ambiente.Cartella, "Update", "Update.exe"))),
                                  u.EXEIncLabel.Text = "OK",
                                  u.LinkTMIncLabel.Text = "OK",
                                  link.SequenceEqual(File.ReadAllBytes(Path.Combine(Ambiente.Cartella, "Link_Catastali_Provincie.dat")))}
                     f.Close()
                     Return True
                 End Function)
        Assert.StartsWith("Sono presenti degli aggiornamenti", nota)
        ' BasePF.dxf and Update.exe match the published copies. The EXE was not chosen and the
        ' list failed, and the installed list is unchanged.
        Assert.Equal({True, True, False, False, True}, scaricati)
    End Sub

End Class
