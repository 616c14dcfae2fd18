' STAND-IN, not part of TafMis: a small local server on 127.0.0.1 that takes the place of the tax
' agency's site (the provincial office page with the archives' dates, the TAF and DIST archive
' downloads, the monograph page and its PDFs) and of the downloads site that Update reads
' (Versione.txt and the published files). Nothing is canned: every answer is built from the files
' in its folders.
'   StandIn.exe <port> <data folder> <published folder>
'   data folder: archivi\<Provlink>\ with <provfileTAF>.TAF and <sigla>*.dis, monografie\*.pdf
'   published folder: TafMis.exe, Update.exe, BasePF.dxf, Link_Catastali_Provincie.dat
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text

Module Programma

    Private Dati, Pubblicati As String

    Sub Main(args As String())
        Dati = args(1)
        Pubblicati = args(2)
        Dim server As New HttpListener
        server.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", args(0)))
        server.Start()
        Console.WriteLine("Stand-in in ascolto su 127.0.0.1:{0}", args(0))
        Do
            Dim richiesta = server.GetContext()
            Try
                Rispondi(richiesta)
            Catch ex As Exception
                richiesta.Response.StatusCode = 500
                Scrivi(richiesta, Encoding.UTF8.GetBytes(ex.Message), "text/plain")
            End Try
        Loop
    End Sub

    Private Sub Rispondi(richiesta As HttpListenerContext)
        Dim percorso As String = richiesta.Request.Url.AbsolutePath
        Dim parti() As String = percorso.Trim("/"c).Split("/"c)
        If percorso = "/Versione.txt" Then
            Scrivi(richiesta, Encoding.UTF8.GetBytes(Versioni()), "text/plain")
        ElseIf parti.Length = 1 AndAlso File.Exists(Path.Combine(Pubblicati, parti(0))) Then
            Scrivi(richiesta, File.ReadAllBytes(Path.Combine(Pubblicati, parti(0))), "application/octet-stream")
        ElseIf parti(0) = "archivi" AndAlso parti.Length = 3 Then
            Scrivi(richiesta, Archivio(parti(1), parti(2)), "application/zip")
        ElseIf percorso.Contains("/dettaglioufficioTerritorio/") OrElse percorso.Contains("/dettagliouffTTerritorio/") Then
            Scrivi(richiesta, Encoding.UTF8.GetBytes(PaginaUfficio(parti(Array.FindIndex(parti, Function(p) p.StartsWith("dettaglio")) + 1))), "text/html")
        ElseIf percorso = "/monografie" Then
            Scrivi(richiesta, Encoding.UTF8.GetBytes(PaginaMonografie()), "text/html")
        ElseIf percorso = "/monografie/pdf" AndAlso File.Exists(Path.Combine(Dati, "monografie", richiesta.Request.QueryString("namefile") & ".pdf")) Then
            Scrivi(richiesta, File.ReadAllBytes(Path.Combine(Dati, "monografie", richiesta.Request.QueryString("namefile") & ".pdf")), "application/pdf")
        Else
            richiesta.Response.StatusCode = 404
            Scrivi(richiesta, Encoding.UTF8.GetBytes("Non trovato"), "text/plain")
        End If
    End Sub

    Private Sub Scrivi(richiesta As HttpListenerContext, dati As Byte(), tipo As String)
        richiesta.Response.ContentType = tipo
        richiesta.Response.ContentLength64 = dati.Length
        richiesta.Response.OutputStream.Write(dati, 0, dati.Length)
        richiesta.Response.Close()
    End Sub

    ''' <summary>
    ''' TafMis.exe file version, Update.exe version, the hashes of BasePF.dxf and of
    ''' Link_Catastali_Provincie.dat, as Update's CalcolaHash makes them.
    ''' </summary>
    Private Function Versioni() As String
        Dim hash = Function(nome As String) UCase(Convert.ToBase64String(MD5.Create().ComputeHash(File.ReadAllBytes(Path.Combine(Pubblicati, nome)))))
        Return String.Join(",", FileVersionInfo.GetVersionInfo(Path.Combine(Pubblicati, "TafMis.exe")).FileVersion,
                           Reflection.AssemblyName.GetAssemblyName(Path.Combine(Pubblicati, "Update.exe")).Version.ToString,
                           hash("BasePF.dxf"), hash("Link_Catastali_Provincie.dat"))
    End Function

    ''' <summary>
    ''' The folder of the province whose Misurate archive starts with the sigla.
    ''' </summary>
    Private Function CartellaProvincia(sigla As String) As String
        Return Directory.GetDirectories(Path.Combine(Dati, "archivi")).First(Function(d) Directory.GetFiles(d, sigla & "*.dis").Length > 0)
    End Function

    ''' <summary>
    ''' The TAF zip holds the province's .TAF file, the DIST zip its .dis files.
    ''' </summary>
    Private Function Archivio(tipo As String, sigla As String) As Byte()
        Dim cartella As String = CartellaProvincia(sigla)
        Using memoria As New MemoryStream
            Using zip As New ZipArchive(memoria, ZipArchiveMode.Create)
                For Each nome In Directory.GetFiles(cartella, If(tipo = "TAF", "*.TAF", sigla & "*.dis"))
                    Using voce = zip.CreateEntry(Path.GetFileName(nome)).Open()
                        Dim contenuto = File.ReadAllBytes(nome)
                        voce.Write(contenuto, 0, contenuto.Length)
                    End Using
                Next
            End Using
            Return memoria.ToArray
        End Using
    End Function

    ''' <summary>
    ''' The office page of the province whose iur is given, found in Link_Catastali_Provincie.dat:
    ''' each archive's date stands 35 characters after its label once the tags are stripped.
    ''' </summary>
    Private Function PaginaUfficio(iur As String) As String
        Dim provlink As String = File.ReadAllLines(Path.Combine(Pubblicati, "Link_Catastali_Provincie.dat")).Select(Function(r) r.Split(";"c)).First(Function(c) c(1) = iur)(0)
        Dim cartella As String = Path.Combine(Dati, "archivi", provlink)
        Dim italiano As New Globalization.CultureInfo("it-IT")
        Dim data = Function(filtro As String) File.GetLastWriteTime(Directory.GetFiles(cartella, filtro).First).ToString("dd-MMM-yy", italiano)
        Return String.Format("<html><body><h1>Ufficio provinciale di {0}</h1><p><a href=""#"">Download TAF</a>{1}{2}</p><p><a href=""#"">Download DIS</a>{1}{3}</p></body></html>",
                             provlink, " - dati aggiornati al: ", data("*.TAF"), data("*.dis"))
    End Function

    ''' <summary>
    ''' One namefile link for each monograph PDF held.
    ''' </summary>
    Private Function PaginaMonografie() As String
        Dim collegamenti = Directory.GetFiles(Path.Combine(Dati, "monografie"), "*.pdf").Select(Function(f) String.Format("<a href=""/monografie/pdf?namefile={0}"">{0}</a><br>", Path.GetFileNameWithoutExtension(f)))
        Return "<html><body>" & String.Join("", collegamenti) & "</body></html>"
    End Function

End Module
