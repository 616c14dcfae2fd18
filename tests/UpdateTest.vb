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
        Dim salvati = {"BasePF.dxf", "Link_Catastali_Provincie.dat"}.SelectMany(Function(n) {Path.Combine(Ambiente.Cartella, n), Path.Combine(Ambiente.Pubblicati, n)}).ToDictionary(Function(p) p, Function(p) File.ReadAllBytes(p))
        Try
            prepara()
            Using dialoghi As New Dialoghi(azioni), finestra As New Update.FrmAutoAggiornamento
                finestra.ShowDialog()
            End Using
        Finally
            For Each file In salvati
                IO.File.WriteAllBytes(file.Key, file.Value)
            Next
            If Directory.Exists(Path.Combine(Ambiente.Cartella, "Update")) Then Directory.Delete(Path.Combine(Ambiente.Cartella, "Update"), True)
        End Try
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
        Assert.Equal({False, False, False, False, False}, stato)
        Aggiorna(Sub()
                     File.AppendAllText(Path.Combine(Ambiente.Pubblicati, "BasePF.dxf"), "999" & vbLf)
                     File.Delete(Path.Combine(Ambiente.Cartella, "Link_Catastali_Provincie.dat"))
                 End Sub, leggi)
        Assert.Equal({False, False, True, True, True}, stato)
    End Sub

    <Fact>
    Public Sub ScaricaIFileScelti()
        Dim nota As String = Nothing
        Dim scaricati As Boolean() = Nothing
        Aggiorna(Sub() File.AppendAllText(Path.Combine(Ambiente.Pubblicati, "BasePF.dxf"), "999" & vbLf),
                 Function(f)
                     Dim u = CType(f, Update.FrmAutoAggiornamento)
                     nota = u.NotaAggTextBox.Text
                     u.UpDateCheckBox.Checked = True
                     u.AvviaButton.PerformClick()
                     Return True
                 End Function,
                 Function(f)
                     Dim u = CType(f, Update.FrmAutoAggiornamento)
                     If u.DXFIncLabel.Text <> "OK" OrElse u.UpdateLabel.Text <> "OK" Then Return False
                     scaricati = {File.ReadAllBytes(Path.Combine(Ambiente.Pubblicati, "BasePF.dxf")).SequenceEqual(File.ReadAllBytes(Path.Combine(Ambiente.Cartella, "BasePF.dxf"))),
                                  File.ReadAllBytes(Path.Combine(Ambiente.Pubblicati, "Update.exe")).SequenceEqual(File.ReadAllBytes(Path.Combine(Ambiente.Cartella, "Update", "Update.exe"))),
                                  u.EXEIncLabel.Text = "OK"}
                     f.Close()
                     Return True
                 End Function)
        Assert.StartsWith("Sono presenti degli aggiornamenti", nota)
        Assert.Equal({True, True, False}, scaricati)
    End Sub

End Class
