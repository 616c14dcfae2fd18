Partial Class FrmMenu
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ComProvToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpzioniToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AggiornaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StampaToolStripButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TSMIAnteprima = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnteprimaPFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnteprimaMisurateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMIStampa = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampaPFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampeMisurateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostaPaginaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspoDXFToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TSLScalaDXF = New System.Windows.Forms.ToolStripLabel()
        Me.TSCScalaDXF = New System.Windows.Forms.ToolStripComboBox()
        Me.KmlToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.UtilitaToolStripButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CalcoloTolleranzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DistPFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggiornaArchiviPregeoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazionePregeoconfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TSBEsci = New System.Windows.Forms.ToolStripButton()
        Me.UtenteToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.RecordToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NumPFToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SpazioToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NotaToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AggiornaLinkToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PannelloTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TafMisTabControl = New System.Windows.Forms.TabControl()
        Me.TAFTabPage = New System.Windows.Forms.TabPage()
        Me.GestPFToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ProvinciaToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ProvincieToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.AggiornaToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ComuneToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ComuneToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.CodiceComuneToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FiltroToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.SelezioneRicercaToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.ConfermaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeselezionaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TSBImportaMono = New System.Windows.Forms.ToolStripButton()
        Me.RicercaMisurateToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataAggToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.DataAggTAFToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.DataAggMisToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.DataAggMisToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ElencoTAFDataGridView = New System.Windows.Forms.DataGridView()
        Me.CodComuneColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FoglioColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PFColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NordColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuotaColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AttendColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescrColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataAggColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrigineColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CasualeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MisurateTabPage = New System.Windows.Forms.TabPage()
        Me.MisurateToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ComuneMisToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ComuneMisToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.DistanzaToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.DistRilToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ZonaToolStripComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.CalcolaTollToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.PulisceTabMisToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ElencoMisPFDataGridView = New System.Windows.Forms.DataGridView()
        Me.NomePF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomePF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ScartoQM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Libretto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DiffDist = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EsitoToll = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EMPTabPage = New System.Windows.Forms.TabPage()
        Me.EMPToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TSBAprifile = New System.Windows.Forms.ToolStripButton()
        Me.TSLCartFileEMP = New System.Windows.Forms.ToolStripLabel()
        Me.TSTCartFileEMP = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBDeseleziona = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBEsportaDXF = New System.Windows.Forms.ToolStripButton()
        Me.LblCodiceUni = New System.Windows.Forms.Label()
        Me.TxtBCodUnivoco = New System.Windows.Forms.TextBox()
        Me.LblCodFiscTec = New System.Windows.Forms.Label()
        Me.TxtBCodFiscTec = New System.Windows.Forms.TextBox()
        Me.LblTipo = New System.Windows.Forms.Label()
        Me.TxtBTipo = New System.Windows.Forms.TextBox()
        Me.LblProvincia = New System.Windows.Forms.Label()
        Me.TxtBProv = New System.Windows.Forms.TextBox()
        Me.LblCodComune = New System.Windows.Forms.Label()
        Me.TxtBCodComune = New System.Windows.Forms.TextBox()
        Me.LblFoglio = New System.Windows.Forms.Label()
        Me.TxtBFoglio = New System.Windows.Forms.TextBox()
        Me.LblMappali = New System.Windows.Forms.Label()
        Me.TxtBMappali = New System.Windows.Forms.TextBox()
        Me.LblProtocollo = New System.Windows.Forms.Label()
        Me.TxtBProtocollo = New System.Windows.Forms.TextBox()
        Me.LblData = New System.Windows.Forms.Label()
        Me.TxtBData = New System.Windows.Forms.TextBox()
        Me.GBRiga0 = New System.Windows.Forms.GroupBox()
        Me.LblsScalaOrig = New System.Windows.Forms.Label()
        Me.TxtBScalaOrig = New System.Windows.Forms.TextBox()
        Me.LblDistorsione = New System.Windows.Forms.Label()
        Me.TxtBDistors = New System.Windows.Forms.TextBox()
        Me.LblFattS = New System.Windows.Forms.Label()
        Me.TxtBFattS = New System.Windows.Forms.TextBox()
        Me.LblInqE = New System.Windows.Forms.Label()
        Me.TxtBInqE = New System.Windows.Forms.TextBox()
        Me.LblInqN = New System.Windows.Forms.Label()
        Me.TxtBInqN = New System.Windows.Forms.TextBox()
        Me.LblZona = New System.Windows.Forms.Label()
        Me.TxtZona = New System.Windows.Forms.TextBox()
        Me.GBDatiInqu = New System.Windows.Forms.GroupBox()
        Me.LblScala = New System.Windows.Forms.Label()
        Me.CbBScala = New System.Windows.Forms.ComboBox()
        Me.CkBNomep = New System.Windows.Forms.CheckBox()
        Me.CkBDescrp = New System.Windows.Forms.CheckBox()
        Me.RBDesPunti = New System.Windows.Forms.RadioButton()
        Me.RBDesPart = New System.Windows.Forms.RadioButton()
        Me.RBDesContorni = New System.Windows.Forms.RadioButton()
        Me.RBDesDitta = New System.Windows.Forms.RadioButton()
        Me.RBDesTutto = New System.Windows.Forms.RadioButton()
        Me.GBdesRigheTab = New System.Windows.Forms.GroupBox()
        Me.ButDesDitta = New System.Windows.Forms.Button()
        Me.LblNota = New System.Windows.Forms.Label()
        Me.GBopzioniDXF = New System.Windows.Forms.GroupBox()
        Me.DGVFileEMP = New System.Windows.Forms.DataGridView()
        Me.NRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TRiga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TPunto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NPunto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoordN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoordE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Part = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Attend = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Origine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataAgg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Casuale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblDescrizione = New System.Windows.Forms.Label()
        Me.TxtBoxDescrizione = New System.Windows.Forms.TextBox()
        Me.DGVElePart = New System.Windows.Forms.DataGridView()
        Me.Np = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PuntiC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mappale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupGra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GBParticelle = New System.Windows.Forms.GroupBox()
        Me.DGVContorni = New System.Windows.Forms.DataGridView()
        Me.GBContorni = New System.Windows.Forms.GroupBox()
        Me.DGVDitta = New System.Windows.Forms.DataGridView()
        Me.Tcat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Foglio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Particella = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeDitta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodFiscDitta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Titolo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartMapp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Subalterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qualita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Classe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Superficie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SupGraf = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RDom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RAgr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NatS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LblNotaDitta = New System.Windows.Forms.Label()
        Me.GBDitta = New System.Windows.Forms.GroupBox()
        Me.PicBoxEstratto = New System.Windows.Forms.PictureBox()
        Me.LinkLblEstratto = New System.Windows.Forms.LinkLabel()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuToolStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.PannelloTableLayoutPanel.SuspendLayout()
        Me.TafMisTabControl.SuspendLayout()
        Me.TAFTabPage.SuspendLayout()
        Me.GestPFToolStrip.SuspendLayout()
        Me.MisurateTabPage.SuspendLayout()
        Me.MisurateToolStrip.SuspendLayout()
        Me.EMPTabPage.SuspendLayout()
        Me.EMPToolStrip.SuspendLayout()
        Me.GBRiga0.SuspendLayout()
        Me.GBDatiInqu.SuspendLayout()
        Me.GBdesRigheTab.SuspendLayout()
        Me.GBopzioniDXF.SuspendLayout()
        Me.GBParticelle.SuspendLayout()
        Me.GBContorni.SuspendLayout()
        Me.GBDitta.SuspendLayout()
        CType(Me.ElencoTAFDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ElencoMisPFDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVFileEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVElePart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVContorni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVDitta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxEstratto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuToolStrip
        '
        Me.MenuToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComProvToolStripButton, Me.OpzioniToolStripButton, Me.toolStripSeparator, Me.AggiornaToolStripButton, Me.StampaToolStripButton, Me.EspoDXFToolStripButton, Me.TSLScalaDXF, Me.TSCScalaDXF, Me.KmlToolStripButton, Me.ToolStripSeparator8, Me.UtilitaToolStripButton, Me.toolStripSeparator4, Me.InfoToolStripButton, Me.TSBEsci, Me.UtenteToolStripLabel})
        Me.MenuToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuToolStrip.Name = "MenuToolStrip"
        Me.MenuToolStrip.Size = New System.Drawing.Size(1264, 25)
        Me.MenuToolStrip.TabIndex = 0
        Me.MenuToolStrip.Text = "Menu"
        '
        'ComProvToolStripButton
        '
        Me.ComProvToolStripButton.Name = "ComProvToolStripButton"
        Me.ComProvToolStripButton.Text = "Comuni"
        Me.ComProvToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ComProvToolStripButton.ToolTipText = "Elenco province e comuni"
        '
        'OpzioniToolStripButton
        '
        Me.OpzioniToolStripButton.Name = "OpzioniToolStripButton"
        Me.OpzioniToolStripButton.Text = "Opzioni"
        Me.OpzioniToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpzioniToolStripButton.ToolTipText = "Preferenze"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        '
        'AggiornaToolStripButton
        '
        Me.AggiornaToolStripButton.Name = "AggiornaToolStripButton"
        Me.AggiornaToolStripButton.Text = "Aggiorna"
        Me.AggiornaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AggiornaToolStripButton.ToolTipText = "Aggiorna il programma"
        '
        'StampaToolStripButton
        '
        Me.StampaToolStripButton.Name = "StampaToolStripButton"
        Me.StampaToolStripButton.Text = "Stampa"
        Me.StampaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.StampaToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMIAnteprima, Me.TSMIStampa, Me.ImpostaPaginaToolStripMenuItem})
        '
        'TSMIAnteprima
        '
        Me.TSMIAnteprima.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnteprimaPFToolStripMenuItem, Me.AnteprimaMisurateToolStripMenuItem})
        Me.TSMIAnteprima.Name = "TSMIAnteprima"
        Me.TSMIAnteprima.Text = "Anteprima"
        '
        'AnteprimaPFToolStripMenuItem
        '
        Me.AnteprimaPFToolStripMenuItem.Name = "AnteprimaPFToolStripMenuItem"
        Me.AnteprimaPFToolStripMenuItem.Text = "Elenco PF"
        '
        'AnteprimaMisurateToolStripMenuItem
        '
        Me.AnteprimaMisurateToolStripMenuItem.Name = "AnteprimaMisurateToolStripMenuItem"
        Me.AnteprimaMisurateToolStripMenuItem.Text = "Elenco misurate"
        Me.AnteprimaMisurateToolStripMenuItem.Enabled = False
        '
        'TSMIStampa
        '
        Me.TSMIStampa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StampaPFToolStripMenuItem, Me.StampeMisurateToolStripMenuItem})
        Me.TSMIStampa.Name = "TSMIStampa"
        Me.TSMIStampa.Text = "Stampa"
        '
        'StampaPFToolStripMenuItem
        '
        Me.StampaPFToolStripMenuItem.Name = "StampaPFToolStripMenuItem"
        Me.StampaPFToolStripMenuItem.Text = "Elenco PF"
        '
        'StampeMisurateToolStripMenuItem
        '
        Me.StampeMisurateToolStripMenuItem.Name = "StampeMisurateToolStripMenuItem"
        Me.StampeMisurateToolStripMenuItem.Text = "Elenco misurate"
        Me.StampeMisurateToolStripMenuItem.Enabled = False
        '
        'ImpostaPaginaToolStripMenuItem
        '
        Me.ImpostaPaginaToolStripMenuItem.Name = "ImpostaPaginaToolStripMenuItem"
        Me.ImpostaPaginaToolStripMenuItem.Text = "Imposta pagina"
        '
        'EspoDXFToolStripButton
        '
        Me.EspoDXFToolStripButton.Name = "EspoDXFToolStripButton"
        Me.EspoDXFToolStripButton.Text = "DXF"
        Me.EspoDXFToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EspoDXFToolStripButton.ToolTipText = "Esporta i PF in DXF"
        '
        'TSLScalaDXF
        '
        Me.TSLScalaDXF.Name = "TSLScalaDXF"
        Me.TSLScalaDXF.Text = "Scala"
        '
        'TSCScalaDXF
        '
        Me.TSCScalaDXF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSCScalaDXF.Name = "TSCScalaDXF"
        Me.TSCScalaDXF.Size = New System.Drawing.Size(90, 25)
        '
        'KmlToolStripButton
        '
        Me.KmlToolStripButton.Name = "KmlToolStripButton"
        Me.KmlToolStripButton.Text = "KML"
        Me.KmlToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.KmlToolStripButton.ToolTipText = "Esporta i PF in KML"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'UtilitaToolStripButton
        '
        Me.UtilitaToolStripButton.Name = "UtilitaToolStripButton"
        Me.UtilitaToolStripButton.Text = "Utilità"
        Me.UtilitaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.UtilitaToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalcoloTolleranzaToolStripMenuItem, Me.DistPFToolStripMenuItem, Me.AggiornaArchiviPregeoToolStripMenuItem, Me.ConfigurazionePregeoconfigToolStripMenuItem})
        '
        'CalcoloTolleranzaToolStripMenuItem
        '
        Me.CalcoloTolleranzaToolStripMenuItem.Name = "CalcoloTolleranzaToolStripMenuItem"
        Me.CalcoloTolleranzaToolStripMenuItem.Text = "Calcolo tolleranza"
        '
        'DistPFToolStripMenuItem
        '
        Me.DistPFToolStripMenuItem.Name = "DistPFToolStripMenuItem"
        Me.DistPFToolStripMenuItem.Text = "Distanza tra due punti"
        '
        'AggiornaArchiviPregeoToolStripMenuItem
        '
        Me.AggiornaArchiviPregeoToolStripMenuItem.Name = "AggiornaArchiviPregeoToolStripMenuItem"
        Me.AggiornaArchiviPregeoToolStripMenuItem.Text = "Aggiorna archivi Pregeo"
        '
        'ConfigurazionePregeoconfigToolStripMenuItem
        '
        Me.ConfigurazionePregeoconfigToolStripMenuItem.Name = "ConfigurazionePregeoconfigToolStripMenuItem"
        Me.ConfigurazionePregeoconfigToolStripMenuItem.Text = "Configurazione cartella Pregeo"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        '
        'InfoToolStripButton
        '
        Me.InfoToolStripButton.Name = "InfoToolStripButton"
        Me.InfoToolStripButton.Text = "Info"
        Me.InfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.InfoToolStripButton.ToolTipText = "Informazioni"
        '
        'TSBEsci
        '
        Me.TSBEsci.Name = "TSBEsci"
        Me.TSBEsci.Text = "Esci"
        Me.TSBEsci.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBEsci.ToolTipText = "Chiude il programma"
        '
        'UtenteToolStripLabel
        '
        Me.UtenteToolStripLabel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.UtenteToolStripLabel.Name = "UtenteToolStripLabel"
        Me.UtenteToolStripLabel.Text = "Utente"
        Me.UtenteToolStripLabel.ToolTipText = "Preferenze utente"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RecordToolStripStatusLabel, Me.NumPFToolStripStatusLabel, Me.SpazioToolStripStatusLabel, Me.NotaToolStripStatusLabel, Me.AggiornaLinkToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 659)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1264, 22)
        Me.StatusStrip1.TabIndex = 2
        '
        'RecordToolStripStatusLabel
        '
        Me.RecordToolStripStatusLabel.Name = "RecordToolStripStatusLabel"
        Me.RecordToolStripStatusLabel.Text = "0"
        '
        'NumPFToolStripStatusLabel
        '
        Me.NumPFToolStripStatusLabel.Name = "NumPFToolStripStatusLabel"
        Me.NumPFToolStripStatusLabel.Text = "di 0"
        '
        'SpazioToolStripStatusLabel
        '
        Me.SpazioToolStripStatusLabel.Name = "SpazioToolStripStatusLabel"
        Me.SpazioToolStripStatusLabel.Spring = True
        '
        'NotaToolStripStatusLabel
        '
        Me.NotaToolStripStatusLabel.Name = "NotaToolStripStatusLabel"
        Me.NotaToolStripStatusLabel.Text = "Selezionare le righe con Ctrl o Maiusc"
        '
        'AggiornaLinkToolStripStatusLabel
        '
        Me.AggiornaLinkToolStripStatusLabel.IsLink = True
        Me.AggiornaLinkToolStripStatusLabel.Name = "AggiornaLinkToolStripStatusLabel"
        Me.AggiornaLinkToolStripStatusLabel.Text = "Link_Catastali_Provincie.dat mancante: scaricalo"
        Me.AggiornaLinkToolStripStatusLabel.Visible = False
        '
        'PannelloTableLayoutPanel
        '
        Me.PannelloTableLayoutPanel.ColumnCount = 1
        Me.PannelloTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PannelloTableLayoutPanel.Controls.Add(Me.TafMisTabControl, 0, 0)
        Me.PannelloTableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PannelloTableLayoutPanel.Location = New System.Drawing.Point(0, 25)
        Me.PannelloTableLayoutPanel.Name = "PannelloTableLayoutPanel"
        Me.PannelloTableLayoutPanel.RowCount = 1
        Me.PannelloTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.PannelloTableLayoutPanel.Size = New System.Drawing.Size(1264, 634)
        Me.PannelloTableLayoutPanel.TabIndex = 1
        '
        'TafMisTabControl
        '
        Me.TafMisTabControl.Controls.Add(Me.TAFTabPage)
        Me.TafMisTabControl.Controls.Add(Me.MisurateTabPage)
        Me.TafMisTabControl.Controls.Add(Me.EMPTabPage)
        Me.TafMisTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TafMisTabControl.Location = New System.Drawing.Point(3, 3)
        Me.TafMisTabControl.Name = "TafMisTabControl"
        Me.TafMisTabControl.SelectedIndex = 0
        Me.TafMisTabControl.Size = New System.Drawing.Size(1258, 628)
        Me.TafMisTabControl.TabIndex = 0
        '
        'TAFTabPage
        '
        Me.TAFTabPage.Controls.Add(Me.ElencoTAFDataGridView)
        Me.TAFTabPage.Controls.Add(Me.GestPFToolStrip)
        Me.TAFTabPage.Location = New System.Drawing.Point(4, 22)
        Me.TAFTabPage.Name = "TAFTabPage"
        Me.TAFTabPage.Size = New System.Drawing.Size(1250, 602)
        Me.TAFTabPage.TabIndex = 0
        Me.TAFTabPage.Text = "Punti fiduciali (TAF)"
        Me.TAFTabPage.UseVisualStyleBackColor = True
        '
        'GestPFToolStrip
        '
        Me.GestPFToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProvinciaToolStripLabel, Me.ProvincieToolStripComboBox, Me.AggiornaToolStripButton1, Me.ToolStripSeparator1, Me.ComuneToolStripLabel, Me.ComuneToolStripComboBox, Me.CodiceComuneToolStripComboBox, Me.ToolStripSeparator2, Me.FiltroToolStripLabel, Me.SelezioneRicercaToolStripComboBox, Me.ConfermaToolStripButton, Me.ToolStripSeparator5, Me.DeselezionaToolStripButton, Me.TSBImportaMono, Me.RicercaMisurateToolStripButton, Me.ToolStripSeparator3, Me.DataAggToolStripLabel, Me.DataAggTAFToolStripTextBox, Me.DataAggMisToolStripLabel, Me.DataAggMisToolStripTextBox})
        Me.GestPFToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.GestPFToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.GestPFToolStrip.Name = "GestPFToolStrip"
        Me.GestPFToolStrip.Size = New System.Drawing.Size(1250, 25)
        Me.GestPFToolStrip.TabIndex = 0
        '
        'ProvinciaToolStripLabel
        '
        Me.ProvinciaToolStripLabel.Name = "ProvinciaToolStripLabel"
        Me.ProvinciaToolStripLabel.Text = "Provincia"
        '
        'ProvincieToolStripComboBox
        '
        Me.ProvincieToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProvincieToolStripComboBox.Name = "ProvincieToolStripComboBox"
        Me.ProvincieToolStripComboBox.Size = New System.Drawing.Size(140, 25)
        '
        'AggiornaToolStripButton1
        '
        Me.AggiornaToolStripButton1.Name = "AggiornaToolStripButton1"
        Me.AggiornaToolStripButton1.Text = "Scarica archivi"
        Me.AggiornaToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AggiornaToolStripButton1.ToolTipText = "Scarica gli archivi TAF e Misurate della provincia"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ComuneToolStripLabel
        '
        Me.ComuneToolStripLabel.Name = "ComuneToolStripLabel"
        Me.ComuneToolStripLabel.Text = "Comune"
        '
        'ComuneToolStripComboBox
        '
        Me.ComuneToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComuneToolStripComboBox.Name = "ComuneToolStripComboBox"
        Me.ComuneToolStripComboBox.Size = New System.Drawing.Size(160, 25)
        '
        'CodiceComuneToolStripComboBox
        '
        Me.CodiceComuneToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CodiceComuneToolStripComboBox.Name = "CodiceComuneToolStripComboBox"
        Me.CodiceComuneToolStripComboBox.Size = New System.Drawing.Size(60, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'FiltroToolStripLabel
        '
        Me.FiltroToolStripLabel.Name = "FiltroToolStripLabel"
        Me.FiltroToolStripLabel.Text = "Ricerca"
        '
        'SelezioneRicercaToolStripComboBox
        '
        Me.SelezioneRicercaToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelezioneRicercaToolStripComboBox.Name = "SelezioneRicercaToolStripComboBox"
        Me.SelezioneRicercaToolStripComboBox.Size = New System.Drawing.Size(150, 25)
        '
        'ConfermaToolStripButton
        '
        Me.ConfermaToolStripButton.Name = "ConfermaToolStripButton"
        Me.ConfermaToolStripButton.Text = "Conferma"
        Me.ConfermaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ConfermaToolStripButton.ToolTipText = "Elenca i PF"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'DeselezionaToolStripButton
        '
        Me.DeselezionaToolStripButton.Name = "DeselezionaToolStripButton"
        Me.DeselezionaToolStripButton.Text = "Deseleziona"
        Me.DeselezionaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DeselezionaToolStripButton.ToolTipText = "Deseleziona tutti i PF"
        '
        'TSBImportaMono
        '
        Me.TSBImportaMono.Name = "TSBImportaMono"
        Me.TSBImportaMono.Text = "Monografia"
        Me.TSBImportaMono.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBImportaMono.ToolTipText = "Scarica la monografia del PF"
        '
        'RicercaMisurateToolStripButton
        '
        Me.RicercaMisurateToolStripButton.Name = "RicercaMisurateToolStripButton"
        Me.RicercaMisurateToolStripButton.Text = "Misurate"
        Me.RicercaMisurateToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.RicercaMisurateToolStripButton.ToolTipText = "Cerca le distanze misurate tra i PF selezionati"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'DataAggToolStripLabel
        '
        Me.DataAggToolStripLabel.Name = "DataAggToolStripLabel"
        Me.DataAggToolStripLabel.Text = "TAF del"
        '
        'DataAggTAFToolStripTextBox
        '
        Me.DataAggTAFToolStripTextBox.ReadOnly = True
        Me.DataAggTAFToolStripTextBox.Name = "DataAggTAFToolStripTextBox"
        Me.DataAggTAFToolStripTextBox.Size = New System.Drawing.Size(70, 25)
        '
        'DataAggMisToolStripLabel
        '
        Me.DataAggMisToolStripLabel.Name = "DataAggMisToolStripLabel"
        Me.DataAggMisToolStripLabel.Text = "Misurate del"
        '
        'DataAggMisToolStripTextBox
        '
        Me.DataAggMisToolStripTextBox.ReadOnly = True
        Me.DataAggMisToolStripTextBox.Name = "DataAggMisToolStripTextBox"
        Me.DataAggMisToolStripTextBox.Size = New System.Drawing.Size(70, 25)
        '
        'ElencoTAFDataGridView
        '
        Me.ElencoTAFDataGridView.AllowUserToAddRows = False
        Me.ElencoTAFDataGridView.AllowUserToDeleteRows = False
        Me.ElencoTAFDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ElencoTAFDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodComuneColumn, Me.FoglioColumn, Me.PFColumn, Me.NordColumn, Me.EstColumn, Me.Quota, Me.QuotaColumn, Me.AttendColumn, Me.DescrColumn, Me.DataAggColumn, Me.OrigineColumn, Me.CasualeColumn})
        Me.ElencoTAFDataGridView.ReadOnly = True
        Me.ElencoTAFDataGridView.Name = "ElencoTAFDataGridView"
        Me.ElencoTAFDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ElencoTAFDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElencoTAFDataGridView.Location = New System.Drawing.Point(0, 25)
        Me.ElencoTAFDataGridView.MultiSelect = True
        Me.ElencoTAFDataGridView.Size = New System.Drawing.Size(1250, 577)
        Me.ElencoTAFDataGridView.TabIndex = 1
        '
        'CodComuneColumn
        '
        Me.CodComuneColumn.HeaderText = "Comune"
        Me.CodComuneColumn.Name = "CodComuneColumn"
        Me.CodComuneColumn.ReadOnly = True
        '
        'FoglioColumn
        '
        Me.FoglioColumn.HeaderText = "Foglio"
        Me.FoglioColumn.Name = "FoglioColumn"
        Me.FoglioColumn.ReadOnly = True
        '
        'PFColumn
        '
        Me.PFColumn.HeaderText = "PF"
        Me.PFColumn.Name = "PFColumn"
        Me.PFColumn.ReadOnly = True
        '
        'NordColumn
        '
        Me.NordColumn.HeaderText = "Nord"
        Me.NordColumn.Name = "NordColumn"
        Me.NordColumn.ReadOnly = True
        '
        'EstColumn
        '
        Me.EstColumn.HeaderText = "Est"
        Me.EstColumn.Name = "EstColumn"
        Me.EstColumn.ReadOnly = True
        '
        'Quota
        '
        Me.Quota.HeaderText = "Quota"
        Me.Quota.Name = "Quota"
        Me.Quota.ReadOnly = True
        '
        'QuotaColumn
        '
        Me.QuotaColumn.HeaderText = "Attend. alt."
        Me.QuotaColumn.Name = "QuotaColumn"
        Me.QuotaColumn.ReadOnly = True
        '
        'AttendColumn
        '
        Me.AttendColumn.HeaderText = "Attend. plan."
        Me.AttendColumn.Name = "AttendColumn"
        Me.AttendColumn.ReadOnly = True
        '
        'DescrColumn
        '
        Me.DescrColumn.HeaderText = "Descrizione"
        Me.DescrColumn.Name = "DescrColumn"
        Me.DescrColumn.ReadOnly = True
        '
        'DataAggColumn
        '
        Me.DataAggColumn.HeaderText = "Data agg."
        Me.DataAggColumn.Name = "DataAggColumn"
        Me.DataAggColumn.ReadOnly = True
        '
        'OrigineColumn
        '
        Me.OrigineColumn.HeaderText = "Origine"
        Me.OrigineColumn.Name = "OrigineColumn"
        Me.OrigineColumn.ReadOnly = True
        '
        'CasualeColumn
        '
        Me.CasualeColumn.HeaderText = "Causale"
        Me.CasualeColumn.Name = "CasualeColumn"
        Me.CasualeColumn.ReadOnly = True
        '
        'MisurateTabPage
        '
        Me.MisurateTabPage.Controls.Add(Me.ElencoMisPFDataGridView)
        Me.MisurateTabPage.Controls.Add(Me.MisurateToolStrip)
        Me.MisurateTabPage.Location = New System.Drawing.Point(4, 22)
        Me.MisurateTabPage.Name = "MisurateTabPage"
        Me.MisurateTabPage.Size = New System.Drawing.Size(1250, 602)
        Me.MisurateTabPage.TabIndex = 1
        Me.MisurateTabPage.Text = "Misurate"
        Me.MisurateTabPage.UseVisualStyleBackColor = True
        '
        'MisurateToolStrip
        '
        Me.MisurateToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComuneMisToolStripLabel, Me.ComuneMisToolStripTextBox, Me.ToolStripSeparator6, Me.DistanzaToolStripLabel, Me.DistRilToolStripTextBox, Me.ZonaToolStripComboBox, Me.CalcolaTollToolStripButton, Me.ToolStripSeparator7, Me.PulisceTabMisToolStripButton})
        Me.MisurateToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MisurateToolStrip.Name = "MisurateToolStrip"
        Me.MisurateToolStrip.Size = New System.Drawing.Size(1250, 25)
        Me.MisurateToolStrip.TabIndex = 0
        '
        'ComuneMisToolStripLabel
        '
        Me.ComuneMisToolStripLabel.Name = "ComuneMisToolStripLabel"
        Me.ComuneMisToolStripLabel.Text = "Comune"
        '
        'ComuneMisToolStripTextBox
        '
        Me.ComuneMisToolStripTextBox.ReadOnly = True
        Me.ComuneMisToolStripTextBox.Name = "ComuneMisToolStripTextBox"
        Me.ComuneMisToolStripTextBox.Size = New System.Drawing.Size(160, 25)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'DistanzaToolStripLabel
        '
        Me.DistanzaToolStripLabel.Name = "DistanzaToolStripLabel"
        Me.DistanzaToolStripLabel.Text = "Distanza rilevata"
        '
        'DistRilToolStripTextBox
        '
        Me.DistRilToolStripTextBox.Enabled = False
        Me.DistRilToolStripTextBox.Name = "DistRilToolStripTextBox"
        Me.DistRilToolStripTextBox.Size = New System.Drawing.Size(90, 25)
        '
        'ZonaToolStripComboBox
        '
        Me.ZonaToolStripComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZonaToolStripComboBox.Enabled = False
        Me.ZonaToolStripComboBox.Name = "ZonaToolStripComboBox"
        Me.ZonaToolStripComboBox.Size = New System.Drawing.Size(300, 25)
        '
        'CalcolaTollToolStripButton
        '
        Me.CalcolaTollToolStripButton.Name = "CalcolaTollToolStripButton"
        Me.CalcolaTollToolStripButton.Text = "Calcola tolleranza"
        Me.CalcolaTollToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CalcolaTollToolStripButton.Enabled = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'PulisceTabMisToolStripButton
        '
        Me.PulisceTabMisToolStripButton.Name = "PulisceTabMisToolStripButton"
        Me.PulisceTabMisToolStripButton.Text = "Pulisci"
        Me.PulisceTabMisToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.PulisceTabMisToolStripButton.ToolTipText = "Svuota l'elenco delle misurate"
        '
        'ElencoMisPFDataGridView
        '
        Me.ElencoMisPFDataGridView.AllowUserToAddRows = False
        Me.ElencoMisPFDataGridView.AllowUserToDeleteRows = False
        Me.ElencoMisPFDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ElencoMisPFDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NomePF1, Me.NomePF2, Me.Dist, Me.ScartoQM, Me.Libretto, Me.DiffDist, Me.EsitoToll})
        Me.ElencoMisPFDataGridView.ReadOnly = True
        Me.ElencoMisPFDataGridView.Name = "ElencoMisPFDataGridView"
        Me.ElencoMisPFDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ElencoMisPFDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElencoMisPFDataGridView.Location = New System.Drawing.Point(0, 25)
        Me.ElencoMisPFDataGridView.Size = New System.Drawing.Size(1250, 577)
        Me.ElencoMisPFDataGridView.TabIndex = 1
        '
        'NomePF1
        '
        Me.NomePF1.HeaderText = "PF 1"
        Me.NomePF1.Name = "NomePF1"
        Me.NomePF1.ReadOnly = True
        '
        'NomePF2
        '
        Me.NomePF2.HeaderText = "PF 2"
        Me.NomePF2.Name = "NomePF2"
        Me.NomePF2.ReadOnly = True
        '
        'Dist
        '
        Me.Dist.HeaderText = "Distanza"
        Me.Dist.Name = "Dist"
        Me.Dist.ReadOnly = True
        '
        'ScartoQM
        '
        Me.ScartoQM.HeaderText = "Scarto q.m."
        Me.ScartoQM.Name = "ScartoQM"
        Me.ScartoQM.ReadOnly = True
        '
        'Libretto
        '
        Me.Libretto.HeaderText = "Libretto"
        Me.Libretto.Name = "Libretto"
        Me.Libretto.ReadOnly = True
        '
        'DiffDist
        '
        Me.DiffDist.HeaderText = "Differenza"
        Me.DiffDist.Name = "DiffDist"
        Me.DiffDist.ReadOnly = True
        '
        'EsitoToll
        '
        Me.EsitoToll.HeaderText = "Esito tolleranza"
        Me.EsitoToll.Name = "EsitoToll"
        Me.EsitoToll.ReadOnly = True
        '
        'EMPTabPage
        '
        Me.EMPTabPage.Controls.Add(Me.EMPToolStrip)
        Me.EMPTabPage.Controls.Add(Me.GBRiga0)
        Me.EMPTabPage.Controls.Add(Me.GBDatiInqu)
        Me.EMPTabPage.Controls.Add(Me.GBopzioniDXF)
        Me.EMPTabPage.Controls.Add(Me.DGVFileEMP)
        Me.EMPTabPage.Controls.Add(Me.LblDescrizione)
        Me.EMPTabPage.Controls.Add(Me.TxtBoxDescrizione)
        Me.EMPTabPage.Controls.Add(Me.GBParticelle)
        Me.EMPTabPage.Controls.Add(Me.GBContorni)
        Me.EMPTabPage.Controls.Add(Me.GBDitta)
        Me.EMPTabPage.Controls.Add(Me.PicBoxEstratto)
        Me.EMPTabPage.Controls.Add(Me.LinkLblEstratto)
        Me.EMPTabPage.Location = New System.Drawing.Point(4, 22)
        Me.EMPTabPage.Name = "EMPTabPage"
        Me.EMPTabPage.Size = New System.Drawing.Size(1250, 602)
        Me.EMPTabPage.TabIndex = 2
        Me.EMPTabPage.Text = "Estratto di mappa (EMP)"
        Me.EMPTabPage.UseVisualStyleBackColor = True
        '
        'EMPToolStrip
        '
        Me.EMPToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBAprifile, Me.TSLCartFileEMP, Me.TSTCartFileEMP, Me.ToolStripSeparator9, Me.TSBDeseleziona, Me.ToolStripSeparator10, Me.TSBEsportaDXF})
        Me.EMPToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.EMPToolStrip.Name = "EMPToolStrip"
        Me.EMPToolStrip.Size = New System.Drawing.Size(1250, 25)
        Me.EMPToolStrip.TabIndex = 0
        '
        'TSBAprifile
        '
        Me.TSBAprifile.Name = "TSBAprifile"
        Me.TSBAprifile.Text = "Apri file"
        Me.TSBAprifile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBAprifile.ToolTipText = "Apre un file EMP"
        '
        'TSLCartFileEMP
        '
        Me.TSLCartFileEMP.Name = "TSLCartFileEMP"
        Me.TSLCartFileEMP.Text = "File"
        '
        'TSTCartFileEMP
        '
        Me.TSTCartFileEMP.ReadOnly = True
        Me.TSTCartFileEMP.Name = "TSTCartFileEMP"
        Me.TSTCartFileEMP.Size = New System.Drawing.Size(400, 25)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'TSBDeseleziona
        '
        Me.TSBDeseleziona.Name = "TSBDeseleziona"
        Me.TSBDeseleziona.Text = "Deseleziona"
        Me.TSBDeseleziona.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBDeseleziona.ToolTipText = "Deseleziona i punti"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'TSBEsportaDXF
        '
        Me.TSBEsportaDXF.Name = "TSBEsportaDXF"
        Me.TSBEsportaDXF.Text = "Esporta DXF"
        Me.TSBEsportaDXF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBEsportaDXF.ToolTipText = "Esporta l'estratto in DXF"
        '
        'LblCodiceUni
        '
        Me.LblCodiceUni.AutoSize = True
        Me.LblCodiceUni.Location = New System.Drawing.Point(6, 21)
        Me.LblCodiceUni.Name = "LblCodiceUni"
        Me.LblCodiceUni.Size = New System.Drawing.Size(80, 13)
        Me.LblCodiceUni.TabIndex = 0
        Me.LblCodiceUni.Text = "Codice univoco"
        '
        'TxtBCodUnivoco
        '
        Me.TxtBCodUnivoco.Location = New System.Drawing.Point(86, 18)
        Me.TxtBCodUnivoco.ReadOnly = True
        Me.TxtBCodUnivoco.Name = "TxtBCodUnivoco"
        Me.TxtBCodUnivoco.Size = New System.Drawing.Size(110, 20)
        Me.TxtBCodUnivoco.TabIndex = 1
        '
        'LblCodFiscTec
        '
        Me.LblCodFiscTec.AutoSize = True
        Me.LblCodFiscTec.Location = New System.Drawing.Point(206, 21)
        Me.LblCodFiscTec.Name = "LblCodFiscTec"
        Me.LblCodFiscTec.Size = New System.Drawing.Size(80, 13)
        Me.LblCodFiscTec.TabIndex = 2
        Me.LblCodFiscTec.Text = "C.F. tecnico"
        '
        'TxtBCodFiscTec
        '
        Me.TxtBCodFiscTec.Location = New System.Drawing.Point(286, 18)
        Me.TxtBCodFiscTec.ReadOnly = True
        Me.TxtBCodFiscTec.Name = "TxtBCodFiscTec"
        Me.TxtBCodFiscTec.Size = New System.Drawing.Size(110, 20)
        Me.TxtBCodFiscTec.TabIndex = 3
        '
        'LblTipo
        '
        Me.LblTipo.AutoSize = True
        Me.LblTipo.Location = New System.Drawing.Point(6, 47)
        Me.LblTipo.Name = "LblTipo"
        Me.LblTipo.Size = New System.Drawing.Size(80, 13)
        Me.LblTipo.TabIndex = 4
        Me.LblTipo.Text = "Tipo"
        '
        'TxtBTipo
        '
        Me.TxtBTipo.Location = New System.Drawing.Point(86, 44)
        Me.TxtBTipo.ReadOnly = True
        Me.TxtBTipo.Name = "TxtBTipo"
        Me.TxtBTipo.Size = New System.Drawing.Size(110, 20)
        Me.TxtBTipo.TabIndex = 5
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.Location = New System.Drawing.Point(206, 47)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(80, 13)
        Me.LblProvincia.TabIndex = 6
        Me.LblProvincia.Text = "Provincia"
        '
        'TxtBProv
        '
        Me.TxtBProv.Location = New System.Drawing.Point(286, 44)
        Me.TxtBProv.ReadOnly = True
        Me.TxtBProv.Name = "TxtBProv"
        Me.TxtBProv.Size = New System.Drawing.Size(110, 20)
        Me.TxtBProv.TabIndex = 7
        '
        'LblCodComune
        '
        Me.LblCodComune.AutoSize = True
        Me.LblCodComune.Location = New System.Drawing.Point(6, 73)
        Me.LblCodComune.Name = "LblCodComune"
        Me.LblCodComune.Size = New System.Drawing.Size(80, 13)
        Me.LblCodComune.TabIndex = 8
        Me.LblCodComune.Text = "Cod. comune"
        '
        'TxtBCodComune
        '
        Me.TxtBCodComune.Location = New System.Drawing.Point(86, 70)
        Me.TxtBCodComune.ReadOnly = True
        Me.TxtBCodComune.Name = "TxtBCodComune"
        Me.TxtBCodComune.Size = New System.Drawing.Size(110, 20)
        Me.TxtBCodComune.TabIndex = 9
        '
        'LblFoglio
        '
        Me.LblFoglio.AutoSize = True
        Me.LblFoglio.Location = New System.Drawing.Point(206, 73)
        Me.LblFoglio.Name = "LblFoglio"
        Me.LblFoglio.Size = New System.Drawing.Size(80, 13)
        Me.LblFoglio.TabIndex = 10
        Me.LblFoglio.Text = "Foglio"
        '
        'TxtBFoglio
        '
        Me.TxtBFoglio.Location = New System.Drawing.Point(286, 70)
        Me.TxtBFoglio.ReadOnly = True
        Me.TxtBFoglio.Name = "TxtBFoglio"
        Me.TxtBFoglio.Size = New System.Drawing.Size(110, 20)
        Me.TxtBFoglio.TabIndex = 11
        '
        'LblMappali
        '
        Me.LblMappali.AutoSize = True
        Me.LblMappali.Location = New System.Drawing.Point(6, 99)
        Me.LblMappali.Name = "LblMappali"
        Me.LblMappali.Size = New System.Drawing.Size(80, 13)
        Me.LblMappali.TabIndex = 12
        Me.LblMappali.Text = "Mappali"
        '
        'TxtBMappali
        '
        Me.TxtBMappali.Location = New System.Drawing.Point(86, 96)
        Me.TxtBMappali.ReadOnly = True
        Me.TxtBMappali.Name = "TxtBMappali"
        Me.TxtBMappali.Size = New System.Drawing.Size(110, 20)
        Me.TxtBMappali.TabIndex = 13
        '
        'LblProtocollo
        '
        Me.LblProtocollo.AutoSize = True
        Me.LblProtocollo.Location = New System.Drawing.Point(206, 99)
        Me.LblProtocollo.Name = "LblProtocollo"
        Me.LblProtocollo.Size = New System.Drawing.Size(80, 13)
        Me.LblProtocollo.TabIndex = 14
        Me.LblProtocollo.Text = "Protocollo"
        '
        'TxtBProtocollo
        '
        Me.TxtBProtocollo.Location = New System.Drawing.Point(286, 96)
        Me.TxtBProtocollo.ReadOnly = True
        Me.TxtBProtocollo.Name = "TxtBProtocollo"
        Me.TxtBProtocollo.Size = New System.Drawing.Size(110, 20)
        Me.TxtBProtocollo.TabIndex = 15
        '
        'LblData
        '
        Me.LblData.AutoSize = True
        Me.LblData.Location = New System.Drawing.Point(6, 125)
        Me.LblData.Name = "LblData"
        Me.LblData.Size = New System.Drawing.Size(80, 13)
        Me.LblData.TabIndex = 16
        Me.LblData.Text = "Data"
        '
        'TxtBData
        '
        Me.TxtBData.Location = New System.Drawing.Point(86, 122)
        Me.TxtBData.ReadOnly = True
        Me.TxtBData.Name = "TxtBData"
        Me.TxtBData.Size = New System.Drawing.Size(110, 20)
        Me.TxtBData.TabIndex = 17
        '
        'GBRiga0
        '
        Me.GBRiga0.Controls.Add(Me.LblCodiceUni)
        Me.GBRiga0.Controls.Add(Me.TxtBCodUnivoco)
        Me.GBRiga0.Controls.Add(Me.LblCodFiscTec)
        Me.GBRiga0.Controls.Add(Me.TxtBCodFiscTec)
        Me.GBRiga0.Controls.Add(Me.LblTipo)
        Me.GBRiga0.Controls.Add(Me.TxtBTipo)
        Me.GBRiga0.Controls.Add(Me.LblProvincia)
        Me.GBRiga0.Controls.Add(Me.TxtBProv)
        Me.GBRiga0.Controls.Add(Me.LblCodComune)
        Me.GBRiga0.Controls.Add(Me.TxtBCodComune)
        Me.GBRiga0.Controls.Add(Me.LblFoglio)
        Me.GBRiga0.Controls.Add(Me.TxtBFoglio)
        Me.GBRiga0.Controls.Add(Me.LblMappali)
        Me.GBRiga0.Controls.Add(Me.TxtBMappali)
        Me.GBRiga0.Controls.Add(Me.LblProtocollo)
        Me.GBRiga0.Controls.Add(Me.TxtBProtocollo)
        Me.GBRiga0.Controls.Add(Me.LblData)
        Me.GBRiga0.Controls.Add(Me.TxtBData)
        Me.GBRiga0.Location = New System.Drawing.Point(3, 28)
        Me.GBRiga0.Name = "GBRiga0"
        Me.GBRiga0.Size = New System.Drawing.Size(400, 150)
        Me.GBRiga0.TabIndex = 1
        Me.GBRiga0.TabStop = False
        Me.GBRiga0.Text = "Dati estratto"
        '
        'LblsScalaOrig
        '
        Me.LblsScalaOrig.AutoSize = True
        Me.LblsScalaOrig.Location = New System.Drawing.Point(6, 21)
        Me.LblsScalaOrig.Name = "LblsScalaOrig"
        Me.LblsScalaOrig.Size = New System.Drawing.Size(80, 13)
        Me.LblsScalaOrig.TabIndex = 0
        Me.LblsScalaOrig.Text = "Scala orig."
        '
        'TxtBScalaOrig
        '
        Me.TxtBScalaOrig.Location = New System.Drawing.Point(86, 18)
        Me.TxtBScalaOrig.ReadOnly = True
        Me.TxtBScalaOrig.Name = "TxtBScalaOrig"
        Me.TxtBScalaOrig.Size = New System.Drawing.Size(110, 20)
        Me.TxtBScalaOrig.TabIndex = 1
        '
        'LblDistorsione
        '
        Me.LblDistorsione.AutoSize = True
        Me.LblDistorsione.Location = New System.Drawing.Point(206, 21)
        Me.LblDistorsione.Name = "LblDistorsione"
        Me.LblDistorsione.Size = New System.Drawing.Size(80, 13)
        Me.LblDistorsione.TabIndex = 2
        Me.LblDistorsione.Text = "Distorsione"
        '
        'TxtBDistors
        '
        Me.TxtBDistors.Location = New System.Drawing.Point(286, 18)
        Me.TxtBDistors.ReadOnly = True
        Me.TxtBDistors.Name = "TxtBDistors"
        Me.TxtBDistors.Size = New System.Drawing.Size(110, 20)
        Me.TxtBDistors.TabIndex = 3
        '
        'LblFattS
        '
        Me.LblFattS.AutoSize = True
        Me.LblFattS.Location = New System.Drawing.Point(6, 47)
        Me.LblFattS.Name = "LblFattS"
        Me.LblFattS.Size = New System.Drawing.Size(80, 13)
        Me.LblFattS.TabIndex = 4
        Me.LblFattS.Text = "Fatt. scala"
        '
        'TxtBFattS
        '
        Me.TxtBFattS.Location = New System.Drawing.Point(86, 44)
        Me.TxtBFattS.ReadOnly = True
        Me.TxtBFattS.Name = "TxtBFattS"
        Me.TxtBFattS.Size = New System.Drawing.Size(110, 20)
        Me.TxtBFattS.TabIndex = 5
        '
        'LblInqE
        '
        Me.LblInqE.AutoSize = True
        Me.LblInqE.Location = New System.Drawing.Point(206, 47)
        Me.LblInqE.Name = "LblInqE"
        Me.LblInqE.Size = New System.Drawing.Size(80, 13)
        Me.LblInqE.TabIndex = 6
        Me.LblInqE.Text = "Est"
        '
        'TxtBInqE
        '
        Me.TxtBInqE.Location = New System.Drawing.Point(286, 44)
        Me.TxtBInqE.ReadOnly = True
        Me.TxtBInqE.Name = "TxtBInqE"
        Me.TxtBInqE.Size = New System.Drawing.Size(110, 20)
        Me.TxtBInqE.TabIndex = 7
        '
        'LblInqN
        '
        Me.LblInqN.AutoSize = True
        Me.LblInqN.Location = New System.Drawing.Point(6, 73)
        Me.LblInqN.Name = "LblInqN"
        Me.LblInqN.Size = New System.Drawing.Size(80, 13)
        Me.LblInqN.TabIndex = 8
        Me.LblInqN.Text = "Nord"
        '
        'TxtBInqN
        '
        Me.TxtBInqN.Location = New System.Drawing.Point(86, 70)
        Me.TxtBInqN.ReadOnly = True
        Me.TxtBInqN.Name = "TxtBInqN"
        Me.TxtBInqN.Size = New System.Drawing.Size(110, 20)
        Me.TxtBInqN.TabIndex = 9
        '
        'LblZona
        '
        Me.LblZona.AutoSize = True
        Me.LblZona.Location = New System.Drawing.Point(206, 73)
        Me.LblZona.Name = "LblZona"
        Me.LblZona.Size = New System.Drawing.Size(80, 13)
        Me.LblZona.TabIndex = 10
        Me.LblZona.Text = "Zona"
        '
        'TxtZona
        '
        Me.TxtZona.Location = New System.Drawing.Point(286, 70)
        Me.TxtZona.ReadOnly = True
        Me.TxtZona.Name = "TxtZona"
        Me.TxtZona.Size = New System.Drawing.Size(110, 20)
        Me.TxtZona.TabIndex = 11
        '
        'GBDatiInqu
        '
        Me.GBDatiInqu.Controls.Add(Me.LblsScalaOrig)
        Me.GBDatiInqu.Controls.Add(Me.TxtBScalaOrig)
        Me.GBDatiInqu.Controls.Add(Me.LblDistorsione)
        Me.GBDatiInqu.Controls.Add(Me.TxtBDistors)
        Me.GBDatiInqu.Controls.Add(Me.LblFattS)
        Me.GBDatiInqu.Controls.Add(Me.TxtBFattS)
        Me.GBDatiInqu.Controls.Add(Me.LblInqE)
        Me.GBDatiInqu.Controls.Add(Me.TxtBInqE)
        Me.GBDatiInqu.Controls.Add(Me.LblInqN)
        Me.GBDatiInqu.Controls.Add(Me.TxtBInqN)
        Me.GBDatiInqu.Controls.Add(Me.LblZona)
        Me.GBDatiInqu.Controls.Add(Me.TxtZona)
        Me.GBDatiInqu.Location = New System.Drawing.Point(3, 182)
        Me.GBDatiInqu.Name = "GBDatiInqu"
        Me.GBDatiInqu.Size = New System.Drawing.Size(400, 100)
        Me.GBDatiInqu.TabIndex = 2
        Me.GBDatiInqu.TabStop = False
        Me.GBDatiInqu.Text = "Dati inquadramento"
        '
        'LblScala
        '
        Me.LblScala.AutoSize = True
        Me.LblScala.Location = New System.Drawing.Point(6, 22)
        Me.LblScala.Name = "LblScala"
        Me.LblScala.Size = New System.Drawing.Size(34, 13)
        Me.LblScala.TabIndex = 0
        Me.LblScala.Text = "Scala"
        '
        'CbBScala
        '
        Me.CbBScala.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbBScala.FormattingEnabled = True
        Me.CbBScala.Location = New System.Drawing.Point(60, 19)
        Me.CbBScala.Name = "CbBScala"
        Me.CbBScala.Size = New System.Drawing.Size(100, 21)
        Me.CbBScala.TabIndex = 1
        '
        'CkBNomep
        '
        Me.CkBNomep.AutoSize = True
        Me.CkBNomep.Checked = True
        Me.CkBNomep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkBNomep.Location = New System.Drawing.Point(180, 21)
        Me.CkBNomep.Name = "CkBNomep"
        Me.CkBNomep.Size = New System.Drawing.Size(90, 17)
        Me.CkBNomep.TabIndex = 2
        Me.CkBNomep.Text = "Nomi punti"
        Me.CkBNomep.UseVisualStyleBackColor = True
        '
        'CkBDescrp
        '
        Me.CkBDescrp.AutoSize = True
        Me.CkBDescrp.Location = New System.Drawing.Point(280, 21)
        Me.CkBDescrp.Name = "CkBDescrp"
        Me.CkBDescrp.Size = New System.Drawing.Size(90, 17)
        Me.CkBDescrp.TabIndex = 3
        Me.CkBDescrp.Text = "Descrizioni"
        Me.CkBDescrp.UseVisualStyleBackColor = True
        '
        'RBDesPunti
        '
        Me.RBDesPunti.AutoSize = True
        Me.RBDesPunti.Checked = True
        Me.RBDesPunti.Location = New System.Drawing.Point(6, 18)
        Me.RBDesPunti.Name = "RBDesPunti"
        Me.RBDesPunti.Size = New System.Drawing.Size(170, 17)
        Me.RBDesPunti.TabIndex = 0
        Me.RBDesPunti.TabStop = True
        Me.RBDesPunti.Text = "Punti"
        Me.RBDesPunti.UseVisualStyleBackColor = True
        '
        'RBDesPart
        '
        Me.RBDesPart.AutoSize = True
        Me.RBDesPart.Location = New System.Drawing.Point(186, 18)
        Me.RBDesPart.Name = "RBDesPart"
        Me.RBDesPart.Size = New System.Drawing.Size(170, 17)
        Me.RBDesPart.TabIndex = 1
        Me.RBDesPart.TabStop = True
        Me.RBDesPart.Text = "Particelle"
        Me.RBDesPart.UseVisualStyleBackColor = True
        '
        'RBDesContorni
        '
        Me.RBDesContorni.AutoSize = True
        Me.RBDesContorni.Location = New System.Drawing.Point(6, 40)
        Me.RBDesContorni.Name = "RBDesContorni"
        Me.RBDesContorni.Size = New System.Drawing.Size(170, 17)
        Me.RBDesContorni.TabIndex = 2
        Me.RBDesContorni.TabStop = True
        Me.RBDesContorni.Text = "Contorni"
        Me.RBDesContorni.UseVisualStyleBackColor = True
        '
        'RBDesDitta
        '
        Me.RBDesDitta.AutoSize = True
        Me.RBDesDitta.Location = New System.Drawing.Point(186, 40)
        Me.RBDesDitta.Name = "RBDesDitta"
        Me.RBDesDitta.Size = New System.Drawing.Size(170, 17)
        Me.RBDesDitta.TabIndex = 3
        Me.RBDesDitta.TabStop = True
        Me.RBDesDitta.Text = "Particelle delle ditte selezionate"
        Me.RBDesDitta.UseVisualStyleBackColor = True
        '
        'RBDesTutto
        '
        Me.RBDesTutto.AutoSize = True
        Me.RBDesTutto.Location = New System.Drawing.Point(6, 62)
        Me.RBDesTutto.Name = "RBDesTutto"
        Me.RBDesTutto.Size = New System.Drawing.Size(170, 17)
        Me.RBDesTutto.TabIndex = 4
        Me.RBDesTutto.TabStop = True
        Me.RBDesTutto.Text = "Tutto"
        Me.RBDesTutto.UseVisualStyleBackColor = True
        '
        'GBdesRigheTab
        '
        Me.GBdesRigheTab.Controls.Add(Me.RBDesPunti)
        Me.GBdesRigheTab.Controls.Add(Me.RBDesPart)
        Me.GBdesRigheTab.Controls.Add(Me.RBDesContorni)
        Me.GBdesRigheTab.Controls.Add(Me.RBDesDitta)
        Me.GBdesRigheTab.Controls.Add(Me.RBDesTutto)
        Me.GBdesRigheTab.Location = New System.Drawing.Point(6, 45)
        Me.GBdesRigheTab.Name = "GBdesRigheTab"
        Me.GBdesRigheTab.Size = New System.Drawing.Size(388, 85)
        Me.GBdesRigheTab.TabIndex = 4
        Me.GBdesRigheTab.TabStop = False
        Me.GBdesRigheTab.Text = "Da disegnare"
        '
        'ButDesDitta
        '
        Me.ButDesDitta.Location = New System.Drawing.Point(6, 136)
        Me.ButDesDitta.Name = "ButDesDitta"
        Me.ButDesDitta.Size = New System.Drawing.Size(150, 23)
        Me.ButDesDitta.TabIndex = 5
        Me.ButDesDitta.Text = "Disegna ditte selezionate"
        Me.ButDesDitta.UseVisualStyleBackColor = True
        '
        'LblNota
        '
        Me.LblNota.AutoSize = True
        Me.LblNota.ForeColor = System.Drawing.Color.Blue
        Me.LblNota.Location = New System.Drawing.Point(165, 141)
        Me.LblNota.Name = "LblNota"
        Me.LblNota.Size = New System.Drawing.Size(220, 13)
        Me.LblNota.TabIndex = 6
        Me.LblNota.Text = "Senza punti selezionati si esportano tutti"
        '
        'GBopzioniDXF
        '
        Me.GBopzioniDXF.Controls.Add(Me.LblScala)
        Me.GBopzioniDXF.Controls.Add(Me.CbBScala)
        Me.GBopzioniDXF.Controls.Add(Me.CkBNomep)
        Me.GBopzioniDXF.Controls.Add(Me.CkBDescrp)
        Me.GBopzioniDXF.Controls.Add(Me.GBdesRigheTab)
        Me.GBopzioniDXF.Controls.Add(Me.ButDesDitta)
        Me.GBopzioniDXF.Controls.Add(Me.LblNota)
        Me.GBopzioniDXF.Location = New System.Drawing.Point(3, 286)
        Me.GBopzioniDXF.Name = "GBopzioniDXF"
        Me.GBopzioniDXF.Size = New System.Drawing.Size(400, 166)
        Me.GBopzioniDXF.TabIndex = 3
        Me.GBopzioniDXF.TabStop = False
        Me.GBopzioniDXF.Text = "Opzioni DXF"
        '
        'DGVFileEMP
        '
        Me.DGVFileEMP.AllowUserToAddRows = False
        Me.DGVFileEMP.AllowUserToDeleteRows = False
        Me.DGVFileEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVFileEMP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NRiga, Me.TRiga, Me.TPunto, Me.NPunto, Me.CoordN, Me.CoordE, Me.Part, Me.Descr, Me.Attend, Me.Origine, Me.DataAgg, Me.Casuale})
        Me.DGVFileEMP.ReadOnly = True
        Me.DGVFileEMP.Name = "DGVFileEMP"
        Me.DGVFileEMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVFileEMP.Location = New System.Drawing.Point(409, 28)
        Me.DGVFileEMP.MultiSelect = True
        Me.DGVFileEMP.Size = New System.Drawing.Size(580, 250)
        Me.DGVFileEMP.TabIndex = 4
        '
        'NRiga
        '
        Me.NRiga.HeaderText = "Riga"
        Me.NRiga.Name = "NRiga"
        Me.NRiga.ReadOnly = True
        '
        'TRiga
        '
        Me.TRiga.HeaderText = "Tipo riga"
        Me.TRiga.Name = "TRiga"
        Me.TRiga.ReadOnly = True
        '
        'TPunto
        '
        Me.TPunto.HeaderText = "Tipo punto"
        Me.TPunto.Name = "TPunto"
        Me.TPunto.ReadOnly = True
        '
        'NPunto
        '
        Me.NPunto.HeaderText = "Punto"
        Me.NPunto.Name = "NPunto"
        Me.NPunto.ReadOnly = True
        '
        'CoordN
        '
        Me.CoordN.HeaderText = "Nord"
        Me.CoordN.Name = "CoordN"
        Me.CoordN.ReadOnly = True
        '
        'CoordE
        '
        Me.CoordE.HeaderText = "Est"
        Me.CoordE.Name = "CoordE"
        Me.CoordE.ReadOnly = True
        '
        'Part
        '
        Me.Part.HeaderText = "Particella"
        Me.Part.Name = "Part"
        Me.Part.ReadOnly = True
        '
        'Descr
        '
        Me.Descr.HeaderText = "Descrizione"
        Me.Descr.Name = "Descr"
        Me.Descr.ReadOnly = True
        '
        'Attend
        '
        Me.Attend.HeaderText = "Attend."
        Me.Attend.Name = "Attend"
        Me.Attend.ReadOnly = True
        '
        'Origine
        '
        Me.Origine.HeaderText = "Origine"
        Me.Origine.Name = "Origine"
        Me.Origine.ReadOnly = True
        '
        'DataAgg
        '
        Me.DataAgg.HeaderText = "Data agg."
        Me.DataAgg.Name = "DataAgg"
        Me.DataAgg.ReadOnly = True
        '
        'Casuale
        '
        Me.Casuale.HeaderText = "Causale"
        Me.Casuale.Name = "Casuale"
        Me.Casuale.ReadOnly = True
        '
        'LblDescrizione
        '
        Me.LblDescrizione.AutoSize = True
        Me.LblDescrizione.Location = New System.Drawing.Point(409, 287)
        Me.LblDescrizione.Name = "LblDescrizione"
        Me.LblDescrizione.Size = New System.Drawing.Size(62, 13)
        Me.LblDescrizione.TabIndex = 5
        Me.LblDescrizione.Text = "Descrizione"
        '
        'TxtBoxDescrizione
        '
        Me.TxtBoxDescrizione.Location = New System.Drawing.Point(480, 284)
        Me.TxtBoxDescrizione.ReadOnly = True
        Me.TxtBoxDescrizione.Name = "TxtBoxDescrizione"
        Me.TxtBoxDescrizione.Size = New System.Drawing.Size(509, 20)
        Me.TxtBoxDescrizione.TabIndex = 6
        '
        'DGVElePart
        '
        Me.DGVElePart.AllowUserToAddRows = False
        Me.DGVElePart.AllowUserToDeleteRows = False
        Me.DGVElePart.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVElePart.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Np, Me.PuntiC, Me.TipoL, Me.Mappale, Me.PartM, Me.SupGra})
        Me.DGVElePart.ReadOnly = True
        Me.DGVElePart.Name = "DGVElePart"
        Me.DGVElePart.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVElePart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVElePart.TabIndex = 0
        '
        'Np
        '
        Me.Np.HeaderText = "N. punti"
        Me.Np.Name = "Np"
        Me.Np.ReadOnly = True
        '
        'PuntiC
        '
        Me.PuntiC.HeaderText = "Punti"
        Me.PuntiC.Name = "PuntiC"
        Me.PuntiC.ReadOnly = True
        '
        'TipoL
        '
        Me.TipoL.HeaderText = "Tipo"
        Me.TipoL.Name = "TipoL"
        Me.TipoL.ReadOnly = True
        '
        'Mappale
        '
        Me.Mappale.HeaderText = "Mappale"
        Me.Mappale.Name = "Mappale"
        Me.Mappale.ReadOnly = True
        '
        'PartM
        '
        Me.PartM.HeaderText = "Riga"
        Me.PartM.Name = "PartM"
        Me.PartM.ReadOnly = True
        '
        'SupGra
        '
        Me.SupGra.HeaderText = "Sup. grafica"
        Me.SupGra.Name = "SupGra"
        Me.SupGra.ReadOnly = True
        '
        'GBParticelle
        '
        Me.GBParticelle.Controls.Add(Me.DGVElePart)
        Me.GBParticelle.Location = New System.Drawing.Point(409, 310)
        Me.GBParticelle.Name = "GBParticelle"
        Me.GBParticelle.Size = New System.Drawing.Size(288, 142)
        Me.GBParticelle.TabIndex = 7
        Me.GBParticelle.TabStop = False
        Me.GBParticelle.Text = "Particelle"
        '
        'DGVContorni
        '
        Me.DGVContorni.AllowUserToAddRows = False
        Me.DGVContorni.AllowUserToDeleteRows = False
        Me.DGVContorni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVContorni.Columns.Add("NpC", "N. punti")
        Me.DGVContorni.Columns.Add("PuntiCC", "Punti")
        Me.DGVContorni.Columns.Add("TipoLC", "Tipo")
        Me.DGVContorni.Columns.Add("MappaleC", "Mappale")
        Me.DGVContorni.Columns.Add("PartMC", "Riga")
        Me.DGVContorni.Columns.Add("SupGraC", "Sup. grafica")
        Me.DGVContorni.ReadOnly = True
        Me.DGVContorni.Name = "DGVContorni"
        Me.DGVContorni.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVContorni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVContorni.TabIndex = 0
        '
        'GBContorni
        '
        Me.GBContorni.Controls.Add(Me.DGVContorni)
        Me.GBContorni.Location = New System.Drawing.Point(701, 310)
        Me.GBContorni.Name = "GBContorni"
        Me.GBContorni.Size = New System.Drawing.Size(288, 142)
        Me.GBContorni.TabIndex = 8
        Me.GBContorni.TabStop = False
        Me.GBContorni.Text = "Contorni"
        '
        'DGVDitta
        '
        Me.DGVDitta.AllowUserToAddRows = False
        Me.DGVDitta.AllowUserToDeleteRows = False
        Me.DGVDitta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVDitta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Tcat, Me.Foglio, Me.Particella, Me.NomeDitta, Me.CodFiscDitta, Me.Titolo, Me.Tc, Me.PartMapp, Me.Subalterno, Me.Qualita, Me.Classe, Me.Superficie, Me.SupGraf, Me.RDom, Me.RAgr, Me.NatS})
        Me.DGVDitta.ReadOnly = True
        Me.DGVDitta.Name = "DGVDitta"
        Me.DGVDitta.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVDitta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGVDitta.MultiSelect = True
        Me.DGVDitta.TabIndex = 0
        '
        'Tcat
        '
        Me.Tcat.HeaderText = "Tipo catasto"
        Me.Tcat.Name = "Tcat"
        Me.Tcat.ReadOnly = True
        '
        'Foglio
        '
        Me.Foglio.HeaderText = "Foglio"
        Me.Foglio.Name = "Foglio"
        Me.Foglio.ReadOnly = True
        '
        'Particella
        '
        Me.Particella.HeaderText = "Particella"
        Me.Particella.Name = "Particella"
        Me.Particella.ReadOnly = True
        '
        'NomeDitta
        '
        Me.NomeDitta.HeaderText = "Ditta"
        Me.NomeDitta.Name = "NomeDitta"
        Me.NomeDitta.ReadOnly = True
        '
        'CodFiscDitta
        '
        Me.CodFiscDitta.HeaderText = "Codice fiscale"
        Me.CodFiscDitta.Name = "CodFiscDitta"
        Me.CodFiscDitta.ReadOnly = True
        '
        'Titolo
        '
        Me.Titolo.HeaderText = "Titolo"
        Me.Titolo.Name = "Titolo"
        Me.Titolo.ReadOnly = True
        '
        'Tc
        '
        Me.Tc.HeaderText = "Tc"
        Me.Tc.Name = "Tc"
        Me.Tc.ReadOnly = True
        '
        'PartMapp
        '
        Me.PartMapp.HeaderText = "Part./Mapp."
        Me.PartMapp.Name = "PartMapp"
        Me.PartMapp.ReadOnly = True
        '
        'Subalterno
        '
        Me.Subalterno.HeaderText = "Sub."
        Me.Subalterno.Name = "Subalterno"
        Me.Subalterno.ReadOnly = True
        '
        'Qualita
        '
        Me.Qualita.HeaderText = "Qualità"
        Me.Qualita.Name = "Qualita"
        Me.Qualita.ReadOnly = True
        '
        'Classe
        '
        Me.Classe.HeaderText = "Classe"
        Me.Classe.Name = "Classe"
        Me.Classe.ReadOnly = True
        '
        'Superficie
        '
        Me.Superficie.HeaderText = "Superficie"
        Me.Superficie.Name = "Superficie"
        Me.Superficie.ReadOnly = True
        '
        'SupGraf
        '
        Me.SupGraf.HeaderText = "Sup. grafica"
        Me.SupGraf.Name = "SupGraf"
        Me.SupGraf.ReadOnly = True
        '
        'RDom
        '
        Me.RDom.HeaderText = "R. dominicale"
        Me.RDom.Name = "RDom"
        Me.RDom.ReadOnly = True
        '
        'RAgr
        '
        Me.RAgr.HeaderText = "R. agrario"
        Me.RAgr.Name = "RAgr"
        Me.RAgr.ReadOnly = True
        '
        'NatS
        '
        Me.NatS.HeaderText = "Natura"
        Me.NatS.Name = "NatS"
        Me.NatS.ReadOnly = True
        '
        'LblNotaDitta
        '
        Me.LblNotaDitta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblNotaDitta.ForeColor = System.Drawing.Color.Blue
        Me.LblNotaDitta.Name = "LblNotaDitta"
        Me.LblNotaDitta.Size = New System.Drawing.Size(980, 15)
        Me.LblNotaDitta.TabIndex = 1
        Me.LblNotaDitta.Text = "Selezionare le ditte di cui disegnare le particelle"
        '
        'GBDitta
        '
        Me.GBDitta.Controls.Add(Me.DGVDitta)
        Me.GBDitta.Controls.Add(Me.LblNotaDitta)
        Me.GBDitta.Location = New System.Drawing.Point(3, 456)
        Me.GBDitta.Name = "GBDitta"
        Me.GBDitta.Size = New System.Drawing.Size(986, 142)
        Me.GBDitta.TabIndex = 9
        Me.GBDitta.TabStop = False
        Me.GBDitta.Text = "Ditte"
        '
        'PicBoxEstratto
        '
        Me.PicBoxEstratto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxEstratto.Location = New System.Drawing.Point(995, 28)
        Me.PicBoxEstratto.Name = "PicBoxEstratto"
        Me.PicBoxEstratto.Size = New System.Drawing.Size(250, 250)
        Me.PicBoxEstratto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBoxEstratto.TabIndex = 10
        Me.PicBoxEstratto.TabStop = False
        '
        'LinkLblEstratto
        '
        Me.LinkLblEstratto.AutoSize = True
        Me.LinkLblEstratto.Location = New System.Drawing.Point(995, 284)
        Me.LinkLblEstratto.Name = "LinkLblEstratto"
        Me.LinkLblEstratto.Size = New System.Drawing.Size(120, 13)
        Me.LinkLblEstratto.TabIndex = 11
        Me.LinkLblEstratto.TabStop = True
        Me.LinkLblEstratto.Text = "Apri immagine estratto"
        '
        'FrmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.PannelloTableLayoutPanel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuToolStrip)
        Me.Name = "FrmMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TafMis - Punti fiduciali"
        CType(Me.ElencoTAFDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ElencoMisPFDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVFileEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVElePart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVContorni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVDitta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxEstratto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBDitta.ResumeLayout(False)
        Me.GBDitta.PerformLayout()
        Me.GBContorni.ResumeLayout(False)
        Me.GBContorni.PerformLayout()
        Me.GBParticelle.ResumeLayout(False)
        Me.GBParticelle.PerformLayout()
        Me.GBopzioniDXF.ResumeLayout(False)
        Me.GBopzioniDXF.PerformLayout()
        Me.GBdesRigheTab.ResumeLayout(False)
        Me.GBdesRigheTab.PerformLayout()
        Me.GBDatiInqu.ResumeLayout(False)
        Me.GBDatiInqu.PerformLayout()
        Me.GBRiga0.ResumeLayout(False)
        Me.GBRiga0.PerformLayout()
        Me.EMPToolStrip.ResumeLayout(False)
        Me.EMPToolStrip.PerformLayout()
        Me.EMPTabPage.ResumeLayout(False)
        Me.EMPTabPage.PerformLayout()
        Me.MisurateToolStrip.ResumeLayout(False)
        Me.MisurateToolStrip.PerformLayout()
        Me.MisurateTabPage.ResumeLayout(False)
        Me.MisurateTabPage.PerformLayout()
        Me.GestPFToolStrip.ResumeLayout(False)
        Me.GestPFToolStrip.PerformLayout()
        Me.TAFTabPage.ResumeLayout(False)
        Me.TAFTabPage.PerformLayout()
        Me.TafMisTabControl.ResumeLayout(False)
        Me.PannelloTableLayoutPanel.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuToolStrip.ResumeLayout(False)
        Me.MenuToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PannelloTableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MenuToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ComProvToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpzioniToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents RecordToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents StampaToolStripButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents TSMIAnteprima As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnteprimaPFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnteprimaMisurateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMIStampa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StampaPFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StampeMisurateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostaPaginaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspoDXFToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UtenteToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SpazioToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NotaToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TafMisTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TAFTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ElencoTAFDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents GestPFToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ProvinciaToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ComuneToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ComuneToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CodiceComuneToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FiltroToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SelezioneRicercaToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ConfermaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MisurateTabPage As System.Windows.Forms.TabPage
    Friend WithEvents MisurateToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents DistanzaToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DistRilToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents NumPFToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RicercaMisurateToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ElencoMisPFDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DeselezionaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CalcolaTollToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ZonaToolStripComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents PulisceTabMisToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataAggToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DataAggTAFToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataAggMisToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DataAggMisToolStripTextBox As System.Windows.Forms.ToolStripTextBox
End Class
