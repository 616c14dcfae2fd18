<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPreferenze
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
        Me.LblTAF = New System.Windows.Forms.Label()
        Me.TxtTAF = New System.Windows.Forms.TextBox()
        Me.BtnTAF = New System.Windows.Forms.Button()
        Me.LblMisurate = New System.Windows.Forms.Label()
        Me.TxtMisurate = New System.Windows.Forms.TextBox()
        Me.BtnMisurate = New System.Windows.Forms.Button()
        Me.LblPregeo = New System.Windows.Forms.Label()
        Me.TxtPregeo = New System.Windows.Forms.TextBox()
        Me.BtnPregeo = New System.Windows.Forms.Button()
        Me.LblDXF = New System.Windows.Forms.Label()
        Me.TxtDXF = New System.Windows.Forms.TextBox()
        Me.BtnDXF = New System.Windows.Forms.Button()
        Me.LblProgDXF = New System.Windows.Forms.Label()
        Me.TxtProgDXF = New System.Windows.Forms.TextBox()
        Me.BtnProgDXF = New System.Windows.Forms.Button()
        Me.LblLinkArchivi = New System.Windows.Forms.Label()
        Me.TxtLinkArchivi = New System.Windows.Forms.TextBox()
        Me.LblLinkMono = New System.Windows.Forms.Label()
        Me.TxtLinkMono = New System.Windows.Forms.TextBox()
        Me.LblMono = New System.Windows.Forms.Label()
        Me.TxtMono = New System.Windows.Forms.TextBox()
        Me.BtnMono = New System.Windows.Forms.Button()
        Me.LblScala = New System.Windows.Forms.Label()
        Me.CbBScala = New System.Windows.Forms.ComboBox()
        Me.CkBApriDXF = New System.Windows.Forms.CheckBox()
        Me.CkBQuote = New System.Windows.Forms.CheckBox()
        Me.CkBNomi = New System.Windows.Forms.CheckBox()
        Me.CkBDescrizioni = New System.Windows.Forms.CheckBox()
        Me.LblProvincia = New System.Windows.Forms.Label()
        Me.CbBProvincia = New System.Windows.Forms.ComboBox()
        Me.BtnScarica = New System.Windows.Forms.Button()
        Me.BtnSalva = New System.Windows.Forms.Button()
        Me.BtnAnnulla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblTAF
        '
        Me.LblTAF.AutoSize = True
        Me.LblTAF.Location = New System.Drawing.Point(12, 15)
        Me.LblTAF.Name = "LblTAF"
        Me.LblTAF.Size = New System.Drawing.Size(200, 13)
        Me.LblTAF.TabIndex = 0
        Me.LblTAF.Text = "Cartella archivi TAF"
        '
        'TxtTAF
        '
        Me.TxtTAF.Location = New System.Drawing.Point(260, 12)
        Me.TxtTAF.Name = "TxtTAF"
        Me.TxtTAF.Size = New System.Drawing.Size(330, 20)
        Me.TxtTAF.TabIndex = 1
        '
        'BtnTAF
        '
        Me.BtnTAF.Location = New System.Drawing.Point(596, 11)
        Me.BtnTAF.Name = "BtnTAF"
        Me.BtnTAF.Size = New System.Drawing.Size(30, 22)
        Me.BtnTAF.TabIndex = 2
        Me.BtnTAF.Tag = "TxtTAF"
        Me.BtnTAF.Text = "..."
        Me.BtnTAF.UseVisualStyleBackColor = True
        '
        'LblMisurate
        '
        Me.LblMisurate.AutoSize = True
        Me.LblMisurate.Location = New System.Drawing.Point(12, 41)
        Me.LblMisurate.Name = "LblMisurate"
        Me.LblMisurate.Size = New System.Drawing.Size(200, 13)
        Me.LblMisurate.TabIndex = 3
        Me.LblMisurate.Text = "Cartella archivi Misurate"
        '
        'TxtMisurate
        '
        Me.TxtMisurate.Location = New System.Drawing.Point(260, 38)
        Me.TxtMisurate.Name = "TxtMisurate"
        Me.TxtMisurate.Size = New System.Drawing.Size(330, 20)
        Me.TxtMisurate.TabIndex = 4
        '
        'BtnMisurate
        '
        Me.BtnMisurate.Location = New System.Drawing.Point(596, 37)
        Me.BtnMisurate.Name = "BtnMisurate"
        Me.BtnMisurate.Size = New System.Drawing.Size(30, 22)
        Me.BtnMisurate.TabIndex = 5
        Me.BtnMisurate.Tag = "TxtMisurate"
        Me.BtnMisurate.Text = "..."
        Me.BtnMisurate.UseVisualStyleBackColor = True
        '
        'LblPregeo
        '
        Me.LblPregeo.AutoSize = True
        Me.LblPregeo.Location = New System.Drawing.Point(12, 67)
        Me.LblPregeo.Name = "LblPregeo"
        Me.LblPregeo.Size = New System.Drawing.Size(200, 13)
        Me.LblPregeo.TabIndex = 6
        Me.LblPregeo.Text = "Cartella archivi Pregeo"
        '
        'TxtPregeo
        '
        Me.TxtPregeo.Location = New System.Drawing.Point(260, 64)
        Me.TxtPregeo.Name = "TxtPregeo"
        Me.TxtPregeo.Size = New System.Drawing.Size(330, 20)
        Me.TxtPregeo.TabIndex = 7
        '
        'BtnPregeo
        '
        Me.BtnPregeo.Location = New System.Drawing.Point(596, 63)
        Me.BtnPregeo.Name = "BtnPregeo"
        Me.BtnPregeo.Size = New System.Drawing.Size(30, 22)
        Me.BtnPregeo.TabIndex = 8
        Me.BtnPregeo.Tag = "TxtPregeo"
        Me.BtnPregeo.Text = "..."
        Me.BtnPregeo.UseVisualStyleBackColor = True
        '
        'LblDXF
        '
        Me.LblDXF.AutoSize = True
        Me.LblDXF.Location = New System.Drawing.Point(12, 93)
        Me.LblDXF.Name = "LblDXF"
        Me.LblDXF.Size = New System.Drawing.Size(200, 13)
        Me.LblDXF.TabIndex = 9
        Me.LblDXF.Text = "Cartella esportazione DXF e KML"
        '
        'TxtDXF
        '
        Me.TxtDXF.Location = New System.Drawing.Point(260, 90)
        Me.TxtDXF.Name = "TxtDXF"
        Me.TxtDXF.Size = New System.Drawing.Size(330, 20)
        Me.TxtDXF.TabIndex = 10
        '
        'BtnDXF
        '
        Me.BtnDXF.Location = New System.Drawing.Point(596, 89)
        Me.BtnDXF.Name = "BtnDXF"
        Me.BtnDXF.Size = New System.Drawing.Size(30, 22)
        Me.BtnDXF.TabIndex = 11
        Me.BtnDXF.Tag = "TxtDXF"
        Me.BtnDXF.Text = "..."
        Me.BtnDXF.UseVisualStyleBackColor = True
        '
        'LblProgDXF
        '
        Me.LblProgDXF.AutoSize = True
        Me.LblProgDXF.Location = New System.Drawing.Point(12, 119)
        Me.LblProgDXF.Name = "LblProgDXF"
        Me.LblProgDXF.Size = New System.Drawing.Size(200, 13)
        Me.LblProgDXF.TabIndex = 12
        Me.LblProgDXF.Text = "Programma che apre i DXF"
        '
        'TxtProgDXF
        '
        Me.TxtProgDXF.Location = New System.Drawing.Point(260, 116)
        Me.TxtProgDXF.Name = "TxtProgDXF"
        Me.TxtProgDXF.Size = New System.Drawing.Size(330, 20)
        Me.TxtProgDXF.TabIndex = 13
        '
        'BtnProgDXF
        '
        Me.BtnProgDXF.Location = New System.Drawing.Point(596, 115)
        Me.BtnProgDXF.Name = "BtnProgDXF"
        Me.BtnProgDXF.Size = New System.Drawing.Size(30, 22)
        Me.BtnProgDXF.TabIndex = 14
        Me.BtnProgDXF.Tag = "TxtProgDXF"
        Me.BtnProgDXF.Text = "..."
        Me.BtnProgDXF.UseVisualStyleBackColor = True
        '
        'LblLinkArchivi
        '
        Me.LblLinkArchivi.AutoSize = True
        Me.LblLinkArchivi.Location = New System.Drawing.Point(12, 145)
        Me.LblLinkArchivi.Name = "LblLinkArchivi"
        Me.LblLinkArchivi.Size = New System.Drawing.Size(200, 13)
        Me.LblLinkArchivi.TabIndex = 15
        Me.LblLinkArchivi.Text = "Indirizzo download archivi ({0} tipo, {1} sigla)"
        '
        'TxtLinkArchivi
        '
        Me.TxtLinkArchivi.Location = New System.Drawing.Point(260, 142)
        Me.TxtLinkArchivi.Name = "TxtLinkArchivi"
        Me.TxtLinkArchivi.Size = New System.Drawing.Size(366, 20)
        Me.TxtLinkArchivi.TabIndex = 16
        '
        'LblLinkMono
        '
        Me.LblLinkMono.AutoSize = True
        Me.LblLinkMono.Location = New System.Drawing.Point(12, 171)
        Me.LblLinkMono.Name = "LblLinkMono"
        Me.LblLinkMono.Size = New System.Drawing.Size(200, 13)
        Me.LblLinkMono.TabIndex = 18
        Me.LblLinkMono.Text = "Indirizzo monografie ({0} comune, {1} foglio, {2} PF)"
        '
        'TxtLinkMono
        '
        Me.TxtLinkMono.Location = New System.Drawing.Point(260, 168)
        Me.TxtLinkMono.Name = "TxtLinkMono"
        Me.TxtLinkMono.Size = New System.Drawing.Size(366, 20)
        Me.TxtLinkMono.TabIndex = 19
        '
        'LblMono
        '
        Me.LblMono.AutoSize = True
        Me.LblMono.Location = New System.Drawing.Point(12, 197)
        Me.LblMono.Name = "LblMono"
        Me.LblMono.Size = New System.Drawing.Size(200, 13)
        Me.LblMono.TabIndex = 21
        Me.LblMono.Text = "Cartella monografie"
        '
        'TxtMono
        '
        Me.TxtMono.Location = New System.Drawing.Point(260, 194)
        Me.TxtMono.Name = "TxtMono"
        Me.TxtMono.Size = New System.Drawing.Size(330, 20)
        Me.TxtMono.TabIndex = 22
        '
        'BtnMono
        '
        Me.BtnMono.Location = New System.Drawing.Point(596, 193)
        Me.BtnMono.Name = "BtnMono"
        Me.BtnMono.Size = New System.Drawing.Size(30, 22)
        Me.BtnMono.TabIndex = 23
        Me.BtnMono.Tag = "TxtMono"
        Me.BtnMono.Text = "..."
        Me.BtnMono.UseVisualStyleBackColor = True
        '
        'LblScala
        '
        Me.LblScala.AutoSize = True
        Me.LblScala.Location = New System.Drawing.Point(12, 223)
        Me.LblScala.Name = "LblScala"
        Me.LblScala.Size = New System.Drawing.Size(60, 13)
        Me.LblScala.TabIndex = 30
        Me.LblScala.Text = "Scala DXF"
        '
        'CbBScala
        '
        Me.CbBScala.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBScala.Location = New System.Drawing.Point(260, 220)
        Me.CbBScala.Name = "CbBScala"
        Me.CbBScala.Size = New System.Drawing.Size(100, 21)
        Me.CbBScala.TabIndex = 31
        '
        'CkBApriDXF
        '
        Me.CkBApriDXF.AutoSize = True
        Me.CkBApriDXF.Location = New System.Drawing.Point(12, 250)
        Me.CkBApriDXF.Name = "CkBApriDXF"
        Me.CkBApriDXF.Size = New System.Drawing.Size(250, 17)
        Me.CkBApriDXF.TabIndex = 32
        Me.CkBApriDXF.Text = "Apri il DXF con il programma scelto"
        Me.CkBApriDXF.UseVisualStyleBackColor = True
        '
        'CkBQuote
        '
        Me.CkBQuote.AutoSize = True
        Me.CkBQuote.Location = New System.Drawing.Point(312, 250)
        Me.CkBQuote.Name = "CkBQuote"
        Me.CkBQuote.Size = New System.Drawing.Size(250, 17)
        Me.CkBQuote.TabIndex = 33
        Me.CkBQuote.Text = "Esporta le quote"
        Me.CkBQuote.UseVisualStyleBackColor = True
        '
        'CkBNomi
        '
        Me.CkBNomi.AutoSize = True
        Me.CkBNomi.Location = New System.Drawing.Point(12, 274)
        Me.CkBNomi.Name = "CkBNomi"
        Me.CkBNomi.Size = New System.Drawing.Size(250, 17)
        Me.CkBNomi.TabIndex = 34
        Me.CkBNomi.Text = "Esporta i nomi"
        Me.CkBNomi.UseVisualStyleBackColor = True
        '
        'CkBDescrizioni
        '
        Me.CkBDescrizioni.AutoSize = True
        Me.CkBDescrizioni.Location = New System.Drawing.Point(312, 274)
        Me.CkBDescrizioni.Name = "CkBDescrizioni"
        Me.CkBDescrizioni.Size = New System.Drawing.Size(250, 17)
        Me.CkBDescrizioni.TabIndex = 35
        Me.CkBDescrizioni.Text = "Esporta le descrizioni"
        Me.CkBDescrizioni.UseVisualStyleBackColor = True
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.Location = New System.Drawing.Point(12, 313)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(60, 13)
        Me.LblProvincia.TabIndex = 40
        Me.LblProvincia.Text = "Provincia"
        '
        'CbBProvincia
        '
        Me.CbBProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBProvincia.Location = New System.Drawing.Point(260, 310)
        Me.CbBProvincia.Name = "CbBProvincia"
        Me.CbBProvincia.Size = New System.Drawing.Size(200, 21)
        Me.CbBProvincia.TabIndex = 41
        '
        'BtnScarica
        '
        Me.BtnScarica.Location = New System.Drawing.Point(466, 309)
        Me.BtnScarica.Name = "BtnScarica"
        Me.BtnScarica.Size = New System.Drawing.Size(160, 23)
        Me.BtnScarica.TabIndex = 42
        Me.BtnScarica.Text = "Scarica archivi TAF e Misurate"
        Me.BtnScarica.UseVisualStyleBackColor = True
        '
        'BtnSalva
        '
        Me.BtnSalva.Location = New System.Drawing.Point(470, 350)
        Me.BtnSalva.Name = "BtnSalva"
        Me.BtnSalva.Size = New System.Drawing.Size(75, 23)
        Me.BtnSalva.TabIndex = 43
        Me.BtnSalva.Text = "Salva"
        Me.BtnSalva.UseVisualStyleBackColor = True
        '
        'BtnAnnulla
        '
        Me.BtnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnAnnulla.Location = New System.Drawing.Point(551, 350)
        Me.BtnAnnulla.Name = "BtnAnnulla"
        Me.BtnAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.BtnAnnulla.TabIndex = 44
        Me.BtnAnnulla.Text = "Annulla"
        Me.BtnAnnulla.UseVisualStyleBackColor = True
        '
        'FrmPreferenze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 385)
        Me.Controls.Add(Me.LblTAF)
        Me.Controls.Add(Me.TxtTAF)
        Me.Controls.Add(Me.BtnTAF)
        Me.Controls.Add(Me.LblMisurate)
        Me.Controls.Add(Me.TxtMisurate)
        Me.Controls.Add(Me.BtnMisurate)
        Me.Controls.Add(Me.LblPregeo)
        Me.Controls.Add(Me.TxtPregeo)
        Me.Controls.Add(Me.BtnPregeo)
        Me.Controls.Add(Me.LblDXF)
        Me.Controls.Add(Me.TxtDXF)
        Me.Controls.Add(Me.BtnDXF)
        Me.Controls.Add(Me.LblProgDXF)
        Me.Controls.Add(Me.TxtProgDXF)
        Me.Controls.Add(Me.BtnProgDXF)
        Me.Controls.Add(Me.LblLinkArchivi)
        Me.Controls.Add(Me.TxtLinkArchivi)
        Me.Controls.Add(Me.LblLinkMono)
        Me.Controls.Add(Me.TxtLinkMono)
        Me.Controls.Add(Me.LblMono)
        Me.Controls.Add(Me.TxtMono)
        Me.Controls.Add(Me.BtnMono)
        Me.Controls.Add(Me.LblScala)
        Me.Controls.Add(Me.CbBScala)
        Me.Controls.Add(Me.CkBApriDXF)
        Me.Controls.Add(Me.CkBQuote)
        Me.Controls.Add(Me.CkBNomi)
        Me.Controls.Add(Me.CkBDescrizioni)
        Me.Controls.Add(Me.LblProvincia)
        Me.Controls.Add(Me.CbBProvincia)
        Me.Controls.Add(Me.BtnScarica)
        Me.Controls.Add(Me.BtnSalva)
        Me.Controls.Add(Me.BtnAnnulla)
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.CancelButton = Me.BtnAnnulla
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPreferenze"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferenze"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblTAF As System.Windows.Forms.Label
    Friend WithEvents TxtTAF As System.Windows.Forms.TextBox
    Friend WithEvents BtnTAF As System.Windows.Forms.Button
    Friend WithEvents LblMisurate As System.Windows.Forms.Label
    Friend WithEvents TxtMisurate As System.Windows.Forms.TextBox
    Friend WithEvents BtnMisurate As System.Windows.Forms.Button
    Friend WithEvents LblPregeo As System.Windows.Forms.Label
    Friend WithEvents TxtPregeo As System.Windows.Forms.TextBox
    Friend WithEvents BtnPregeo As System.Windows.Forms.Button
    Friend WithEvents LblDXF As System.Windows.Forms.Label
    Friend WithEvents TxtDXF As System.Windows.Forms.TextBox
    Friend WithEvents BtnDXF As System.Windows.Forms.Button
    Friend WithEvents LblProgDXF As System.Windows.Forms.Label
    Friend WithEvents TxtProgDXF As System.Windows.Forms.TextBox
    Friend WithEvents BtnProgDXF As System.Windows.Forms.Button
    Friend WithEvents LblLinkArchivi As System.Windows.Forms.Label
    Friend WithEvents TxtLinkArchivi As System.Windows.Forms.TextBox
    Friend WithEvents LblLinkMono As System.Windows.Forms.Label
    Friend WithEvents TxtLinkMono As System.Windows.Forms.TextBox
    Friend WithEvents LblMono As System.Windows.Forms.Label
    Friend WithEvents TxtMono As System.Windows.Forms.TextBox
    Friend WithEvents BtnMono As System.Windows.Forms.Button
    Friend WithEvents LblScala As System.Windows.Forms.Label
    Friend WithEvents CbBScala As System.Windows.Forms.ComboBox
    Friend WithEvents CkBApriDXF As System.Windows.Forms.CheckBox
    Friend WithEvents CkBQuote As System.Windows.Forms.CheckBox
    Friend WithEvents CkBNomi As System.Windows.Forms.CheckBox
    Friend WithEvents CkBDescrizioni As System.Windows.Forms.CheckBox
    Friend WithEvents LblProvincia As System.Windows.Forms.Label
    Friend WithEvents CbBProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents BtnScarica As System.Windows.Forms.Button
    Friend WithEvents BtnSalva As System.Windows.Forms.Button
    Friend WithEvents BtnAnnulla As System.Windows.Forms.Button
End Class
