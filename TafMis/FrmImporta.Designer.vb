<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImporta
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
        Me.LblPerTaf = New System.Windows.Forms.Label()
        Me.LblPerMis = New System.Windows.Forms.Label()
        Me.LblTaf = New System.Windows.Forms.Label()
        Me.LblMis = New System.Windows.Forms.Label()
        Me.ProgressBarTaf = New System.Windows.Forms.ProgressBar()
        Me.ProgressBarMis = New System.Windows.Forms.ProgressBar()
        Me.LblNotaFineDownload = New System.Windows.Forms.Label()
        Me.BtuEsci = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblTenT = New System.Windows.Forms.Label()
        Me.LblTentM = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LblPerTaf
        '
        Me.LblPerTaf.AutoSize = True
        Me.LblPerTaf.BackColor = System.Drawing.Color.Transparent
        Me.LblPerTaf.ForeColor = System.Drawing.Color.Blue
        Me.LblPerTaf.Location = New System.Drawing.Point(470, 10)
        Me.LblPerTaf.Name = "LblPerTaf"
        Me.LblPerTaf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPerTaf.Size = New System.Drawing.Size(13, 13)
        Me.LblPerTaf.TabIndex = 3
        Me.LblPerTaf.Text = "0"
        Me.LblPerTaf.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPerMis
        '
        Me.LblPerMis.AutoSize = True
        Me.LblPerMis.BackColor = System.Drawing.Color.Transparent
        Me.LblPerMis.ForeColor = System.Drawing.Color.Blue
        Me.LblPerMis.Location = New System.Drawing.Point(470, 29)
        Me.LblPerMis.Name = "LblPerMis"
        Me.LblPerMis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPerMis.Size = New System.Drawing.Size(13, 13)
        Me.LblPerMis.TabIndex = 6
        Me.LblPerMis.Text = "0"
        Me.LblPerMis.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblTaf
        '
        Me.LblTaf.AutoSize = True
        Me.LblTaf.ForeColor = System.Drawing.Color.Blue
        Me.LblTaf.Location = New System.Drawing.Point(12, 9)
        Me.LblTaf.Name = "LblTaf"
        Me.LblTaf.Size = New System.Drawing.Size(30, 13)
        Me.LblTaf.TabIndex = 1
        Me.LblTaf.Text = "TAF:"
        '
        'LblMis
        '
        Me.LblMis.AutoSize = True
        Me.LblMis.ForeColor = System.Drawing.Color.Blue
        Me.LblMis.Location = New System.Drawing.Point(12, 28)
        Me.LblMis.Name = "LblMis"
        Me.LblMis.Size = New System.Drawing.Size(50, 13)
        Me.LblMis.TabIndex = 4
        Me.LblMis.Text = "Misurate:"
        '
        'ProgressBarTaf
        '
        Me.ProgressBarTaf.Location = New System.Drawing.Point(99, 9)
        Me.ProgressBarTaf.Maximum = 2000000
        Me.ProgressBarTaf.Name = "ProgressBarTaf"
        Me.ProgressBarTaf.Size = New System.Drawing.Size(369, 13)
        Me.ProgressBarTaf.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarTaf.TabIndex = 2
        '
        'ProgressBarMis
        '
        Me.ProgressBarMis.ForeColor = System.Drawing.Color.Red
        Me.ProgressBarMis.Location = New System.Drawing.Point(99, 28)
        Me.ProgressBarMis.Maximum = 12000000
        Me.ProgressBarMis.Name = "ProgressBarMis"
        Me.ProgressBarMis.Size = New System.Drawing.Size(369, 13)
        Me.ProgressBarMis.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarMis.TabIndex = 5
        '
        'LblNotaFineDownload
        '
        Me.LblNotaFineDownload.AutoSize = True
        Me.LblNotaFineDownload.ForeColor = System.Drawing.Color.Black
        Me.LblNotaFineDownload.Location = New System.Drawing.Point(257, 45)
        Me.LblNotaFineDownload.Name = "LblNotaFineDownload"
        Me.LblNotaFineDownload.Size = New System.Drawing.Size(56, 13)
        Me.LblNotaFineDownload.TabIndex = 8
        Me.LblNotaFineDownload.Text = "Attendere!"
        Me.LblNotaFineDownload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtuEsci
        '
        Me.BtuEsci.BackColor = System.Drawing.Color.Transparent
        Me.BtuEsci.Enabled = False
        Me.BtuEsci.FlatAppearance.BorderSize = 0
        Me.BtuEsci.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtuEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtuEsci.ForeColor = System.Drawing.Color.Transparent
        Me.BtuEsci.Location = New System.Drawing.Point(555, 13)
        Me.BtuEsci.Name = "BtuEsci"
        Me.BtuEsci.Size = New System.Drawing.Size(43, 29)
        Me.BtuEsci.TabIndex = 7
        Me.BtuEsci.Text = "Esci"
        Me.BtuEsci.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(524, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "byte"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(524, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "byte"
        '
        'LblTenT
        '
        Me.LblTenT.AutoSize = True
        Me.LblTenT.ForeColor = System.Drawing.Color.Blue
        Me.LblTenT.Location = New System.Drawing.Point(68, 9)
        Me.LblTenT.Name = "LblTenT"
        Me.LblTenT.Size = New System.Drawing.Size(13, 13)
        Me.LblTenT.TabIndex = 11
        Me.LblTenT.Text = "1"
        Me.LblTenT.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblTentM
        '
        Me.LblTentM.AutoSize = True
        Me.LblTentM.ForeColor = System.Drawing.Color.Blue
        Me.LblTentM.Location = New System.Drawing.Point(68, 29)
        Me.LblTentM.Name = "LblTentM"
        Me.LblTentM.Size = New System.Drawing.Size(13, 13)
        Me.LblTentM.TabIndex = 12
        Me.LblTentM.Text = "1"
        Me.LblTentM.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FrmImporta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(604, 63)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblTentM)
        Me.Controls.Add(Me.LblTenT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtuEsci)
        Me.Controls.Add(Me.LblNotaFineDownload)
        Me.Controls.Add(Me.LblPerTaf)
        Me.Controls.Add(Me.LblPerMis)
        Me.Controls.Add(Me.LblTaf)
        Me.Controls.Add(Me.LblMis)
        Me.Controls.Add(Me.ProgressBarTaf)
        Me.Controls.Add(Me.ProgressBarMis)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImporta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblPerTaf As Label
    Friend WithEvents LblPerMis As Label
    Friend WithEvents LblTaf As Label
    Friend WithEvents LblMis As Label
    Friend WithEvents ProgressBarTaf As ProgressBar
    Friend WithEvents ProgressBarMis As ProgressBar
    Friend WithEvents LblNotaFineDownload As Label
    Friend WithEvents BtuEsci As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LblTenT As Label
    Friend WithEvents LblTentM As Label
End Class
