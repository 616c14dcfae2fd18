Partial Class FrmMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents NomePF1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomePF2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ScartoQM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Libretto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DiffDist As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EsitoToll As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComuneMisToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComuneMisToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents AggiornaLinkToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UtilitaToolStripButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CalcoloTolleranzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiornaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ProvincieToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DistPFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiornaToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CodComuneColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FoglioColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PFColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NordColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Quota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuotaColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AttendColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescrColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataAggColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrigineColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CasualeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KmlToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSCScalaDXF As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TSLScalaDXF As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBImportaMono As System.Windows.Forms.ToolStripButton
    Friend WithEvents AggiornaArchiviPregeoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurazionePregeoconfigToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
