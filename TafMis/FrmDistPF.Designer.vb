<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDistPF
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDistPF))
        Me.DatiPFGroupBox = New System.Windows.Forms.GroupBox()
        Me.NotaAiutoLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CalManCheckBox = New System.Windows.Forms.CheckBox()
        Me.AggButton = New System.Windows.Forms.Button()
        Me.DistanzaTextBox = New System.Windows.Forms.TextBox()
        Me.DistLabel = New System.Windows.Forms.Label()
        Me.NordPF2TextBox = New System.Windows.Forms.TextBox()
        Me.EstPF2TextBox = New System.Windows.Forms.TextBox()
        Me.YPF2Label = New System.Windows.Forms.Label()
        Me.XPF2Label = New System.Windows.Forms.Label()
        Me.CoordPF2Label = New System.Windows.Forms.Label()
        Me.NordPF1TextBox = New System.Windows.Forms.TextBox()
        Me.EstPF1TextBox = New System.Windows.Forms.TextBox()
        Me.YPF1Label = New System.Windows.Forms.Label()
        Me.XPF1Label = New System.Windows.Forms.Label()
        Me.CoordPF1Label = New System.Windows.Forms.Label()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.DatiPFGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'DatiPFGroupBox
        '
        Me.DatiPFGroupBox.Controls.Add(Me.ResetButton)
        Me.DatiPFGroupBox.Controls.Add(Me.NotaAiutoLabel)
        Me.DatiPFGroupBox.Controls.Add(Me.Label4)
        Me.DatiPFGroupBox.Controls.Add(Me.Label3)
        Me.DatiPFGroupBox.Controls.Add(Me.Label1)
        Me.DatiPFGroupBox.Controls.Add(Me.Label2)
        Me.DatiPFGroupBox.Controls.Add(Me.CalManCheckBox)
        Me.DatiPFGroupBox.Controls.Add(Me.AggButton)
        Me.DatiPFGroupBox.Controls.Add(Me.DistanzaTextBox)
        Me.DatiPFGroupBox.Controls.Add(Me.DistLabel)
        Me.DatiPFGroupBox.Controls.Add(Me.NordPF2TextBox)
        Me.DatiPFGroupBox.Controls.Add(Me.EstPF2TextBox)
        Me.DatiPFGroupBox.Controls.Add(Me.YPF2Label)
        Me.DatiPFGroupBox.Controls.Add(Me.XPF2Label)
        Me.DatiPFGroupBox.Controls.Add(Me.CoordPF2Label)
        Me.DatiPFGroupBox.Controls.Add(Me.NordPF1TextBox)
        Me.DatiPFGroupBox.Controls.Add(Me.EstPF1TextBox)
        Me.DatiPFGroupBox.Controls.Add(Me.YPF1Label)
        Me.DatiPFGroupBox.Controls.Add(Me.XPF1Label)
        Me.DatiPFGroupBox.Controls.Add(Me.CoordPF1Label)
        Me.DatiPFGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.DatiPFGroupBox.Name = "DatiPFGroupBox"
        Me.DatiPFGroupBox.Size = New System.Drawing.Size(411, 160)
        Me.DatiPFGroupBox.TabIndex = 0
        Me.DatiPFGroupBox.TabStop = False
        Me.DatiPFGroupBox.Text = "Dati copia punti"
        '
        'NotaAiutoLabel
        '
        Me.NotaAiutoLabel.AutoSize = True
        Me.NotaAiutoLabel.ForeColor = System.Drawing.Color.Blue
        Me.NotaAiutoLabel.Location = New System.Drawing.Point(6, 108)
        Me.NotaAiutoLabel.Name = "NotaAiutoLabel"
        Me.NotaAiutoLabel.Size = New System.Drawing.Size(294, 13)
        Me.NotaAiutoLabel.TabIndex = 15
        Me.NotaAiutoLabel.Text = "Inserire le coordinate di una copia di punti e premere Calcola." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.NotaAiutoLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(381, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "m"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(381, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "m"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(186, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "m"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(186, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "m"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CalManCheckBox
        '
        Me.CalManCheckBox.AutoSize = True
        Me.CalManCheckBox.Location = New System.Drawing.Point(254, 17)
        Me.CalManCheckBox.Name = "CalManCheckBox"
        Me.CalManCheckBox.Size = New System.Drawing.Size(134, 17)
        Me.CalManCheckBox.TabIndex = 5
        Me.CalManCheckBox.Text = "Input  per selezione PF"
        Me.CalManCheckBox.UseVisualStyleBackColor = True
        '
        'AggButton
        '
        Me.AggButton.Location = New System.Drawing.Point(320, 132)
        Me.AggButton.Name = "AggButton"
        Me.AggButton.Size = New System.Drawing.Size(55, 20)
        Me.AggButton.TabIndex = 6
        Me.AggButton.Text = "Calcola"
        Me.AggButton.UseVisualStyleBackColor = True
        '
        'DistanzaTextBox
        '
        Me.DistanzaTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DistanzaTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanzaTextBox.ForeColor = System.Drawing.Color.Red
        Me.DistanzaTextBox.Location = New System.Drawing.Point(61, 132)
        Me.DistanzaTextBox.Name = "DistanzaTextBox"
        Me.DistanzaTextBox.ReadOnly = True
        Me.DistanzaTextBox.Size = New System.Drawing.Size(140, 20)
        Me.DistanzaTextBox.TabIndex = 7
        Me.DistanzaTextBox.TabStop = False
        Me.DistanzaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DistLabel
        '
        Me.DistLabel.AutoSize = True
        Me.DistLabel.Location = New System.Drawing.Point(6, 135)
        Me.DistLabel.Name = "DistLabel"
        Me.DistLabel.Size = New System.Drawing.Size(51, 13)
        Me.DistLabel.TabIndex = 1
        Me.DistLabel.Text = "Distanza:"
        '
        'NordPF2TextBox
        '
        Me.NordPF2TextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NordPF2TextBox.ForeColor = System.Drawing.Color.Blue
        Me.NordPF2TextBox.Location = New System.Drawing.Point(61, 79)
        Me.NordPF2TextBox.Name = "NordPF2TextBox"
        Me.NordPF2TextBox.ReadOnly = True
        Me.NordPF2TextBox.Size = New System.Drawing.Size(121, 20)
        Me.NordPF2TextBox.TabIndex = 3
        Me.NordPF2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EstPF2TextBox
        '
        Me.EstPF2TextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EstPF2TextBox.ForeColor = System.Drawing.Color.Blue
        Me.EstPF2TextBox.Location = New System.Drawing.Point(254, 79)
        Me.EstPF2TextBox.Name = "EstPF2TextBox"
        Me.EstPF2TextBox.ReadOnly = True
        Me.EstPF2TextBox.Size = New System.Drawing.Size(121, 20)
        Me.EstPF2TextBox.TabIndex = 4
        Me.EstPF2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'YPF2Label
        '
        Me.YPF2Label.AutoSize = True
        Me.YPF2Label.Location = New System.Drawing.Point(207, 82)
        Me.YPF2Label.Name = "YPF2Label"
        Me.YPF2Label.Size = New System.Drawing.Size(41, 13)
        Me.YPF2Label.TabIndex = 7
        Me.YPF2Label.Text = "Est (Y):"
        '
        'XPF2Label
        '
        Me.XPF2Label.AutoSize = True
        Me.XPF2Label.Location = New System.Drawing.Point(6, 82)
        Me.XPF2Label.Name = "XPF2Label"
        Me.XPF2Label.Size = New System.Drawing.Size(49, 13)
        Me.XPF2Label.TabIndex = 6
        Me.XPF2Label.Text = "Nord (X):"
        '
        'CoordPF2Label
        '
        Me.CoordPF2Label.AutoSize = True
        Me.CoordPF2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoordPF2Label.ForeColor = System.Drawing.Color.Blue
        Me.CoordPF2Label.Location = New System.Drawing.Point(6, 63)
        Me.CoordPF2Label.Name = "CoordPF2Label"
        Me.CoordPF2Label.Size = New System.Drawing.Size(58, 13)
        Me.CoordPF2Label.TabIndex = 5
        Me.CoordPF2Label.Text = "Coordinate"
        '
        'NordPF1TextBox
        '
        Me.NordPF1TextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NordPF1TextBox.ForeColor = System.Drawing.Color.Blue
        Me.NordPF1TextBox.Location = New System.Drawing.Point(61, 40)
        Me.NordPF1TextBox.Name = "NordPF1TextBox"
        Me.NordPF1TextBox.ReadOnly = True
        Me.NordPF1TextBox.Size = New System.Drawing.Size(121, 20)
        Me.NordPF1TextBox.TabIndex = 1
        Me.NordPF1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EstPF1TextBox
        '
        Me.EstPF1TextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EstPF1TextBox.ForeColor = System.Drawing.Color.Blue
        Me.EstPF1TextBox.Location = New System.Drawing.Point(254, 40)
        Me.EstPF1TextBox.Name = "EstPF1TextBox"
        Me.EstPF1TextBox.ReadOnly = True
        Me.EstPF1TextBox.Size = New System.Drawing.Size(121, 20)
        Me.EstPF1TextBox.TabIndex = 2
        Me.EstPF1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'YPF1Label
        '
        Me.YPF1Label.AutoSize = True
        Me.YPF1Label.Location = New System.Drawing.Point(207, 43)
        Me.YPF1Label.Name = "YPF1Label"
        Me.YPF1Label.Size = New System.Drawing.Size(41, 13)
        Me.YPF1Label.TabIndex = 2
        Me.YPF1Label.Text = "Est (Y):"
        '
        'XPF1Label
        '
        Me.XPF1Label.AutoSize = True
        Me.XPF1Label.Location = New System.Drawing.Point(6, 43)
        Me.XPF1Label.Name = "XPF1Label"
        Me.XPF1Label.Size = New System.Drawing.Size(49, 13)
        Me.XPF1Label.TabIndex = 1
        Me.XPF1Label.Text = "Nord (X):"
        '
        'CoordPF1Label
        '
        Me.CoordPF1Label.AutoSize = True
        Me.CoordPF1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoordPF1Label.ForeColor = System.Drawing.Color.Blue
        Me.CoordPF1Label.Location = New System.Drawing.Point(6, 24)
        Me.CoordPF1Label.Name = "CoordPF1Label"
        Me.CoordPF1Label.Size = New System.Drawing.Size(58, 13)
        Me.CoordPF1Label.TabIndex = 0
        Me.CoordPF1Label.Text = "Coordinate"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(254, 132)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(60, 20)
        Me.ResetButton.TabIndex = 16
        Me.ResetButton.Text = "Reset"
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'DistPF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(434, 181)
        Me.Controls.Add(Me.DatiPFGroupBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DistPF"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Calcolo distanza copia fiduciali"
        Me.TopMost = True
        Me.DatiPFGroupBox.ResumeLayout(False)
        Me.DatiPFGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DatiPFGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents XPF1Label As System.Windows.Forms.Label
    Friend WithEvents CoordPF1Label As System.Windows.Forms.Label
    Friend WithEvents YPF1Label As System.Windows.Forms.Label
    Friend WithEvents NordPF1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EstPF1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NordPF2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EstPF2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents YPF2Label As System.Windows.Forms.Label
    Friend WithEvents XPF2Label As System.Windows.Forms.Label
    Friend WithEvents CoordPF2Label As System.Windows.Forms.Label
    Friend WithEvents AggButton As System.Windows.Forms.Button
    Friend WithEvents DistanzaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DistLabel As System.Windows.Forms.Label
    Friend WithEvents CalManCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NotaAiutoLabel As System.Windows.Forms.Label
    Friend WithEvents ResetButton As System.Windows.Forms.Button
End Class
