Module MainModule

    ''' <summary>
    ''' The nine DXF scales, in the order of EspoDXF's Select Case (index = case).
    ''' </summary>
    Public ReadOnly ScaleDXF As String() = {"1:500", "1:1000", "1:2000", "1:2500", "1:4000", "1:5000", "1:10000", "1:20000", "1:25000"}

    ''' <summary>
    ''' The text of the page at url, or "False" when it can't be had.
    ''' </summary>
    Function Scarica(url As String) As String
        Try
            Using client As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                Return client.DownloadString(url)
            End Using
        Catch ex As Exception
            Return "False"
        End Try
    End Function

    ''' <summary>
    ''' Comuni.dat beside the program as a table: Sigla, Comune, Provincia, Regione, Codice, Lat0, Lon0.
    ''' </summary>
    Function TabellaComuni() As DataTable
        Dim tabella As New DataTable
        For Each colonna In {"Sigla", "Comune", "Provincia", "Regione", "Codice", "Lat0", "Lon0"}
            tabella.Columns.Add(colonna)
        Next
        For Each linea In IO.File.ReadAllLines(Application.StartupPath & "\Comuni.dat", Text.Encoding.UTF8)
            If linea.Trim <> "" Then tabella.Rows.Add(linea.Split(";"c))
        Next
        Return tabella
    End Function

    ''' <summary>
    ''' The distinct provinces of Comuni.dat: Sigla, Provincia, Regione.
    ''' </summary>
    Function TabellaProvince() As DataTable
        Dim comuni As DataView = TabellaComuni().DefaultView
        comuni.Sort = "Provincia"
        Return comuni.ToTable(True, "Sigla", "Provincia", "Regione")
    End Function

    ''' <summary>
    ''' Latitude and longitude in degrees of a point given in the commune's cadastral (Cassini-Soldner)
    ''' system, whose origin Lat0 and Lon0 are written as "degrees minutes seconds".
    ''' </summary>
    Function CoordinateGeografiche(Nord As Double, Est As Double, Lat0Gms As String, Lon0Gms As String) As Double()
        Dim lat() = Array.ConvertAll(Lat0Gms.Split(" "c), Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture))
        Dim lon() = Array.ConvertAll(Lon0Gms.Split(" "c), Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture))
        ellissoide = "bessel"
        Lat0 = Fnstor(lat(0), lat(1), lat(2))
        Lon0 = Fnstor(lon(0), lon(1), lon(2))
        CentralLatitude = Lat0
        FalsaorigineEst = 0
        deltageo = 1
        deltalfa = 0
        Moduli(Est)
        Rettopol(Nord, Est)
        Progeo1()
        Return {LatP * 180 / Math.PI, LonP * 180 / Math.PI}
    End Function

End Module
