''' <summary>
''' Entry point: shows the update form modally only when exactly one TafMis process is running.
''' </summary>
Public Module ModuleMain

    Private FrmAggiornamento As FrmAutoAggiornamento
    Public Sub Main()
        ' With zero or several matching processes, Main returns without showing anything.
        If Diagnostics.Process.GetProcessesByName("TafMis", My.Computer.Name).Length = 1 Then
            Dim frm As New FrmAutoAggiornamento
            frm.ShowDialog()
        End If
    End Sub

End Module
