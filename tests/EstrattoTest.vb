Imports System.IO

<Collection("Programma")>
Public Class EstrattoTest

    Private ReadOnly Ambiente As Ambiente
    ''' <summary>
    ''' GetFullPath resolves "..", so the path matches the text the program shows for the open file.
    ''' </summary>
    Private Shared ReadOnly Esempio As String = Path.GetFullPath(Path.Combine(Ambiente.Cartella, "..", "esempi", "A271_0120.emp"))

    Public Sub New(ambiente As Ambiente)
        Me.Ambiente = ambiente
    End Sub

    ''' <summary>
    ''' Tab 2 holds the extract. The open dialog is answered with the sample's path.
    ''' </summary>
    Private Shared Function ApriEstratto() As TafMis.FrmMenu
        Dim menu = Apri()
        menu.TafMisTabControl.SelectTab(2)
        Using dialoghi As New Dialoghi(Dialoghi.File(Esempio))
            menu.TSBAprifile.PerformClick()
        End Using
        Return menu
    End Function

    <Fact>
    Public Sub LeggeLEstrattoNeiSuoiRiquadri()
        Using menu = ApriEstratto()
            Assert.Equal(Esempio, menu.TSTCartFileEMP.Text)
            Assert.Equal({"EMP2026000123", "A271", "0120", "15/12/2026"}, {menu.TxtBCodUnivoco.Text, menu.TxtBCodComune.Text, menu.TxtBFoglio.Text, menu.TxtBData.Text})
            Assert.Equal({"1:2000", "-900.00", "1200.00", "Ancona"}, {menu.TxtBScalaOrig.Text, menu.TxtBInqE.Text, menu.TxtBInqN.Text, menu.TxtZona.Text})
            ' Two PF rows come before the five plain points 101 to 105. Column 2 tells PF from P.
            Assert.Equal({"PF01/0120/A271", "PF02/0120/A271", "101", "102", "103", "104", "105"}, Colonna(menu.DGVFileEMP, 3))
            Assert.Equal({"PF", "PF", "P", "P", "P", "P", "P"}, Colonna(menu.DGVFileEMP, 2))
            Assert.Equal(1250.35, menu.DGVFileEMP.Rows(0).Cells(4).Value)
            Assert.Equal("125 126", menu.DGVFileEMP.Rows(3).Cells(6).Value)
            Assert.Equal({"101-102-103-104", "102-105-103"}, Colonna(menu.DGVElePart, 1))
            ' Each count in column 0 matches the points in column 1: "101-102-103-104" has 4.
            Assert.Equal({"4", "3"}, Colonna(menu.DGVElePart, 0))
            Assert.Equal({"0"}, Colonna(menu.DGVContorni, 3))
            Assert.Equal({"ROSSI MARIO", "BIANCHI ANNA", "VERDI LUCA"}, Colonna(menu.DGVDitta, 3))
            Assert.Equal("ULIVETO", menu.DGVDitta.Rows(2).Cells(9).Value)
            Assert.Equal(120, menu.PicBoxEstratto.Image.Width)
            ' The private click handler is called through reflection for row 1, PF02, whose
            ' description fills the box.
            menu.GetType.GetMethod("DGVFileEMP_CellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(menu, {menu.DGVFileEMP, New DataGridViewCellEventArgs(0, 1)})
            Assert.Equal("Palo linea elettrica", menu.TxtBoxDescrizione.Text)

            menu.DistPFToolStripMenuItem.PerformClick()
            Dim distanza = Application.OpenForms.OfType(Of TafMis.FrmDistPF).Single
            ' Rows 2 and 3 are points 101 and 102. With CalMan checked, AggButton measures between
            ' the selected rows, giving 89,443.
            Seleziona(menu.DGVFileEMP, 2, 3)
            distanza.CalManCheckBox.Checked = True
            distanza.AggButton.PerformClick()
            Assert.Equal("89,443", distanza.DistanzaTextBox.Text)
            distanza.Close()
        End Using
    End Sub

    <Fact>
    Public Sub EsportaInDXFCiòCheSiSceglie()
        Dim dxf = Path.Combine(Ambiente.Cartelle(3), "estratto.dxf")
        Using menu = ApriEstratto()
            ' esporta deletes the old file so CoppieDXF reads only fresh output. It then counts
            ' entities by their code 0 names.
            Dim esporta = Function(scelta As RadioButton) As Integer()
                              scelta.Checked = True
                              File.Delete(dxf)
                              Using dialoghi As New Dialoghi(Dialoghi.File(dxf))
                                  menu.TSBEsportaDXF.PerformClick()
                              End Using
                              Dim coppie = CoppieDXF(dxf)
                              Dim conta = Function(entita As String) coppie.Where(Function(c) c.Codice = "0" AndAlso c.Valore = entita).Count()
                              Return {conta("POINT"), conta("TEXT"), conta("POLYLINE"), conta("VERTEX"), conta("SEQEND")}
                          End Function
            menu.CkBDescrp.Checked = True
            menu.TSBDeseleziona.PerformClick()
            ' With descriptions on and nothing selected, all 7 points are exported, each with two
            ' texts.
            Assert.Equal({7, 14, 0, 0, 0}, esporta(menu.RBDesPunti))
            menu.CkBDescrp.Checked = False
            Seleziona(menu.DGVFileEMP, 0, 1)
            Assert.Equal({2, 2, 0, 0, 0}, esporta(menu.RBDesPunti))
            ' The two parcels give one POLYLINE each, closed by a SEQEND. Their 4 and 3 vertices
            ' make 7.
            Assert.Equal({0, 0, 2, 7, 2}, esporta(menu.RBDesPart))
            Assert.Equal({0, 0, 1, 5, 1}, esporta(menu.RBDesContorni))
            ' Tutto adds the selected points to the parcels and the contour: 2+1 polylines and 7+5
            ' vertices.
            Assert.Equal({2, 2, 3, 12, 3}, esporta(menu.RBDesTutto))
            Seleziona(menu.DGVDitta, 1)
            Assert.Equal({0, 0, 1, 3, 1}, esporta(menu.RBDesDitta))
            menu.RBDesPunti.Checked = True
            File.Delete(dxf)
            Using dialoghi As New Dialoghi(Dialoghi.File(dxf))
                ' ButDesDitta selects the Ditta choice itself, as the assertion after it shows,
                ' and then exports.
                menu.ButDesDitta.PerformClick()
            End Using
            Assert.True(menu.RBDesDitta.Checked)
            ' After the first code 10 and code 20 values are skipped, the three X,Y pairs of the
            ' exported polyline remain in order.
            Assert.Equal({"-720", "1340", "-650", "1380", "-690", "1280"}, CoppieDXF(dxf).Where(Function(c) c.Codice = "10" Or c.Codice = "20").Skip(2).Select(Function(c) c.Valore))
        End Using
    End Sub

End Class
