''' <summary>
''' Answers, one after another, the modal windows that a command opens while it runs, and keeps what
''' each said (a message box's text, else the window's title).
''' </summary>
Public Class Dialoghi
    Implements IDisposable

    Private ReadOnly Risposte As New Queue(Of Func(Of Form, Boolean))
    Private ReadOnly Gestiti As New List(Of Form)
    Private WithEvents Orologio As New Timer With {.Interval = 100}
    Public ReadOnly Messaggi As New List(Of String)

    ''' <summary>
    ''' Each answer returns True once it has dealt with the window; a window with no answer left
    ''' is closed with OK.
    ''' </summary>
    Public Sub New(ParamArray risposte() As Func(Of Form, Boolean))
        ' As in the program, what a command starts in the background comes back to this thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
        For Each risposta In risposte
            Me.Risposte.Enqueue(risposta)
        Next
        Orologio.Start()
    End Sub

    Private Sub Orologio_Tick(sender As Object, e As EventArgs) Handles Orologio.Tick
        Dim finestra = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If finestra Is Nothing Then Exit Sub
        If Not Gestiti.Contains(finestra) Then
            Gestiti.Add(finestra)
            Dim testo = finestra.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Messaggi.Add(If(testo Is Nothing, finestra.Text, CStr(testo.GetValue(finestra))))
        End If
        If Risposte.Count = 0 Then
            finestra.DialogResult = DialogResult.OK
        ElseIf Risposte.Peek()(finestra) Then
            Risposte.Dequeue()
        End If
    End Sub

    Public Shared Function Premi(risultato As DialogResult) As Func(Of Form, Boolean)
        Return Function(f)
                   f.DialogResult = risultato
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Types the file name into a save or open dialog and confirms it.
    ''' </summary>
    Public Shared Function File(percorso As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim controlli = Tutti(f)
                   controlli.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown AndAlso c.GetType Is GetType(ComboBox)).Text = percorso
                   controlli.OfType(Of Button).First(Function(b) b.Text.Contains("Save") OrElse b.Text.Contains("Open")).PerformClick()
                   Return True
               End Function
    End Function

    Public Shared Function Tutti(contenitore As Control) As List(Of Control)
        Dim elenco As New List(Of Control)
        For Each c As Control In contenitore.Controls
            elenco.Add(c)
            elenco.AddRange(Tutti(c))
        Next
        Return elenco
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Orologio.Dispose()
    End Sub

End Class
