<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTolleranza
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTolleranza))
        Me.ZonaComboBox = New System.Windows.Forms.ComboBox()
        Me.ZoneLabel = New System.Windows.Forms.Label()
        Me.DatiCalcoloGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SegnoLabel = New System.Windows.Forms.Label()
        Me.DiffTextBox = New System.Windows.Forms.TextBox()
        Me.EsitoTextBox = New System.Windows.Forms.TextBox()
        Me.TolleTextBox = New System.Windows.Forms.TextBox()
        Me.TolleAmmLabel = New System.Windows.Forms.Label()
        Me.DistMisurataTextBox = New System.Windows.Forms.TextBox()
        Me.DistanzaMLabel = New System.Windows.Forms.Label()
        Me.DistRilevataTextBox = New System.Windows.Forms.TextBox()
        Me.DistanzaRLabel = New System.Windows.Forms.Label()
        Me.CalcolaButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DatiCalcoloGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ZonaComboBox
        '
        Me.ZonaComboBox.CausesValidation = False
        Me.ZonaComboBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZonaComboBox.FormattingEnabled = True
        Me.ZonaComboBox.Items.AddRange(New Object() {"Zone urbane o di espansione urbanistica", "Zone extraurbane pianeggianti o parzialmente ondulate", "Zone extraurbane con terreno sfavorevole"})
        Me.ZonaComboBox.Location = New System.Drawing.Point(12, 25)
        Me.ZonaComboBox.Name = "ZonaComboBox"
        Me.ZonaComboBox.Size = New System.Drawing.Size(268, 21)
        Me.ZonaComboBox.TabIndex = 0
        Me.ZonaComboBox.TabStop = False
        '
        'ZoneLabel
        '
        Me.ZoneLabel.AutoSize = True
        Me.ZoneLabel.Location = New System.Drawing.Point(12, 9)
        Me.ZoneLabel.Name = "ZoneLabel"
        Me.ZoneLabel.Size = New System.Drawing.Size(35, 13)
        Me.ZoneLabel.TabIndex = 0
        Me.ZoneLabel.Text = "Zone:"
        '
        'DatiCalcoloGroupBox
        '
        Me.DatiCalcoloGroupBox.Controls.Add(Me.Label4)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.Label3)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.Label2)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.SegnoLabel)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.DiffTextBox)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.EsitoTextBox)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.TolleTextBox)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.TolleAmmLabel)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.DistMisurataTextBox)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.DistanzaMLabel)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.DistRilevataTextBox)
        Me.DatiCalcoloGroupBox.Controls.Add(Me.DistanzaRLabel)
        Me.DatiCalcoloGroupBox.Location = New System.Drawing.Point(12, 52)
        Me.DatiCalcoloGroupBox.Name = "DatiCalcoloGroupBox"
        Me.DatiCalcoloGroupBox.Size = New System.Drawing.Size(268, 118)
        Me.DatiCalcoloGroupBox.TabIndex = 2
        Me.DatiCalcoloGroupBox.TabStop = False
        Me.DatiCalcoloGroupBox.Text = "Dati di calcolo:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(246, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "m"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(169, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "m"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(246, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "m"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SegnoLabel
        '
        Me.SegnoLabel.AutoSize = True
        Me.SegnoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SegnoLabel.Location = New System.Drawing.Point(175, 68)
        Me.SegnoLabel.Name = "SegnoLabel"
        Me.SegnoLabel.Size = New System.Drawing.Size(0, 13)
        Me.SegnoLabel.TabIndex = 8
        Me.SegnoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DiffTextBox
        '
        Me.DiffTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.DiffTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiffTextBox.ForeColor = System.Drawing.Color.Red
        Me.DiffTextBox.Location = New System.Drawing.Point(199, 65)
        Me.DiffTextBox.Name = "DiffTextBox"
        Me.DiffTextBox.ReadOnly = True
        Me.DiffTextBox.Size = New System.Drawing.Size(41, 20)
        Me.DiffTextBox.TabIndex = 5
        Me.DiffTextBox.TabStop = False
        Me.DiffTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EsitoTextBox
        '
        Me.EsitoTextBox.BackColor = System.Drawing.Color.PapayaWhip
        Me.EsitoTextBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EsitoTextBox.Location = New System.Drawing.Point(6, 91)
        Me.EsitoTextBox.Name = "EsitoTextBox"
        Me.EsitoTextBox.ReadOnly = True
        Me.EsitoTextBox.Size = New System.Drawing.Size(256, 20)
        Me.EsitoTextBox.TabIndex = 6
        Me.EsitoTextBox.TabStop = False
        Me.EsitoTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TolleTextBox
        '
        Me.TolleTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TolleTextBox.Location = New System.Drawing.Point(115, 65)
        Me.TolleTextBox.Name = "TolleTextBox"
        Me.TolleTextBox.ReadOnly = True
        Me.TolleTextBox.Size = New System.Drawing.Size(48, 20)
        Me.TolleTextBox.TabIndex = 4
        Me.TolleTextBox.TabStop = False
        Me.TolleTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TolleAmmLabel
        '
        Me.TolleAmmLabel.AutoSize = True
        Me.TolleAmmLabel.Location = New System.Drawing.Point(6, 68)
        Me.TolleAmmLabel.Name = "TolleAmmLabel"
        Me.TolleAmmLabel.Size = New System.Drawing.Size(59, 13)
        Me.TolleAmmLabel.TabIndex = 4
        Me.TolleAmmLabel.Text = "Tolleranza:"
        Me.TolleAmmLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistMisurataTextBox
        '
        Me.DistMisurataTextBox.Location = New System.Drawing.Point(115, 39)
        Me.DistMisurataTextBox.Name = "DistMisurataTextBox"
        Me.DistMisurataTextBox.Size = New System.Drawing.Size(125, 20)
        Me.DistMisurataTextBox.TabIndex = 2
        Me.DistMisurataTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DistanzaMLabel
        '
        Me.DistanzaMLabel.AutoSize = True
        Me.DistanzaMLabel.Location = New System.Drawing.Point(6, 42)
        Me.DistanzaMLabel.Name = "DistanzaMLabel"
        Me.DistanzaMLabel.Size = New System.Drawing.Size(67, 13)
        Me.DistanzaMLabel.TabIndex = 2
        Me.DistanzaMLabel.Text = "Misurata (D):"
        Me.DistanzaMLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistRilevataTextBox
        '
        Me.DistRilevataTextBox.Location = New System.Drawing.Point(115, 13)
        Me.DistRilevataTextBox.Name = "DistRilevataTextBox"
        Me.DistRilevataTextBox.Size = New System.Drawing.Size(125, 20)
        Me.DistRilevataTextBox.TabIndex = 1
        Me.DistRilevataTextBox.Tag = ""
        Me.DistRilevataTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DistanzaRLabel
        '
        Me.DistanzaRLabel.AutoSize = True
        Me.DistanzaRLabel.Location = New System.Drawing.Point(6, 16)
        Me.DistanzaRLabel.Name = "DistanzaRLabel"
        Me.DistanzaRLabel.Size = New System.Drawing.Size(103, 13)
        Me.DistanzaRLabel.TabIndex = 0
        Me.DistanzaRLabel.Text = "Distanza rilevata (d):"
        Me.DistanzaRLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CalcolaButton
        '
        Me.CalcolaButton.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.CalcolaButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CalcolaButton.Location = New System.Drawing.Point(225, 176)
        Me.CalcolaButton.Name = "CalcolaButton"
        Me.CalcolaButton.Size = New System.Drawing.Size(55, 23)
        Me.CalcolaButton.TabIndex = 3
        Me.CalcolaButton.Text = "Calcola"
        Me.CalcolaButton.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(258, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "m"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tolleranza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(292, 209)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CalcolaButton)
        Me.Controls.Add(Me.DatiCalcoloGroupBox)
        Me.Controls.Add(Me.ZoneLabel)
        Me.Controls.Add(Me.ZonaComboBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tolleranza"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcolo tolleranza"
        Me.DatiCalcoloGroupBox.ResumeLayout(False)
        Me.DatiCalcoloGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ZonaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ZoneLabel As System.Windows.Forms.Label
    Friend WithEvents DatiCalcoloGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents EsitoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TolleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TolleAmmLabel As System.Windows.Forms.Label
    Friend WithEvents DistMisurataTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DistanzaMLabel As System.Windows.Forms.Label
    Friend WithEvents DistRilevataTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DistanzaRLabel As System.Windows.Forms.Label
    Friend WithEvents CalcolaButton As System.Windows.Forms.Button
    Friend WithEvents SegnoLabel As System.Windows.Forms.Label
    Friend WithEvents DiffTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
