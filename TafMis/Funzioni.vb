' Shared helpers for working with province archive names and portal links, plus a small geodetic
' calculator that passes its results through module-level fields rather than return values.
' NomeArchiviTAF fills Provlink, provfileTAF and provfileMIS from a province name. LinkTafMis
' builds a portal URL from a semicolon-delimited table beside the executable. The geodetic
' routines must run in order: Moduli sets ellipsoid constants and curvature radii, Rettopol turns
' rectangular offsets into a distance and azimuth using those radii, and Progeo1 projects from
' Lat0/Lon0 to LatP/LonP using both. Angles are kept in radians, and Fnstor converts degrees,
' minutes and seconds into that form.
Imports System.IO
Imports System.Management
Imports Microsoft.VisualBasic.FileIO
Imports System.Security.Cryptography
Public Module Funzioni

    Dim dirProgramma As String = Application.StartupPath

    Dim CartDestArch As Object
    Dim dataAggMisD As Date
    Dim Response As MsgBoxResult
    Dim Msg As String, style As MsgBoxStyle, title As String
    Dim CartPregeo As String

    ''' <summary>
    ''' Exact matches get hand-written spellings for the three shared name fields; any other name
    ''' falls to the default branch.
    ''' </summary>
    Sub NomeArchiviTAF(provincia As String)

#Region "Nome archivio TAF e Mister"

        Select Case provincia
            Case "ASCOLI PICENO"
                Provlink = "Ascolipiceno"
                provfileTAF = "ASCOLI PICENO"
                provfileMIS = "Ascolipiceno"

            Case "LA SPEZIA"
                Provlink = "Laspezia"
                provfileTAF = "SPEZIA"
                provfileMIS = "Spezia"

            Case "L'AQUILA"
                Provlink = "Laquila"
                provfileTAF = "AQUILA"
                provfileMIS = "Aquila"

            Case "FORLI'"
                Provlink = "Forli"
                provfileTAF = "FORLI"
                provfileMIS = "Forli"

            Case "PESARO"
                Provlink = "Pesaro"
                provfileTAF = "PESARO E URBINO"
                provfileMIS = "Pesaro"

            Case "VERBANIA"
                Provlink = "Verbania"
                provfileTAF = "VERBANO-CUSIO-OSSOLA"
                provfileMIS = "Verbania"

            Case "MASSA CARRARA" 'Massa carrara
                Provlink = "Massacarrara"
                provfileTAF = "MASSA"
                provfileMIS = "Massa"

            Case "REGGIO EMILIA"
                Provlink = "Reggioemilia"
                provfileTAF = "REGGIO EMILIA"
                provfileMIS = "Reggioemilia"

            Case "VIBO VALENTIA"
                Provlink = "Vibovalentia"
                provfileTAF = "VIBO VALENTIA"
                provfileMIS = "Vibovalentia"

            Case "REGGIO CALABRIA"
                Provlink = "Reggiocalabria"
                provfileTAF = "REGGIO CALABRIA"
                provfileMIS = "Reggiocalabria"

            Case Else

                ' Spaces are removed before ProperCase, so only the first letter is capitalised:
                ' "BOLOGNA" gives Provlink and provfileMIS "Bologna" while provfileTAF keeps
                ' "BOLOGNA".
                Provlink = StrConv(provincia.Replace(" ", ""), VbStrConv.ProperCase)
                provfileTAF = provincia
                provfileMIS = StrConv(provincia.Replace(" ", ""), VbStrConv.ProperCase)
        End Select

#End Region

    End Sub

    ''' <summary>
    ''' Only the exact string "Valle D'aosta" is rewritten, with the space encoded as %20, the
    ''' apostrophe as %27 and a capital A; every other name comes back unchanged.
    ''' </summary>
    Function VerificaRegione(nomeRegione As String) As String

        Select Case nomeRegione
            Case "Valle D'aosta"
                nomeRegione = "Valle%20d%27Aosta"
            Case Else

        End Select
        Return nomeRegione
    End Function

    ''' <summary>
    ''' Scans the table row by row and stops at the first row whose first field equals nomeprov.
    ''' Returns Nothing when no row matches. Fields 1 to 4 of the matching row fill the URL
    ''' placeholders, so that row needs at least five fields.
    ''' </summary>
    Function LinkTafMis(nomeprov As String) As String

        Dim Linkprov As String = Nothing

        Using readerProv As New TextFieldParser(String.Concat(Application.StartupPath, "\", "Link_Catastali_Provincie.dat"))

            readerProv.TextFieldType = FieldType.Delimited
            readerProv.SetDelimiters(";")

            While Not readerProv.EndOfData

                Dim arrayCurrentRowProv() = readerProv.ReadFields()

                If arrayCurrentRowProv(0) = nomeprov Then
                    Select Case nomeprov
                        ' These provinces use a shorter path that ends after the field-1 value,
                        ' with no cr/iur segments.
                        Case "Aosta", "Milano", "Napoli", "Roma", "Torino"
                            Linkprov = String.Format(My.Settings.IndirizzoPortale & "/uffici{0}/-/uffici/uffici_INSTANCE_{1}/" & "dettaglioufficioTerritorio/{2}", arrayCurrentRowProv(4), arrayCurrentRowProv(3), arrayCurrentRowProv(1))
                        Case "Perugia", "Terni"
                            ' Same pattern as the default branch but under an extra /umbria
                            ' segment.
                            Linkprov = String.Format(My.Settings.IndirizzoPortale & "/umbria/uffici{0}/-/uffici/uffici_INSTANCE_{1}/" & "dettagliouffTTerritorio/{2}/cr/{3}/iur/{2}", arrayCurrentRowProv(4), arrayCurrentRowProv(3), arrayCurrentRowProv(1), arrayCurrentRowProv(2), arrayCurrentRowProv(1))
                        Case Else
                            Linkprov = String.Format(My.Settings.IndirizzoPortale & "/uffici{0}/-/uffici/uffici_INSTANCE_{1}/" & "dettagliouffTTerritorio/{2}/cr/{3}/iur/{2}", arrayCurrentRowProv(4), arrayCurrentRowProv(3), arrayCurrentRowProv(1), arrayCurrentRowProv(2), arrayCurrentRowProv(1))
                    End Select

                    Exit While
                End If

            End While

        End Using

        Return Linkprov

    End Function

    ''' <summary>
    ''' Returns False only for "BOLZANO" and "TRENTO"; any other string, including an empty one,
    ''' gives True.
    ''' </summary>
    Function Catastotavolare(provincia As String) As Boolean

        Select Case provincia
            Case "BOLZANO", "TRENTO"
                Return False
            Case Else
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Starts True and turns False only for the listed comune codes inside BRESCIA or VICENZA; a
    ''' code under any other province never changes the result.
    ''' </summary>
    Function Catastotavolarecomuni(provsel As String, codcomune As String) As Boolean

        Dim flagCatastoTavolare = True

        Select Case provsel
            Case "BRESCIA"
                Select Case codcomune
                    Case "E800", "L468"
                        flagCatastoTavolare = False
                    Case Else
                        flagCatastoTavolare = True
                End Select

            Case "VICENZA"
                Select Case codcomune
                    Case "G406"
                        flagCatastoTavolare = False
                    Case Else
                        flagCatastoTavolare = True
                End Select

            Case Else

        End Select

        Return flagCatastoTavolare
    End Function

    ''' <summary>
    ''' The two parts are joined by plain concatenation, so cartarch must already end with a
    ''' directory separator or a different name is checked.
    ''' </summary>
    Function Fileesiste(cartarch As String, nomearch As String) As Boolean
        Return My.Computer.FileSystem.FileExists(cartarch & nomearch)

    End Function

    ''' <summary>
    ''' Reads the whole file into memory and hashes it with MD5. The 16-byte digest becomes a
    ''' 24-character Base64 string, which is upper-cased and returned as Object because no return
    ''' type is declared. Results can be compared only with hashes made by this same function.
    ''' </summary>
    Public Function CalcolaHash(pathfile As String)

        Dim bytPack As Byte() = File.ReadAllBytes(pathfile)
        Dim mProvider As New MD5CryptoServiceProvider
        Dim bytHash As Byte() = mProvider.ComputeHash(bytPack)

        Return UCase(Convert.ToBase64String(bytHash))

    End Function

    ''' <summary>
    ''' Turns a rectangular offset (x, y) into a distance geodetica and an azimuth measured from +x
    ''' toward +y over 0 to 2π, with azideg and azigra giving the same angle in degrees and
    ''' gradians. epsilon is a small correction built from the radii, so Moduli must run first or
    ''' epsilon becomes NaN or infinite. Example: x = 100, y = 100 gives epsilon near 4e-11,
    ''' geodetica about 141.42 and azimut about π/4, so azideg is 45 and azigra is 50.
    ''' </summary>
    Sub Rettopol(x As Double, y As Double)

        epsilon = (Math.Abs(x * y)) / (6 * MeridianRadius * PrimeVerticalRadius)
        geodetica = Math.Pow(y * y + x * x - 2 * epsilon * Math.Abs(x * y), 0.5)


        ' x = 0 is handled here because y / x below would divide by zero. The origin point gets
        ' azimut 0.
        Select Case x

            Case 0 : Select Case y
                Case 0 : azimut = 0
                Case Is > 0 : azimut = 0.5 * Math.PI
                Case Is < 0 : azimut = 1.5 * Math.PI

            End Select

            Case Else

                ' Atan returns only values from -π/2 to π/2, so the quadrant checks below shift
                ' the angle. For x = -100, y = 100 it gives -π/4, and adding π yields 3π/4, or
                ' 135°. When x > 0 and y < 0, adding 2π puts the angle in the fourth quadrant.
                azimut = Math.Atan(y / x + epsilon * (1 + 2 * (y ^ 2 / x ^ 2)))
                If y = 0 And x < 0 Then
                    azimut = azimut + Math.PI
                End If
                If x > 0 And y > 0 Then
                    azimut = azimut
                End If
                If x < 0 And y > 0 Then
                    azimut = Math.PI + azimut
                End If
                If x < 0 And y < 0 Then
                    azimut = Math.PI + azimut
                End If
                If x > 0 And y < 0 Then
                    azimut = 2 * Math.PI + azimut
                End If

        End Select

        azideg = azimut * 180 / Math.PI
        azigra = azimut * 200 / Math.PI
    End Sub

    ''' <summary>
    ''' Recursively deletes every .dis and .taf file under the given folder, bypassing the recycle
    ''' bin and showing only error dialogs; the parameter hides the module field of the same name.
    ''' </summary>
    Sub Cancella_File(CartPregeo As String)
        Dim file As String
        For Each file In My.Computer.FileSystem.GetFiles(CartPregeo, FileIO.SearchOption.SearchAllSubDirectories, "*.dis", "*.taf")

            My.Computer.FileSystem.DeleteFile(file, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)

        Next

    End Sub

    ''' <summary>
    ''' Picks ellipsoid constants from the shared ellissoide field, which must be exactly "bessel",
    ''' "hayford" or "wgs84" in lowercase; any other value keeps the previous constants, which are
    ''' zero before the first valid call. It then derives the meridian and prime vertical radii of
    ''' curvature at CentralLatitude (in radians), which Rettopol and Progeo1 read.
    ''' </summary>
    Sub Moduli(y As Double)

        Select Case ellissoide

            Case "bessel"
                SemiMajorAxis = 6377397.155
                SemiMinorAxis = 6356078.963
                Flattening = 0.0033427731816160996
                scala = 1

            Case "hayford"
                SemiMajorAxis = 6378388
                SemiMinorAxis = 6356911.946
                Flattening = 1 / 297
                scala = 0.9996

            Case "wgs84"
                SemiMajorAxis = 6378137
                SemiMinorAxis = 6356752.314
                Flattening = 0.0033528106646687913
                scala = 0.9996
        End Select


        PolarCurvatureConstant = SemiMajorAxis * SemiMajorAxis * (1 - Flattening) * (1 - Flattening)
        SecondEccentricityTerm = 1 - (PolarCurvatureConstant / (SemiMajorAxis ^ 2))
        EccentricitySquared = (SemiMajorAxis ^ 2 - SemiMinorAxis ^ 2) / (SemiMajorAxis ^ 2)
        ' Denominator holds 1 - e² sin²φ. Its square root serves the prime vertical radius and its
        ' 1.5 power the meridian radius. With wgs84 at CentralLatitude 0 it is 1, so
        ' MeridianRadius = a(1 - e²) ≈ 6,335,439 m and PrimeVerticalRadius = a = 6,378,137 m.
        Denominator = ((Math.Sin(CentralLatitude)) ^ 2)
        Denominator = EccentricitySquared * (Denominator)
        Denominator = 1 - Denominator
        RootTerm = (Denominator) ^ 0.5
        Denominator = (Denominator) ^ 1.5
        Dim raggiemsferico As Double
        raggiemsferico = SemiMajorAxis * (1 - EccentricitySquared)
        MeridianRadius = raggiemsferico / Denominator
        PrimeVerticalRadius = SemiMajorAxis / RootTerm
        ' MeanRadius is the geometric mean of the two radii.
        MeanRadius = (MeridianRadius * PrimeVerticalRadius) ^ 0.5
        ' y is treated as an easting and measured from the false origin FalsaorigineEst.
        EastingOffset = y - FalsaorigineEst
        ScaleCorrection = (1 + (EastingOffset ^ 2 + EastingOffset * EastingOffset + EastingOffset ^ 2) / (6 * MeridianRadius * PrimeVerticalRadius))
        ScaleCorrection = 1 * scala
    End Sub

    ''' <summary>
    ''' Projects from the start point Lat0/Lon0 (in radians) to LatP/LonP, using the distance and
    ''' azimuth left by Rettopol and the radii from Moduli. It changes azimut and geodetica in
    ''' place, adding deltalfa and multiplying by deltageo, so a second call without rerunning
    ''' Rettopol applies those corrections twice.
    ''' </summary>
    Sub Progeo1()

        SecondEccentricityTerm = (SemiMajorAxis * SemiMajorAxis - SemiMinorAxis * SemiMinorAxis) / (SemiMinorAxis * SemiMinorAxis)
        FirstEccentricityTerm = (SemiMajorAxis * SemiMajorAxis - SemiMinorAxis * SemiMinorAxis) / (SemiMajorAxis * SemiMajorAxis)
        azimut = azimut + deltalfa
        geodetica = deltageo * geodetica
        CorrectionA = 1 + 3 * (Math.Tan(Lat0) * Math.Tan(Lat0))
        CorrectionB = geodetica * geodetica * (Math.Sin(azimut) * Math.Sin(azimut)) / (6 * MeridianRadius * MeridianRadius)
        CorrectionC = geodetica * (Math.Tan(Lat0)) / (2 * PrimeVerticalRadius)
        CorrectionD = (Math.Sin(azimut) * Math.Sin(azimut)) + (3 * FirstEccentricityTerm * (Math.Cos(azimut) * Math.Cos(azimut)) * (Math.Cos(Lat0) * Math.Cos(Lat0))) / (1 - FirstEccentricityTerm)
        ' The latitude gain is distance over meridian radius times the cosine of the azimuth,
        ' adjusted by the series terms CorrectionA to CorrectionD, which grow with tan(Lat0) and
        ' with distance.
        LatP = Lat0 + geodetica / MeridianRadius * (Math.Cos(azimut) * (1 - CorrectionB * CorrectionA) - CorrectionC * CorrectionD)
        CrossTermA = Math.Cos(azimut) * Math.Sin(2 * azimut) / MeridianRadius
        CrossTermB = 2 * (Math.Tan(Lat0) * Math.Tan(Lat0)) * Math.Sin(3 * azimut) / PrimeVerticalRadius
        CrossTermC = Math.Sin(2 * azimut) * Math.Tan(Lat0) / 2
        NormalRatio = geodetica / PrimeVerticalRadius
        SixthDistanceTerm = geodetica / 6
        ' The longitude gain divides by N cos(Lat0), so a Lat0 near ±π/2 makes it grow without
        ' bound.
        LongitudeFactor = geodetica / (PrimeVerticalRadius * Math.Cos(Lat0))
        LonP = Lon0 + LongitudeFactor * (Math.Sin(azimut) + NormalRatio * (CrossTermC + SixthDistanceTerm * (CrossTermA + CrossTermB)))
    End Sub
#Region "Funzioni da trasformata di Gauss a UTM"


    ''' <summary>
    ''' Shared working state for the geodetic routines; every angle here is in radians except azideg
    ''' and azigra.
    ''' </summary>
    Friend MeridianRadius, PrimeVerticalRadius, MeanRadius, epsilon, geodetica, azimut, deltageo, deltalfa, PolarCurvatureConstant,
        EastingOffset, EccentricitySquared, RootTerm, Denominator, azideg, azigra, FirstEccentricityTerm, SecondEccentricityTerm, SemiMajorAxis, SemiMinorAxis, Flattening, scala, FalsaorigineEst, FalsaorigineNord, ScaleCorrection, CentralLatitude As Double

    Friend ellissoide, fuso, riga, StringName, Descrizione, LatPoint, LonPoint As String
    ''' <summary>
    ''' Lat0/Lon0 is the known starting point and LatP/LonP the result written by Progeo1.
    ''' </summary>
    Friend Lat0, Lon0, LatP, LonP As Double

    ''' <summary>
    ''' Filled by NomeArchiviTAF together with Provlink.
    ''' </summary>
    Public provfileTAF, provfileMIS As String

    Friend CorrectionA, CorrectionB, CorrectionC, CorrectionD, CrossTermA, CrossTermB, CrossTermC, NormalRatio, SixthDistanceTerm, LongitudeFactor As Double

    Public Provlink As String

    ''' <summary>
    ''' Converts degrees, minutes and seconds to radians: 45, 30, 0 gives (0.25 + 0.002778)π ≈
    ''' 0.79412.
    ''' </summary>
    Function Fnstor(i1 As Double, i2 As Double, i3 As Double)

#Disable Warning BC42016 ' Conversione da "Double" a "Object".
        Return (i1 / 180 + i2 / 10800 + i3 / 648000) * Math.PI

#Enable Warning BC42016 ' Conversione da "Double" a "Object".
    End Function

    ''' <summary>
    ''' Inverse hyperbolic tangent, computed as half of ln((1+x)/(1-x)); defined only for -1 &lt; x
    ''' &lt; 1.
    ''' </summary>
    Function Fnath(x As Double)

#Disable Warning BC42016 ' Conversione da "Double" a "Object".
        Return (Math.Log((1 + x) / (1 - x))) / 2

#Enable Warning BC42016 ' Conversione da "Double" a "Object".
    End Function

    ''' <summary>
    ''' Hyperbolic sine from its exponential definition.
    ''' </summary>
    Function ComputeSinh(x As Double)

#Disable Warning BC42016 ' Conversione da "Double" a "Object".
        Return (Math.Exp(x) - (Math.Exp(-x))) / 2

#Enable Warning BC42016 ' Conversione da "Double" a "Object".
    End Function

    ''' <summary>
    ''' Arcsine computed as atan(x/√(1-x²)). At x = ±1 the Double division gives infinity and the
    ''' result is ±π/2, while |x| &gt; 1 yields NaN.
    ''' </summary>
    Function Fnarcsin(x As Double)

#Disable Warning BC42016 ' Conversione da "Double" a "Object".
        Return (Math.Atan(x / (Math.Sqrt(1 - x * x))))
#Enable Warning BC42016 ' Conversione da "Double" a "Object".

    End Function

#End Region

End Module
