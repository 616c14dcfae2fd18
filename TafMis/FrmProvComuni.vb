''' <summary>
''' Shows every row of Comuni.dat in a grid as soon as the form loads.
''' </summary>
Public Class FrmProvComuni

    Private Sub FrmProvComuni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComuniDataGridView.DataSource = TabellaComuni()
    End Sub

End Class
