' Checks whether a surveyed distance agrees with a measured one within a tolerance that depends on
' the selected zone. Load preselects the first zone. The two distance boxes filter keystrokes and
' reformat their text when focus leaves. The Calcola click then parses both values, takes their
' absolute difference and compares it with CalcolaTolleranza's result, showing both numbers and a
' coloured verdict.
Imports System.ComponentModel
Public Class FrmTolleranza

    Private Sub CalcolaButton_Click(sender As Object, e As EventArgs) Handles CalcolaButton.Click

        Dim DistanzaMisurata As Decimal
        Dim DistanzaRilevata As Decimal
        Dim Differenza As Decimal
        Dim Tolleranza As Decimal
        Dim rientra As Boolean
        ' Both fields are checked before any conversion, so the implicit string-to-Decimal
        ' assignments below only see text that IsNumeric accepted.
        If Not IsNumeric(DistRilevataTextBox.Text) Or Not IsNumeric(DistMisurataTextBox.Text) Then
            MessageBox.Show("Inserire nei rispettivi campi le distanze richieste",
                          "Distanze non valide",
                          MessageBoxButtons.OK)
            DistRilevataTextBox.Focus()
            Exit Sub
        End If

        With Me
            DistanzaRilevata = DistRilevataTextBox.Text
            DistanzaMisurata = DistMisurataTextBox.Text
            ' The difference is absolute, so swapping the two distances gives the same result.
            Differenza = Math.Abs(DistanzaRilevata - DistanzaMisurata)

            Tolleranza = CalcolaTolleranza(ZonaComboBox.SelectedIndex, DistanzaRilevata)
            ' A difference exactly equal to the tolerance counts as within it.
            If Differenza <= Tolleranza Then
                rientra = True
                SegnoLabel.Text = ">"
            Else
                rientra = False
                SegnoLabel.Text = "<"
            End If

            ' The tolerance shows four decimals and the difference two, both with a leading zero,
            ' no parentheses for negatives and digit grouping.
            TolleTextBox.Text = FormatNumber(Tolleranza,
                                             4, TriState.True, TriState.False, TriState.True)
            DiffTextBox.Text = FormatNumber(Differenza,
                                                2, TriState.True, TriState.False, TriState.True)
            If rientra = True Then
                EsitoTextBox.Text = "Distanza rilevata rientra nella tolleranza"
                EsitoTextBox.ForeColor = Color.Black
            Else
                EsitoTextBox.Text = "Attenzione! distanza fuori tolleranza"
                EsitoTextBox.ForeColor = Color.Red
            End If


        End With
        Exit Sub
    End Sub
    ''' <summary>
    ''' Tolerance of a surveyed distance in the zone's index of ZonaComboBox; 0 for no zone.
    ''' </summary>
    Friend Shared Function CalcolaTolleranza(Zona As Integer, DistanzaRilevata As Decimal) As Decimal
        Dim Tolleranza As Decimal
        ' Each zone is linear up to 300 and then a fixed cap a little above the line's value at
        ' 300. For zone 0, 200 gives 0.05 + 0.0013 × 200 = 0.31, and 300 gives 0.44, while 301
        ' gives 0.45. Zones 1 and 2 reach 0.53 and 0.65 at 300 and then jump to 0.55 and 0.7.
        Select Case Zona
            Case 0
                If DistanzaRilevata > 300 Then
                    Tolleranza = 0.45
                Else
                    Tolleranza = 0.05 + 0.0013 * DistanzaRilevata
                End If

            Case 1
                If DistanzaRilevata > 300 Then
                    Tolleranza = 0.55
                Else
                    Tolleranza = 0.05 + 0.0016 * DistanzaRilevata
                End If

            Case 2
                If DistanzaRilevata > 300 Then
                    Tolleranza = 0.7
                Else
                    Tolleranza = 0.05 + 0.002 * DistanzaRilevata
                End If

        End Select
        Return Tolleranza
    End Function

    Private Sub Tolleranza_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Preselecting index 0 means the click handler starts with a zone that CalcolaTolleranza
        ' handles, rather than -1, which would yield a tolerance of 0.
        ZonaComboBox.SelectedIndex = 0
    End Sub

    Friend Sub DistRilevataTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DistRilevataTextBox.KeyPress

        ' Only digits, control keys such as Backspace, and '.' get through. A '.' is stored as ','
        ' so the text carries a comma as its decimal separator.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." Then
            e.Handled = True
        Else
            If e.KeyChar = "." Then
                e.KeyChar = ","
            End If
            e.Handled = False


        End If
    End Sub

    Private Sub DistMisurataTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DistMisurataTextBox.KeyPress

        ' Same key filter as the surveyed-distance box.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) And e.KeyChar <> "." Then
            e.Handled = True
        Else
            If e.KeyChar = "." Then
                e.KeyChar = ","
            End If
            e.Handled = False


        End If
    End Sub

    Private Sub DistRilevataTextBox_Validating(sender As Object, e As CancelEventArgs) Handles DistRilevataTextBox.Validating
        Dim TxtBox As TextBox

        TxtBox = DirectCast(sender, TextBox)

        If Not IsNumeric(TxtBox.Text) Then
            ' Setting Cancel to False lets focus leave a non-numeric field instead of trapping the
            ' user there.
            e.Cancel = False
            Exit Sub
        End If
        ' An empty or unreadable field is left untouched so the click handler's check still catches it.
        ' Otherwise the value is reformatted to three decimals with digit grouping.
        Me.DistRilevataTextBox.Text = FormatNumber(TxtBox.Text,
                                                   3, TriState.UseDefault, TriState.UseDefault, TriState.True)


    End Sub

    ''' <summary>
    ''' Mirrors the surveyed-distance handler: non-numeric text is left as is, and numeric text is
    ''' rewritten to three grouped decimals.
    ''' </summary>
    Private Sub DistMisurataTextBox_Validating(sender As Object, e As CancelEventArgs) Handles DistMisurataTextBox.Validating
        Dim TxtBox As TextBox
        TxtBox = DirectCast(sender, TextBox)
        If Not IsNumeric(TxtBox.Text) Then
            e.Cancel = False
            Exit Sub
        End If
        Me.DistMisurataTextBox.Text = FormatNumber(TxtBox.Text, 3, TriState.UseDefault, TriState.UseDefault, TriState.True)

    End Sub
End Class
