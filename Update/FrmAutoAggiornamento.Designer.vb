<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAutoAggiornamento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAutoAggiornamento))
        Me.NotaAggTextBox = New System.Windows.Forms.TextBox()
        Me.ElencoAggGroupBox = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkTMCheckBox = New System.Windows.Forms.CheckBox()
        Me.VerLinkTMULabel = New System.Windows.Forms.Label()
        Me.VerLinkTMALabel = New System.Windows.Forms.Label()
        Me.LinkTMProgressBar = New System.Windows.Forms.ProgressBar()
        Me.LinkTMIncLabel = New System.Windows.Forms.Label()
        Me.DxfGroupBox = New System.Windows.Forms.GroupBox()
        Me.DXFCheckBox = New System.Windows.Forms.CheckBox()
        Me.VerDXFULabel = New System.Windows.Forms.Label()
        Me.VerDXFALabel = New System.Windows.Forms.Label()
        Me.DXFProgressBar = New System.Windows.Forms.ProgressBar()
        Me.DXFIncLabel = New System.Windows.Forms.Label()
        Me.EsciButton = New System.Windows.Forms.Button()
        Me.UpdateGroupBox = New System.Windows.Forms.GroupBox()
        Me.UpDateCheckBox = New System.Windows.Forms.CheckBox()
        Me.UpdateProgressBar = New System.Windows.Forms.ProgressBar()
        Me.UpdateLabel = New System.Windows.Forms.Label()
        Me.VerUPALabel = New System.Windows.Forms.Label()
        Me.VerUPULabel = New System.Windows.Forms.Label()
        Me.AvviaButton = New System.Windows.Forms.Button()
        Me.TafmisGroupBox = New System.Windows.Forms.GroupBox()
        Me.EXEProgressBar = New System.Windows.Forms.ProgressBar()
        Me.VerTMULabel = New System.Windows.Forms.Label()
        Me.VerTMALabel = New System.Windows.Forms.Label()
        Me.EXEIncLabel = New System.Windows.Forms.Label()
        Me.EXECheckBox = New System.Windows.Forms.CheckBox()
        Me.ApreSoftwareCheckBox = New System.Windows.Forms.CheckBox()
        Me.IntestazioniGroupBox = New System.Windows.Forms.GroupBox()
        Me.lblTitVerU = New System.Windows.Forms.Label()
        Me.lblTitVerA = New System.Windows.Forms.Label()
        Me.lblTitPerc = New System.Windows.Forms.Label()
        Me.lblTitAvan = New System.Windows.Forms.Label()
        Me.lblTitModuli = New System.Windows.Forms.Label()
        Me.ElencoAggGroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.DxfGroupBox.SuspendLayout()
        Me.UpdateGroupBox.SuspendLayout()
        Me.TafmisGroupBox.SuspendLayout()
        Me.IntestazioniGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotaAggTextBox
        '
        Me.NotaAggTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.NotaAggTextBox.ForeColor = System.Drawing.Color.Blue
        Me.NotaAggTextBox.Location = New System.Drawing.Point(12, 12)
        Me.NotaAggTextBox.Multiline = true
        Me.NotaAggTextBox.Name = "NotaAggTextBox"
        Me.NotaAggTextBox.ReadOnly = true
        Me.NotaAggTextBox.Size = New System.Drawing.Size(749, 45)
        Me.NotaAggTextBox.TabIndex = 0
        Me.NotaAggTextBox.TabStop = false
        Me.NotaAggTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ElencoAggGroupBox
        '
        Me.ElencoAggGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ElencoAggGroupBox.Controls.Add(Me.GroupBox1)
        Me.ElencoAggGroupBox.Controls.Add(Me.DxfGroupBox)
        Me.ElencoAggGroupBox.Controls.Add(Me.EsciButton)
        Me.ElencoAggGroupBox.Controls.Add(Me.UpdateGroupBox)
        Me.ElencoAggGroupBox.Controls.Add(Me.AvviaButton)
        Me.ElencoAggGroupBox.Controls.Add(Me.TafmisGroupBox)
        Me.ElencoAggGroupBox.Controls.Add(Me.ApreSoftwareCheckBox)
        Me.ElencoAggGroupBox.Controls.Add(Me.IntestazioniGroupBox)
        Me.ElencoAggGroupBox.Location = New System.Drawing.Point(12, 63)
        Me.ElencoAggGroupBox.Name = "ElencoAggGroupBox"
        Me.ElencoAggGroupBox.Size = New System.Drawing.Size(749, 216)
        Me.ElencoAggGroupBox.TabIndex = 1
        Me.ElencoAggGroupBox.TabStop = false
        Me.ElencoAggGroupBox.Text = "Elenco aggiornamenti disponibili"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LinkTMCheckBox)
        Me.GroupBox1.Controls.Add(Me.VerLinkTMULabel)
        Me.GroupBox1.Controls.Add(Me.VerLinkTMALabel)
        Me.GroupBox1.Controls.Add(Me.LinkTMProgressBar)
        Me.GroupBox1.Controls.Add(Me.LinkTMIncLabel)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 153)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(737, 31)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = false
        '
        'LinkTMCheckBox
        '
        Me.LinkTMCheckBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LinkTMCheckBox.Location = New System.Drawing.Point(14, 10)
        Me.LinkTMCheckBox.Name = "LinkTMCheckBox"
        Me.LinkTMCheckBox.Size = New System.Drawing.Size(162, 17)
        Me.LinkTMCheckBox.TabIndex = 3
        Me.LinkTMCheckBox.Text = "Link_Catastali_Prov....dat"
        Me.LinkTMCheckBox.UseVisualStyleBackColor = true
        '
        'VerLinkTMULabel
        '
        Me.VerLinkTMULabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.VerLinkTMULabel.Location = New System.Drawing.Point(590, 12)
        Me.VerLinkTMULabel.Name = "VerLinkTMULabel"
        Me.VerLinkTMULabel.Size = New System.Drawing.Size(140, 13)
        Me.VerLinkTMULabel.TabIndex = 24
        Me.VerLinkTMULabel.Text = "Label1"
        Me.VerLinkTMULabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VerLinkTMALabel
        '
        Me.VerLinkTMALabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.VerLinkTMALabel.Location = New System.Drawing.Point(450, 12)
        Me.VerLinkTMALabel.Name = "VerLinkTMALabel"
        Me.VerLinkTMALabel.Size = New System.Drawing.Size(140, 13)
        Me.VerLinkTMALabel.TabIndex = 13
        Me.VerLinkTMALabel.Text = "Label1"
        Me.VerLinkTMALabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkTMProgressBar
        '
        Me.LinkTMProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LinkTMProgressBar.ForeColor = System.Drawing.Color.Red
        Me.LinkTMProgressBar.Location = New System.Drawing.Point(182, 13)
        Me.LinkTMProgressBar.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.LinkTMProgressBar.Name = "LinkTMProgressBar"
        Me.LinkTMProgressBar.Size = New System.Drawing.Size(222, 10)
        Me.LinkTMProgressBar.Step = 1
        Me.LinkTMProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.LinkTMProgressBar.TabIndex = 0
        '
        'LinkTMIncLabel
        '
        Me.LinkTMIncLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.LinkTMIncLabel.AutoSize = true
        Me.LinkTMIncLabel.Location = New System.Drawing.Point(410, 9)
        Me.LinkTMIncLabel.Name = "LinkTMIncLabel"
        Me.LinkTMIncLabel.Size = New System.Drawing.Size(21, 13)
        Me.LinkTMIncLabel.TabIndex = 7
        Me.LinkTMIncLabel.Text = "0%"
        Me.LinkTMIncLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DxfGroupBox
        '
        Me.DxfGroupBox.Controls.Add(Me.DXFCheckBox)
        Me.DxfGroupBox.Controls.Add(Me.VerDXFULabel)
        Me.DxfGroupBox.Controls.Add(Me.VerDXFALabel)
        Me.DxfGroupBox.Controls.Add(Me.DXFProgressBar)
        Me.DxfGroupBox.Controls.Add(Me.DXFIncLabel)
        Me.DxfGroupBox.Location = New System.Drawing.Point(6, 116)
        Me.DxfGroupBox.Name = "DxfGroupBox"
        Me.DxfGroupBox.Size = New System.Drawing.Size(737, 31)
        Me.DxfGroupBox.TabIndex = 27
        Me.DxfGroupBox.TabStop = false
        '
        'DXFCheckBox
        '
        Me.DXFCheckBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DXFCheckBox.Location = New System.Drawing.Point(14, 10)
        Me.DXFCheckBox.Name = "DXFCheckBox"
        Me.DXFCheckBox.Size = New System.Drawing.Size(162, 17)
        Me.DXFCheckBox.TabIndex = 3
        Me.DXFCheckBox.Text = "BasePF.dxf"
        Me.DXFCheckBox.UseVisualStyleBackColor = true
        '
        'VerDXFULabel
        '
        Me.VerDXFULabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.VerDXFULabel.Location = New System.Drawing.Point(590, 12)
        Me.VerDXFULabel.Name = "VerDXFULabel"
        Me.VerDXFULabel.Size = New System.Drawing.Size(140, 13)
        Me.VerDXFULabel.TabIndex = 24
        Me.VerDXFULabel.Text = "Label1"
        Me.VerDXFULabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VerDXFALabel
        '
        Me.VerDXFALabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.VerDXFALabel.Location = New System.Drawing.Point(450, 12)
        Me.VerDXFALabel.Name = "VerDXFALabel"
        Me.VerDXFALabel.Size = New System.Drawing.Size(140, 13)
        Me.VerDXFALabel.TabIndex = 13
        Me.VerDXFALabel.Text = "Label1"
        Me.VerDXFALabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DXFProgressBar
        '
        Me.DXFProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DXFProgressBar.ForeColor = System.Drawing.Color.Red
        Me.DXFProgressBar.Location = New System.Drawing.Point(182, 13)
        Me.DXFProgressBar.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.DXFProgressBar.Name = "DXFProgressBar"
        Me.DXFProgressBar.Size = New System.Drawing.Size(222, 10)
        Me.DXFProgressBar.Step = 1
        Me.DXFProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.DXFProgressBar.TabIndex = 0
        '
        'DXFIncLabel
        '
        Me.DXFIncLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DXFIncLabel.AutoSize = true
        Me.DXFIncLabel.Location = New System.Drawing.Point(410, 9)
        Me.DXFIncLabel.Name = "DXFIncLabel"
        Me.DXFIncLabel.Size = New System.Drawing.Size(21, 13)
        Me.DXFIncLabel.TabIndex = 7
        Me.DXFIncLabel.Text = "0%"
        Me.DXFIncLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EsciButton
        '
        Me.EsciButton.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.EsciButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.EsciButton.Location = New System.Drawing.Point(6, 190)
        Me.EsciButton.Name = "EsciButton"
        Me.EsciButton.Size = New System.Drawing.Size(61, 21)
        Me.EsciButton.TabIndex = 6
        Me.EsciButton.Text = "Esci"
        Me.EsciButton.UseVisualStyleBackColor = false
        '
        'UpdateGroupBox
        '
        Me.UpdateGroupBox.Controls.Add(Me.UpDateCheckBox)
        Me.UpdateGroupBox.Controls.Add(Me.UpdateProgressBar)
        Me.UpdateGroupBox.Controls.Add(Me.UpdateLabel)
        Me.UpdateGroupBox.Controls.Add(Me.VerUPALabel)
        Me.UpdateGroupBox.Controls.Add(Me.VerUPULabel)
        Me.UpdateGroupBox.Location = New System.Drawing.Point(6, 85)
        Me.UpdateGroupBox.Name = "UpdateGroupBox"
        Me.UpdateGroupBox.Size = New System.Drawing.Size(737, 31)
        Me.UpdateGroupBox.TabIndex = 27
        Me.UpdateGroupBox.TabStop = false
        '
        'UpDateCheckBox
        '
        Me.UpDateCheckBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.UpDateCheckBox.Location = New System.Drawing.Point(14, 10)
        Me.UpDateCheckBox.Name = "UpDateCheckBox"
        Me.UpDateCheckBox.Size = New System.Drawing.Size(120, 17)
        Me.UpDateCheckBox.TabIndex = 10
        Me.UpDateCheckBox.Text = "Update.exe"
        Me.UpDateCheckBox.UseVisualStyleBackColor = true
        '
        'UpdateProgressBar
        '
        Me.UpdateProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.UpdateProgressBar.ForeColor = System.Drawing.Color.Red
        Me.UpdateProgressBar.Location = New System.Drawing.Point(182, 13)
        Me.UpdateProgressBar.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.UpdateProgressBar.Name = "UpdateProgressBar"
        Me.UpdateProgressBar.Size = New System.Drawing.Size(222, 10)
        Me.UpdateProgressBar.Step = 1
        Me.UpdateProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.UpdateProgressBar.TabIndex = 9
        '
        'UpdateLabel
        '
        Me.UpdateLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.UpdateLabel.AutoSize = true
        Me.UpdateLabel.Location = New System.Drawing.Point(410, 9)
        Me.UpdateLabel.Name = "UpdateLabel"
        Me.UpdateLabel.Size = New System.Drawing.Size(21, 13)
        Me.UpdateLabel.TabIndex = 11
        Me.UpdateLabel.Text = "0%"
        Me.UpdateLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VerUPALabel
        '
        Me.VerUPALabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.VerUPALabel.Location = New System.Drawing.Point(450, 12)
        Me.VerUPALabel.Name = "VerUPALabel"
        Me.VerUPALabel.Size = New System.Drawing.Size(140, 13)
        Me.VerUPALabel.TabIndex = 15
        Me.VerUPALabel.Text = "Label1"
        Me.VerUPALabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VerUPULabel
        '
        Me.VerUPULabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.VerUPULabel.Location = New System.Drawing.Point(590, 12)
        Me.VerUPULabel.Name = "VerUPULabel"
        Me.VerUPULabel.Size = New System.Drawing.Size(140, 13)
        Me.VerUPULabel.TabIndex = 22
        Me.VerUPULabel.Text = "Label1"
        Me.VerUPULabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AvviaButton
        '
        Me.AvviaButton.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.AvviaButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AvviaButton.Location = New System.Drawing.Point(682, 190)
        Me.AvviaButton.Name = "AvviaButton"
        Me.AvviaButton.Size = New System.Drawing.Size(61, 21)
        Me.AvviaButton.TabIndex = 1
        Me.AvviaButton.Text = "Aggiorna"
        Me.AvviaButton.UseVisualStyleBackColor = false
        '
        'TafmisGroupBox
        '
        Me.TafmisGroupBox.Controls.Add(Me.EXEProgressBar)
        Me.TafmisGroupBox.Controls.Add(Me.VerTMULabel)
        Me.TafmisGroupBox.Controls.Add(Me.VerTMALabel)
        Me.TafmisGroupBox.Controls.Add(Me.EXEIncLabel)
        Me.TafmisGroupBox.Controls.Add(Me.EXECheckBox)
        Me.TafmisGroupBox.Location = New System.Drawing.Point(6, 54)
        Me.TafmisGroupBox.Name = "TafmisGroupBox"
        Me.TafmisGroupBox.Size = New System.Drawing.Size(737, 31)
        Me.TafmisGroupBox.TabIndex = 27
        Me.TafmisGroupBox.TabStop = false
        '
        'EXEProgressBar
        '
        Me.EXEProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.EXEProgressBar.ForeColor = System.Drawing.Color.Red
        Me.EXEProgressBar.Location = New System.Drawing.Point(182, 13)
        Me.EXEProgressBar.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.EXEProgressBar.Name = "EXEProgressBar"
        Me.EXEProgressBar.Size = New System.Drawing.Size(222, 10)
        Me.EXEProgressBar.Step = 1
        Me.EXEProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.EXEProgressBar.TabIndex = 0
        '
        'VerTMULabel
        '
        Me.VerTMULabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.VerTMULabel.Location = New System.Drawing.Point(590, 13)
        Me.VerTMULabel.Name = "VerTMULabel"
        Me.VerTMULabel.Size = New System.Drawing.Size(140, 13)
        Me.VerTMULabel.TabIndex = 25
        Me.VerTMULabel.Text = "Label1"
        Me.VerTMULabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VerTMALabel
        '
        Me.VerTMALabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.VerTMALabel.Location = New System.Drawing.Point(450, 12)
        Me.VerTMALabel.Name = "VerTMALabel"
        Me.VerTMALabel.Size = New System.Drawing.Size(140, 13)
        Me.VerTMALabel.TabIndex = 12
        Me.VerTMALabel.Text = "Label1"
        Me.VerTMALabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EXEIncLabel
        '
        Me.EXEIncLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.EXEIncLabel.AutoSize = true
        Me.EXEIncLabel.Location = New System.Drawing.Point(410, 9)
        Me.EXEIncLabel.Name = "EXEIncLabel"
        Me.EXEIncLabel.Size = New System.Drawing.Size(21, 13)
        Me.EXEIncLabel.TabIndex = 6
        Me.EXEIncLabel.Text = "0%"
        Me.EXEIncLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EXECheckBox
        '
        Me.EXECheckBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.EXECheckBox.Location = New System.Drawing.Point(14, 10)
        Me.EXECheckBox.Name = "EXECheckBox"
        Me.EXECheckBox.Size = New System.Drawing.Size(120, 17)
        Me.EXECheckBox.TabIndex = 2
        Me.EXECheckBox.Text = "TafMis.exe"
        Me.EXECheckBox.UseVisualStyleBackColor = true
        '
        'ApreSoftwareCheckBox
        '
        Me.ApreSoftwareCheckBox.AutoSize = true
        Me.ApreSoftwareCheckBox.Location = New System.Drawing.Point(289, 194)
        Me.ApreSoftwareCheckBox.Name = "ApreSoftwareCheckBox"
        Me.ApreSoftwareCheckBox.Size = New System.Drawing.Size(181, 17)
        Me.ApreSoftwareCheckBox.TabIndex = 5
        Me.ApreSoftwareCheckBox.Text = "Apri in software dopo il download"
        Me.ApreSoftwareCheckBox.UseVisualStyleBackColor = true
        '
        'IntestazioniGroupBox
        '
        Me.IntestazioniGroupBox.Controls.Add(Me.lblTitVerU)
        Me.IntestazioniGroupBox.Controls.Add(Me.lblTitVerA)
        Me.IntestazioniGroupBox.Controls.Add(Me.lblTitPerc)
        Me.IntestazioniGroupBox.Controls.Add(Me.lblTitAvan)
        Me.IntestazioniGroupBox.Controls.Add(Me.lblTitModuli)
        Me.IntestazioniGroupBox.Location = New System.Drawing.Point(6, 19)
        Me.IntestazioniGroupBox.Name = "IntestazioniGroupBox"
        Me.IntestazioniGroupBox.Size = New System.Drawing.Size(737, 29)
        Me.IntestazioniGroupBox.TabIndex = 26
        Me.IntestazioniGroupBox.TabStop = false
        '
        'lblTitVerU
        '
        Me.lblTitVerU.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblTitVerU.AutoSize = true
        Me.lblTitVerU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitVerU.ForeColor = System.Drawing.Color.Blue
        Me.lblTitVerU.Location = New System.Drawing.Point(624, 7)
        Me.lblTitVerU.Name = "lblTitVerU"
        Me.lblTitVerU.Size = New System.Drawing.Size(96, 13)
        Me.lblTitVerU.TabIndex = 21
        Me.lblTitVerU.Text = "Nuova versione"
        Me.lblTitVerU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitVerA
        '
        Me.lblTitVerA.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblTitVerA.AutoSize = true
        Me.lblTitVerA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitVerA.ForeColor = System.Drawing.Color.Blue
        Me.lblTitVerA.Location = New System.Drawing.Point(470, 7)
        Me.lblTitVerA.Name = "lblTitVerA"
        Me.lblTitVerA.Size = New System.Drawing.Size(91, 13)
        Me.lblTitVerA.TabIndex = 20
        Me.lblTitVerA.Text = "Vers. installata"
        Me.lblTitVerA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitPerc
        '
        Me.lblTitPerc.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblTitPerc.AutoSize = true
        Me.lblTitPerc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitPerc.ForeColor = System.Drawing.Color.Blue
        Me.lblTitPerc.Location = New System.Drawing.Point(412, 7)
        Me.lblTitPerc.Name = "lblTitPerc"
        Me.lblTitPerc.Size = New System.Drawing.Size(16, 13)
        Me.lblTitPerc.TabIndex = 19
        Me.lblTitPerc.Text = "%"
        Me.lblTitPerc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitAvan
        '
        Me.lblTitAvan.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblTitAvan.AutoSize = true
        Me.lblTitAvan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitAvan.ForeColor = System.Drawing.Color.Blue
        Me.lblTitAvan.Location = New System.Drawing.Point(209, 7)
        Me.lblTitAvan.Name = "lblTitAvan"
        Me.lblTitAvan.Size = New System.Drawing.Size(155, 13)
        Me.lblTitAvan.TabIndex = 17
        Me.lblTitAvan.Text = "Avanzamento di download"
        Me.lblTitAvan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitModuli
        '
        Me.lblTitModuli.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblTitModuli.AutoSize = true
        Me.lblTitModuli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitModuli.ForeColor = System.Drawing.Color.Blue
        Me.lblTitModuli.Location = New System.Drawing.Point(72, 7)
        Me.lblTitModuli.Name = "lblTitModuli"
        Me.lblTitModuli.Size = New System.Drawing.Size(44, 13)
        Me.lblTitModuli.TabIndex = 16
        Me.lblTitModuli.Text = "Moduli"
        Me.lblTitModuli.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmAutoAggiornamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(773, 292)
        Me.Controls.Add(Me.ElencoAggGroupBox)
        Me.Controls.Add(Me.NotaAggTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "FrmAutoAggiornamento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoAggiornamento"
        Me.TopMost = true
        Me.ElencoAggGroupBox.ResumeLayout(false)
        Me.ElencoAggGroupBox.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.DxfGroupBox.ResumeLayout(false)
        Me.DxfGroupBox.PerformLayout
        Me.UpdateGroupBox.ResumeLayout(false)
        Me.UpdateGroupBox.PerformLayout
        Me.TafmisGroupBox.ResumeLayout(false)
        Me.TafmisGroupBox.PerformLayout
        Me.IntestazioniGroupBox.ResumeLayout(false)
        Me.IntestazioniGroupBox.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents NotaAggTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ElencoAggGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AvviaButton As System.Windows.Forms.Button
    Friend WithEvents DXFProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents EXEProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents DXFCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EXECheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EXEIncLabel As System.Windows.Forms.Label
    Friend WithEvents DXFIncLabel As System.Windows.Forms.Label
    Friend WithEvents ApreSoftwareCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UpdateLabel As System.Windows.Forms.Label
    Friend WithEvents UpdateProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents UpDateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EsciButton As System.Windows.Forms.Button
    Friend WithEvents VerUPALabel As System.Windows.Forms.Label
    Friend WithEvents VerDXFALabel As System.Windows.Forms.Label
    Friend WithEvents VerTMALabel As System.Windows.Forms.Label
    Friend WithEvents lblTitModuli As System.Windows.Forms.Label
    Friend WithEvents lblTitAvan As System.Windows.Forms.Label
    Friend WithEvents lblTitPerc As System.Windows.Forms.Label
    Friend WithEvents lblTitVerA As System.Windows.Forms.Label
    Friend WithEvents lblTitVerU As System.Windows.Forms.Label
    Friend WithEvents VerTMULabel As System.Windows.Forms.Label
    Friend WithEvents VerDXFULabel As System.Windows.Forms.Label
    Friend WithEvents VerUPULabel As System.Windows.Forms.Label
    Friend WithEvents DxfGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents UpdateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TafmisGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents IntestazioniGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkTMCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VerLinkTMULabel As System.Windows.Forms.Label
    Friend WithEvents VerLinkTMALabel As System.Windows.Forms.Label
    Friend WithEvents LinkTMProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LinkTMIncLabel As System.Windows.Forms.Label

End Class
