Imports System.IO

''' <summary>
''' What the tests share: archive folders of their own named in Preferenze.tfm (restored at the
''' end), and the stand-in started on 127.0.0.1:8391 with a published folder of its own, which the
''' two programs' address settings name.
''' </summary>
Public Class Ambiente
    Implements IDisposable

    Public Shared ReadOnly Cartella As String = Application.StartupPath
    Public ReadOnly Radice As String = Path.Combine(Path.GetTempPath(), "tafmis-test-" & Guid.NewGuid.ToString("N"))
    Public ReadOnly Pubblicati As String = Path.Combine(Radice, "pubblicati")
    Private ReadOnly PreferenzeOriginali As String() = File.ReadAllLines(Path.Combine(Cartella, "Preferenze.tfm"))
    Private ReadOnly StandIn As Process

    Public Sub New()
        Dim pref = PreferenzeOriginali.ToArray
        For Each riga In {0, 1, 2, 3, 16}
            pref(riga) = Cartelle(riga) & Path.DirectorySeparatorChar
            Directory.CreateDirectory(pref(riga))
        Next
        pref(5) = "http://127.0.0.1:8391/archivi/{0}/{1}"
        TafMis.My.MySettings.Default("IndirizzoPortale") = "http://127.0.0.1:8391/portale"
        Update.My.MySettings.Default("IndirizzoDownload") = "http://127.0.0.1:8391"
        pref(6) = "http://127.0.0.1:8391/monografie?comune={0}&foglio={1}&pf={2}"
        File.WriteAllLines(Path.Combine(Cartella, "Preferenze.tfm"), pref)
        RipristinaArchivi()
        Directory.CreateDirectory(Pubblicati)
        For Each nome In {"TafMis.exe", "Update.exe", "BasePF.dxf", "Link_Catastali_Provincie.dat"}
            File.Copy(Path.Combine(Cartella, nome), Path.Combine(Pubblicati, nome))
        Next
        StandIn = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" 8391 ""{1}"" ""{2}""", Path.Combine(Cartella, "StandIn.exe"), Dati, Pubblicati)) With {.UseShellExecute = False})
        Attendi(Function() TafMis.MainModule.Scarica("http://127.0.0.1:8391/Versione.txt") <> "False")
    End Sub

    Public Shared ReadOnly Dati As String = Path.GetFullPath(Path.Combine(Cartella, "..", "stubs", "data"))

    ''' <summary>
    ''' The folder that Preferenze.tfm names on a line: TAF, Misurate, Pregeo, DXF or monographs.
    ''' </summary>
    Public Function Cartelle(riga As Integer) As String
        Return Path.Combine(Radice, "pref" & riga)
    End Function

    ''' <summary>
    ''' The example archives of ANCONA, as FrmImporta leaves them.
    ''' </summary>
    Public Sub RipristinaArchivi()
        File.Copy(Path.Combine(Dati, "archivi", "Ancona", "ANCONA.TAF"), Path.Combine(Cartelle(0), "ANCONA.TAF"), True)
        File.Copy(Path.Combine(Dati, "archivi", "Ancona", "AN001.dis"), Path.Combine(Cartelle(1), "Ancona.mis"), True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.WriteAllLines(Path.Combine(Cartella, "Preferenze.tfm"), PreferenzeOriginali)
        StandIn.Kill()
        Directory.Delete(Radice, True)
    End Sub

End Class

<CollectionDefinition("Programma")>
Public Class Programma
    Implements ICollectionFixture(Of Ambiente)
End Class
