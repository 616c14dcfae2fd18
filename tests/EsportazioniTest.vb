Imports System.IO

<Collection("Programma")>
Public Class EsportazioniTest

    Private ReadOnly Ambiente As Ambiente

    Public Sub New(ambiente As Ambiente)
        Me.Ambiente = ambiente
        ' RipristinaArchivi runs before each Fact, because xUnit creates a new instance per test.
        ambiente.RipristinaArchivi()
    End Sub

    <Fact>
    Public Sub IlKmlPonePFNelPostoCheDiceLaGeodesia()
        Dim kml = Path.Combine(Ambiente.Cartelle(3), "Ancona-A271.kml")
        Using menu = Elenca()
            ' The commune's rows are replaced with an origin and points 1000 along Nord and along
            ' Est, so the expected positions can be worked out by hand.
            menu.ElencoTAFDataGridView.Rows.Clear()
            menu.ElencoTAFDataGridView.Rows.Add("A271", "0990", "PF90", 0.0, 0.0, "", "", "", "Origine", "", "", "")
            menu.ElencoTAFDataGridView.Rows.Add("A271", "0990", "PF91", 1000.0, 0.0, "", "", "", "Nord", "", "", "")
            menu.ElencoTAFDataGridView.Rows.Add("A271", "0990", "PF92", 0.0, 1000.0, "", "", "", "Est", "", "", "")
            ' With nothing selected, all three rows are still expected in the KML.
            menu.ElencoTAFDataGridView.ClearSelection()
            Using dialoghi As New Dialoghi(Dialoghi.File(kml))
                menu.KmlToolStripButton.PerformClick()
            End Using
        End Using
        Dim ns As XNamespace = "http://www.opengis.net/kml/2.2"
        Dim segni = XDocument.Load(kml).Descendants(ns + "Placemark").ToList
        Assert.Equal({"PF90/0990/A271", "PF91/0990/A271", "PF92/0990/A271"}, segni.Select(Function(s) s.Element(ns + "name").Value))
        ' KML writes longitude, then latitude, with a dot decimal, so parsing uses the invariant
        ' culture.
        Dim punti = segni.Select(Function(s) s.Descendants(ns + "coordinates").Single.Value.Split(","c).Select(Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray).ToList
        Dim lat0 = 43 + 37 / 60.0, lon0 = 13 + 31 / 60.0
        Assert.Equal(lon0, punti(0)(0), 8)
        Assert.Equal(lat0, punti(0)(1), 8)
        ' 1000 m north adds 1000/6367700 radians of latitude, about 0.0089979 degrees, checked to
        ' four decimals.
        Assert.Equal(1000 / 6367700.0 * 180 / Math.PI, punti(1)(1) - lat0, 4)
        Assert.Equal(lon0, punti(1)(0), 6)
        ' 1000 m east is divided by 6388700 times cos(latitude) before converting to degrees, so a
        ' degree of longitude is wider in metres than in radians.
        Assert.Equal(1000 / (6388700.0 * Math.Cos(lat0 * Math.PI / 180)) * 180 / Math.PI, punti(2)(0) - lon0, 4)
        Assert.Equal(lat0, punti(2)(1), 4)
    End Sub

    <Fact>
    Public Sub StampaUnElencoPiuLungoDiUnaPaginaAncheDopoLAnteprima()
        Using menu = Elenca()
            ' Twenty copies of the six rows make 126 rows, which is more than one page.
            For copia = 1 To 20
                For r = 0 To 5
                    menu.ElencoTAFDataGridView.Rows.Add(menu.ElencoTAFDataGridView.Rows(r).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray)
                Next
            Next
            ' The preview controller draws the pages in memory. GetPreviewPageInfo has one entry
            ' per page.
            Dim anteprima As New Printing.PreviewPrintController
            menu.TabellaFiduciali.PrintController = anteprima
            menu.TabellaFiduciali.Print()
            Dim pagine = anteprima.GetPreviewPageInfo.Length
            ' RigaStampa ends at the number of rows printed, 126.
            Assert.Equal(126, menu.RigaStampa)
            Assert.InRange(pagine, 2, 5)
            ' After the preview, Stampa reaches the printer: CUPS's PDF printer writes a new file.
            Dim pdf = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
            ' Files counted before printing, so that one new PDF can be told apart from older
            ' ones.
            Dim prima = If(Directory.Exists(pdf), Directory.GetFiles(pdf).Length, 0)
            Using dialoghi As New Dialoghi()
                menu.StampaPFToolStripMenuItem.PerformClick()
            End Using
            Attendi(Function() Directory.Exists(pdf) AndAlso Directory.GetFiles(pdf).Length > prima)
            Assert.Equal(prima + 1, Directory.GetFiles(pdf).Length)
        End Using
    End Sub

End Class
