<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmProvComuni
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ComuniDataGridView = New System.Windows.Forms.DataGridView()
        CType(Me.ComuniDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComuniDataGridView
        '
        Me.ComuniDataGridView.AllowUserToAddRows = False
        Me.ComuniDataGridView.AllowUserToDeleteRows = False
        Me.ComuniDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ComuniDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ComuniDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComuniDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.ComuniDataGridView.Name = "ComuniDataGridView"
        Me.ComuniDataGridView.ReadOnly = True
        Me.ComuniDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ComuniDataGridView.Size = New System.Drawing.Size(684, 461)
        Me.ComuniDataGridView.TabIndex = 0
        '
        'FrmProvComuni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 461)
        Me.Controls.Add(Me.ComuniDataGridView)
        Me.Name = "FrmProvComuni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Province e comuni"
        CType(Me.ComuniDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ComuniDataGridView As System.Windows.Forms.DataGridView
End Class
