Partial Class StartMenu
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartMenu))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.RägeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÄndernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagesabschlussToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuslieferzustandLadenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnzeigeLieferzustandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbholungAnmelden = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckVersandschein = New System.Windows.Forms.ToolStripMenuItem()
        Me.VorschauTL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErsatzTL = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpfängerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErfassenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÄndernToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportEpfängerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbsenderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErfassenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÄndernToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendungsimportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoSendungsimport = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopSendungsimportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Importfehler = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportEinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemeinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckeinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportAufträgeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DbReparierenverdichtenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Fernwartung = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreisvorschauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ZUmst = New System.Windows.Forms.GroupBox()
        Me.UmstZurueck = New System.Windows.Forms.Button()
        Me.UmstText2 = New System.Windows.Forms.RichTextBox()
        Me.UmstText1 = New System.Windows.Forms.RichTextBox()
        Me.OrteD = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrtnameDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLZOrteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_off = New Kunden_Offline.db_auf_off()
        Me.ZNotizen = New System.Windows.Forms.GroupBox()
        Me.Zurueck = New System.Windows.Forms.Button()
        Me.NotEmpf = New System.Windows.Forms.RichTextBox()
        Me.NotKur = New System.Windows.Forms.RichTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Preis = New System.Windows.Forms.Button()
        Me.Kopieren = New System.Windows.Forms.Button()
        Me.Loeschen = New System.Windows.Forms.Button()
        Me.Neu = New System.Windows.Forms.Button()
        Me.Aendern = New System.Windows.Forms.Button()
        Me.zurueck1 = New System.Windows.Forms.Button()
        Me.Speichern = New System.Windows.Forms.Button()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.Kalender = New System.Windows.Forms.MonthCalendar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LZoll = New System.Windows.Forms.Label()
        Me.Zoll = New System.Windows.Forms.ComboBox()
        Me.TermPl = New System.Windows.Forms.RadioButton()
        Me.TermPl2 = New System.Windows.Forms.RadioButton()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.WoTa = New System.Windows.Forms.Label()
        Me.Inhalt = New System.Windows.Forms.TextBox()
        Me.PODMeld = New System.Windows.Forms.TextBox()
        Me.PODArt = New System.Windows.Forms.ComboBox()
        Me.ZBis = New System.Windows.Forms.MaskedTextBox()
        Me.ZVon = New System.Windows.Forms.MaskedTextBox()
        Me.ZTermin = New System.Windows.Forms.MaskedTextBox()
        Me.Zustell = New System.Windows.Forms.ComboBox()
        Me.ZNNArt = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ZZVersWert = New System.Windows.Forms.TextBox()
        Me.ZNNWert = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ZReAn = New System.Windows.Forms.ComboBox()
        Me.ZZuVers = New System.Windows.Forms.CheckBox()
        Me.ZNN = New System.Windows.Forms.CheckBox()
        Me.ZPersZu = New System.Windows.Forms.CheckBox()
        Me.ZEBest = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ALand = New System.Windows.Forms.TextBox()
        Me.APlz = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.AbsendNeu = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.AOrt = New System.Windows.Forms.TextBox()
        Me.ANr = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Absend = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.WBezUmst = New System.Windows.Forms.Button()
        Me.PackSt = New System.Windows.Forms.Button()
        Me.KalSuch = New System.Windows.Forms.Button()
        Me.VArt = New System.Windows.Forms.ComboBox()
        Me.Gewicht = New System.Windows.Forms.TextBox()
        Me.ZuInfo = New System.Windows.Forms.Button()
        Me.Ref2 = New System.Windows.Forms.TextBox()
        Me.Ref1 = New System.Windows.Forms.TextBox()
        Me.MEXNr = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Packstueck = New System.Windows.Forms.TextBox()
        Me.ADat = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Navi = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ivor = New System.Windows.Forms.Button()
        Me.zurück = New System.Windows.Forms.Button()
        Me.izurueck = New System.Windows.Forms.Button()
        Me.vor = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.AbDatum = New System.Windows.Forms.MaskedTextBox()
        Me.AbBis = New System.Windows.Forms.MaskedTextBox()
        Me.AbVon = New System.Windows.Forms.MaskedTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.AbTele = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.AbLKZ = New System.Windows.Forms.TextBox()
        Me.AbLand = New System.Windows.Forms.ComboBox()
        Me.AAdrCtrl = New System.Windows.Forms.CheckBox()
        Me.AbPLZ = New System.Windows.Forms.TextBox()
        Me.AbOrt = New System.Windows.Forms.TextBox()
        Me.AbAdr2 = New System.Windows.Forms.TextBox()
        Me.AbHNr = New System.Windows.Forms.TextBox()
        Me.AbAdr = New System.Windows.Forms.TextBox()
        Me.AbAnspr = New System.Windows.Forms.TextBox()
        Me.AbName2 = New System.Windows.Forms.TextBox()
        Me.AbName = New System.Windows.Forms.TextBox()
        Me.AbID = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.AbASuche = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DeuEng = New System.Windows.Forms.CheckBox()
        Me.EMail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ETele = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ELKZ = New System.Windows.Forms.TextBox()
        Me.ELand = New System.Windows.Forms.ComboBox()
        Me.AdrCtrl = New System.Windows.Forms.CheckBox()
        Me.EPLZ = New System.Windows.Forms.TextBox()
        Me.EOrt = New System.Windows.Forms.TextBox()
        Me.EAdr2 = New System.Windows.Forms.TextBox()
        Me.EHnr = New System.Windows.Forms.TextBox()
        Me.EAdr = New System.Windows.Forms.TextBox()
        Me.EAnspr = New System.Windows.Forms.TextBox()
        Me.EName2 = New System.Windows.Forms.TextBox()
        Me.EName = New System.Windows.Forms.TextBox()
        Me.ENr = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.EASuche = New System.Windows.Forms.Button()
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.PLZ_OrteTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.PLZ_OrteTableAdapter()
        Me.LKZBinding = New System.Windows.Forms.BindingSource(Me.components)
        Me.LaenderKzTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.LaenderKzTableAdapter()
        Me.ALKZBinding = New System.Windows.Forms.BindingSource(Me.components)
        Me.VersArtTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.VersArtTableAdapter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZUmst.SuspendLayout()
        CType(Me.OrteD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLZOrteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZNotizen.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Navi.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.LKZBinding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALKZBinding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RägeToolStripMenuItem, Me.AbholungAnmelden, Me.DruckenToolStripMenuItem, Me.EmpfängerToolStripMenuItem, Me.AbsenderToolStripMenuItem, Me.SendungsimportToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.ToolStripMenuItem1, Me.InfoToolStripMenuItem, Me.PreisvorschauToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(1, 86)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(729, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'RägeToolStripMenuItem
        '
        Me.RägeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÄndernToolStripMenuItem, Me.TagesabschlussToolStripMenuItem, Me.AuslieferzustandLadenToolStripMenuItem, Me.AnzeigeLieferzustandToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.RägeToolStripMenuItem.Name = "RägeToolStripMenuItem"
        Me.RägeToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.RägeToolStripMenuItem.Text = "Aufträge"
        '
        'ÄndernToolStripMenuItem
        '
        Me.ÄndernToolStripMenuItem.Name = "ÄndernToolStripMenuItem"
        Me.ÄndernToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ÄndernToolStripMenuItem.Text = "Auftragsliste"
        '
        'TagesabschlussToolStripMenuItem
        '
        Me.TagesabschlussToolStripMenuItem.Name = "TagesabschlussToolStripMenuItem"
        Me.TagesabschlussToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.TagesabschlussToolStripMenuItem.Text = "Tagesabschluss (Aufträge senden)"
        '
        'AuslieferzustandLadenToolStripMenuItem
        '
        Me.AuslieferzustandLadenToolStripMenuItem.Name = "AuslieferzustandLadenToolStripMenuItem"
        Me.AuslieferzustandLadenToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.AuslieferzustandLadenToolStripMenuItem.Text = "Auslieferzustand laden"
        '
        'AnzeigeLieferzustandToolStripMenuItem
        '
        Me.AnzeigeLieferzustandToolStripMenuItem.Name = "AnzeigeLieferzustandToolStripMenuItem"
        Me.AnzeigeLieferzustandToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.AnzeigeLieferzustandToolStripMenuItem.Text = "Anzeige Auslieferzustand"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'AbholungAnmelden
        '
        Me.AbholungAnmelden.Name = "AbholungAnmelden"
        Me.AbholungAnmelden.Size = New System.Drawing.Size(128, 20)
        Me.AbholungAnmelden.Text = "Abholung anmelden"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckVersandschein, Me.VorschauTL, Me.ErsatzTL})
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.DruckenToolStripMenuItem.Text = "Drucken"
        '
        'DruckVersandschein
        '
        Me.DruckVersandschein.Name = "DruckVersandschein"
        Me.DruckVersandschein.Size = New System.Drawing.Size(230, 22)
        Me.DruckVersandschein.Text = "Anzeige/Druck Versandschein"
        '
        'VorschauTL
        '
        Me.VorschauTL.Name = "VorschauTL"
        Me.VorschauTL.Size = New System.Drawing.Size(230, 22)
        Me.VorschauTL.Text = "Vorschau Tagesabschlussliste"
        '
        'ErsatzTL
        '
        Me.ErsatzTL.Name = "ErsatzTL"
        Me.ErsatzTL.Size = New System.Drawing.Size(230, 22)
        Me.ErsatzTL.Text = "Ersatz Tagesabschlussliste"
        '
        'EmpfängerToolStripMenuItem
        '
        Me.EmpfängerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ErfassenToolStripMenuItem1, Me.ÄndernToolStripMenuItem1, Me.ImportEpfängerToolStripMenuItem})
        Me.EmpfängerToolStripMenuItem.Name = "EmpfängerToolStripMenuItem"
        Me.EmpfängerToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.EmpfängerToolStripMenuItem.Text = "Empfänger"
        '
        'ErfassenToolStripMenuItem1
        '
        Me.ErfassenToolStripMenuItem1.Name = "ErfassenToolStripMenuItem1"
        Me.ErfassenToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.ErfassenToolStripMenuItem1.Text = "Empfänger neu"
        '
        'ÄndernToolStripMenuItem1
        '
        Me.ÄndernToolStripMenuItem1.Name = "ÄndernToolStripMenuItem1"
        Me.ÄndernToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.ÄndernToolStripMenuItem1.Text = "Empfänger ändern"
        '
        'ImportEpfängerToolStripMenuItem
        '
        Me.ImportEpfängerToolStripMenuItem.Name = "ImportEpfängerToolStripMenuItem"
        Me.ImportEpfängerToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ImportEpfängerToolStripMenuItem.Text = "Import Empfänger"
        '
        'AbsenderToolStripMenuItem
        '
        Me.AbsenderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ErfassenToolStripMenuItem2, Me.ÄndernToolStripMenuItem2})
        Me.AbsenderToolStripMenuItem.Name = "AbsenderToolStripMenuItem"
        Me.AbsenderToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.AbsenderToolStripMenuItem.Text = "Absender"
        '
        'ErfassenToolStripMenuItem2
        '
        Me.ErfassenToolStripMenuItem2.Name = "ErfassenToolStripMenuItem2"
        Me.ErfassenToolStripMenuItem2.Size = New System.Drawing.Size(164, 22)
        Me.ErfassenToolStripMenuItem2.Text = "Absender neu"
        '
        'ÄndernToolStripMenuItem2
        '
        Me.ÄndernToolStripMenuItem2.Name = "ÄndernToolStripMenuItem2"
        Me.ÄndernToolStripMenuItem2.Size = New System.Drawing.Size(164, 22)
        Me.ÄndernToolStripMenuItem2.Text = "Absender ändern"
        '
        'SendungsimportToolStripMenuItem
        '
        Me.SendungsimportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoSendungsimport, Me.StopSendungsimportToolStripMenuItem, Me.Importfehler, Me.ImportEinstellungen})
        Me.SendungsimportToolStripMenuItem.Name = "SendungsimportToolStripMenuItem"
        Me.SendungsimportToolStripMenuItem.Size = New System.Drawing.Size(104, 20)
        Me.SendungsimportToolStripMenuItem.Text = "Import Aufträge"
        '
        'AutoSendungsimport
        '
        Me.AutoSendungsimport.Name = "AutoSendungsimport"
        Me.AutoSendungsimport.Size = New System.Drawing.Size(205, 22)
        Me.AutoSendungsimport.Text = "Autom. Sendungsimport"
        '
        'StopSendungsimportToolStripMenuItem
        '
        Me.StopSendungsimportToolStripMenuItem.Name = "StopSendungsimportToolStripMenuItem"
        Me.StopSendungsimportToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.StopSendungsimportToolStripMenuItem.Text = "Stop Sendungsimport"
        '
        'Importfehler
        '
        Me.Importfehler.Name = "Importfehler"
        Me.Importfehler.Size = New System.Drawing.Size(205, 22)
        Me.Importfehler.Text = "Importfehler"
        '
        'ImportEinstellungen
        '
        Me.ImportEinstellungen.Name = "ImportEinstellungen"
        Me.ImportEinstellungen.Size = New System.Drawing.Size(205, 22)
        Me.ImportEinstellungen.Text = "Import Einstellungen"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SystemeinstellungenToolStripMenuItem, Me.DruckeinstellungenToolStripMenuItem, Me.ImportAufträgeToolStripMenuItem, Me.DbReparierenverdichtenToolStripMenuItem, Me.UpdateToolStripMenuItem, Me.Fernwartung})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'SystemeinstellungenToolStripMenuItem
        '
        Me.SystemeinstellungenToolStripMenuItem.Name = "SystemeinstellungenToolStripMenuItem"
        Me.SystemeinstellungenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.SystemeinstellungenToolStripMenuItem.Text = "Systemeinstellungen"
        '
        'DruckeinstellungenToolStripMenuItem
        '
        Me.DruckeinstellungenToolStripMenuItem.Name = "DruckeinstellungenToolStripMenuItem"
        Me.DruckeinstellungenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.DruckeinstellungenToolStripMenuItem.Text = "Einstellungen/Optionen"
        '
        'ImportAufträgeToolStripMenuItem
        '
        Me.ImportAufträgeToolStripMenuItem.Name = "ImportAufträgeToolStripMenuItem"
        Me.ImportAufträgeToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ImportAufträgeToolStripMenuItem.Text = "Manueller Import Aufträge"
        '
        'DbReparierenverdichtenToolStripMenuItem
        '
        Me.DbReparierenverdichtenToolStripMenuItem.Name = "DbReparierenverdichtenToolStripMenuItem"
        Me.DbReparierenverdichtenToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.DbReparierenverdichtenToolStripMenuItem.Text = "Db reparieren/komprimieren"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.UpdateToolStripMenuItem.Text = "Download Update"
        '
        'Fernwartung
        '
        Me.Fernwartung.Name = "Fernwartung"
        Me.Fernwartung.Size = New System.Drawing.Size(225, 22)
        Me.Fernwartung.Text = "Fernwartung"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.ToolStripMenuItem1.Text = "Hilfe"
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'PreisvorschauToolStripMenuItem
        '
        Me.PreisvorschauToolStripMenuItem.Name = "PreisvorschauToolStripMenuItem"
        Me.PreisvorschauToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.PreisvorschauToolStripMenuItem.Text = "Preisrechner"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.ZUmst)
        Me.Panel1.Controls.Add(Me.OrteD)
        Me.Panel1.Controls.Add(Me.ZNotizen)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.PictureBox)
        Me.Panel1.Controls.Add(Me.Kalender)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Navi)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Location = New System.Drawing.Point(0, 113)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1012, 565)
        Me.Panel1.TabIndex = 2
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(912, 66)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(62, 37)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 150
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'ZUmst
        '
        Me.ZUmst.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ZUmst.Controls.Add(Me.UmstZurueck)
        Me.ZUmst.Controls.Add(Me.UmstText2)
        Me.ZUmst.Controls.Add(Me.UmstText1)
        Me.ZUmst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZUmst.Location = New System.Drawing.Point(387, 157)
        Me.ZUmst.Name = "ZUmst"
        Me.ZUmst.Size = New System.Drawing.Size(286, 109)
        Me.ZUmst.TabIndex = 149
        Me.ZUmst.TabStop = False
        Me.ZUmst.Text = "Warenbezeichnung für Umsatzsteuerzwecke"
        Me.ZUmst.Visible = False
        '
        'UmstZurueck
        '
        Me.UmstZurueck.Location = New System.Drawing.Point(189, 76)
        Me.UmstZurueck.Name = "UmstZurueck"
        Me.UmstZurueck.Size = New System.Drawing.Size(74, 23)
        Me.UmstZurueck.TabIndex = 7
        Me.UmstZurueck.Text = "Zurueck"
        Me.UmstZurueck.UseVisualStyleBackColor = True
        '
        'UmstText2
        '
        Me.UmstText2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UmstText2.Location = New System.Drawing.Point(12, 45)
        Me.UmstText2.MaxLength = 30
        Me.UmstText2.Multiline = False
        Me.UmstText2.Name = "UmstText2"
        Me.UmstText2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.UmstText2.Size = New System.Drawing.Size(253, 23)
        Me.UmstText2.TabIndex = 4
        Me.UmstText2.Text = ""
        '
        'UmstText1
        '
        Me.UmstText1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UmstText1.Location = New System.Drawing.Point(12, 19)
        Me.UmstText1.MaxLength = 30
        Me.UmstText1.Multiline = False
        Me.UmstText1.Name = "UmstText1"
        Me.UmstText1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.UmstText1.Size = New System.Drawing.Size(253, 22)
        Me.UmstText1.TabIndex = 1
        Me.UmstText1.Text = ""
        '
        'OrteD
        '
        Me.OrteD.AllowUserToAddRows = False
        Me.OrteD.AllowUserToDeleteRows = False
        Me.OrteD.AllowUserToResizeColumns = False
        Me.OrteD.AllowUserToResizeRows = False
        Me.OrteD.AutoGenerateColumns = False
        Me.OrteD.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OrteD.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.OrteD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OrteD.ColumnHeadersVisible = False
        Me.OrteD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.DataGridViewTextBoxColumn1, Me.OrtnameDataGridViewTextBoxColumn1})
        Me.OrteD.DataSource = Me.PLZOrteBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OrteD.DefaultCellStyle = DataGridViewCellStyle2
        Me.OrteD.Location = New System.Drawing.Point(282, 437)
        Me.OrteD.MultiSelect = False
        Me.OrteD.Name = "OrteD"
        Me.OrteD.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OrteD.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.OrteD.RowHeadersVisible = False
        Me.OrteD.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.OrteD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OrteD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OrteD.ShowEditingIcon = False
        Me.OrteD.Size = New System.Drawing.Size(195, 156)
        Me.OrteD.TabIndex = 128
        Me.OrteD.TabStop = False
        Me.OrteD.Visible = False
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Land"
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Plz"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Plz"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'OrtnameDataGridViewTextBoxColumn1
        '
        Me.OrtnameDataGridViewTextBoxColumn1.DataPropertyName = "Ortname"
        Me.OrtnameDataGridViewTextBoxColumn1.HeaderText = "Ortname"
        Me.OrtnameDataGridViewTextBoxColumn1.Name = "OrtnameDataGridViewTextBoxColumn1"
        Me.OrtnameDataGridViewTextBoxColumn1.ReadOnly = True
        Me.OrtnameDataGridViewTextBoxColumn1.Width = 140
        '
        'PLZOrteBindingSource
        '
        Me.PLZOrteBindingSource.DataMember = "PLZ_Orte"
        Me.PLZOrteBindingSource.DataSource = Me.Db_auf_off
        '
        'Db_auf_off
        '
        Me.Db_auf_off.DataSetName = "db_auf_off"
        Me.Db_auf_off.EnforceConstraints = False
        Me.Db_auf_off.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ZNotizen
        '
        Me.ZNotizen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ZNotizen.Controls.Add(Me.Zurueck)
        Me.ZNotizen.Controls.Add(Me.NotEmpf)
        Me.ZNotizen.Controls.Add(Me.NotKur)
        Me.ZNotizen.Controls.Add(Me.Label38)
        Me.ZNotizen.Controls.Add(Me.Label39)
        Me.ZNotizen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZNotizen.Location = New System.Drawing.Point(311, 104)
        Me.ZNotizen.Name = "ZNotizen"
        Me.ZNotizen.Size = New System.Drawing.Size(407, 190)
        Me.ZNotizen.TabIndex = 138
        Me.ZNotizen.TabStop = False
        Me.ZNotizen.Text = "Zusatzinformation"
        Me.ZNotizen.Visible = False
        '
        'Zurueck
        '
        Me.Zurueck.Location = New System.Drawing.Point(313, 156)
        Me.Zurueck.Name = "Zurueck"
        Me.Zurueck.Size = New System.Drawing.Size(74, 23)
        Me.Zurueck.TabIndex = 7
        Me.Zurueck.Text = "Zurueck"
        Me.Zurueck.UseVisualStyleBackColor = True
        '
        'NotEmpf
        '
        Me.NotEmpf.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotEmpf.Location = New System.Drawing.Point(134, 92)
        Me.NotEmpf.MaxLength = 90
        Me.NotEmpf.Name = "NotEmpf"
        Me.NotEmpf.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.NotEmpf.Size = New System.Drawing.Size(253, 58)
        Me.NotEmpf.TabIndex = 4
        Me.NotEmpf.Text = ""
        '
        'NotKur
        '
        Me.NotKur.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotKur.Location = New System.Drawing.Point(134, 25)
        Me.NotKur.MaxLength = 90
        Me.NotKur.Name = "NotKur"
        Me.NotKur.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.NotKur.Size = New System.Drawing.Size(253, 58)
        Me.NotKur.TabIndex = 1
        Me.NotKur.Text = ""
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(13, 96)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 13)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Info an Zustellkurier"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(13, 29)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(118, 13)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "Info an PELVARIO"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Preis)
        Me.GroupBox2.Controls.Add(Me.Kopieren)
        Me.GroupBox2.Controls.Add(Me.Loeschen)
        Me.GroupBox2.Controls.Add(Me.Neu)
        Me.GroupBox2.Controls.Add(Me.Aendern)
        Me.GroupBox2.Controls.Add(Me.zurueck1)
        Me.GroupBox2.Controls.Add(Me.Speichern)
        Me.GroupBox2.Location = New System.Drawing.Point(463, 482)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(443, 76)
        Me.GroupBox2.TabIndex = 148
        Me.GroupBox2.TabStop = False
        '
        'Preis
        '
        Me.Preis.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Preis.Location = New System.Drawing.Point(15, 45)
        Me.Preis.Name = "Preis"
        Me.Preis.Size = New System.Drawing.Size(79, 24)
        Me.Preis.TabIndex = 146
        Me.Preis.TabStop = False
        Me.Preis.Text = "Preis Sendung"
        Me.Preis.UseVisualStyleBackColor = True
        '
        'Kopieren
        '
        Me.Kopieren.Enabled = False
        Me.Kopieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Kopieren.Location = New System.Drawing.Point(261, 16)
        Me.Kopieren.Name = "Kopieren"
        Me.Kopieren.Size = New System.Drawing.Size(79, 24)
        Me.Kopieren.TabIndex = 145
        Me.Kopieren.Text = "Kopieren"
        Me.Kopieren.UseVisualStyleBackColor = True
        '
        'Loeschen
        '
        Me.Loeschen.Image = CType(resources.GetObject("Loeschen.Image"), System.Drawing.Image)
        Me.Loeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Loeschen.Location = New System.Drawing.Point(179, 16)
        Me.Loeschen.Name = "Loeschen"
        Me.Loeschen.Size = New System.Drawing.Size(79, 24)
        Me.Loeschen.TabIndex = 131
        Me.Loeschen.TabStop = False
        Me.Loeschen.Text = "Löschen"
        Me.Loeschen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Loeschen.UseVisualStyleBackColor = True
        '
        'Neu
        '
        Me.Neu.Enabled = False
        Me.Neu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Neu.Location = New System.Drawing.Point(15, 16)
        Me.Neu.Name = "Neu"
        Me.Neu.Size = New System.Drawing.Size(79, 24)
        Me.Neu.TabIndex = 129
        Me.Neu.TabStop = False
        Me.Neu.Text = "Abbruch"
        Me.Neu.UseVisualStyleBackColor = True
        '
        'Aendern
        '
        Me.Aendern.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Aendern.Location = New System.Drawing.Point(97, 16)
        Me.Aendern.Name = "Aendern"
        Me.Aendern.Size = New System.Drawing.Size(79, 24)
        Me.Aendern.TabIndex = 130
        Me.Aendern.TabStop = False
        Me.Aendern.Text = "Ändern"
        Me.Aendern.UseVisualStyleBackColor = True
        '
        'zurueck1
        '
        Me.zurueck1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.zurueck1.Location = New System.Drawing.Point(329, 46)
        Me.zurueck1.Name = "zurueck1"
        Me.zurueck1.Size = New System.Drawing.Size(94, 23)
        Me.zurueck1.TabIndex = 143
        Me.zurueck1.Text = "Tagesabschluss"
        Me.zurueck1.UseVisualStyleBackColor = True
        '
        'Speichern
        '
        Me.Speichern.Image = CType(resources.GetObject("Speichern.Image"), System.Drawing.Image)
        Me.Speichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Speichern.Location = New System.Drawing.Point(344, 16)
        Me.Speichern.Name = "Speichern"
        Me.Speichern.Size = New System.Drawing.Size(79, 24)
        Me.Speichern.TabIndex = 142
        Me.Speichern.Text = "Speichern"
        Me.Speichern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Speichern.UseVisualStyleBackColor = True
        '
        'PictureBox
        '
        Me.PictureBox.Image = CType(resources.GetObject("PictureBox.Image"), System.Drawing.Image)
        Me.PictureBox.Location = New System.Drawing.Point(912, 17)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(62, 37)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox.TabIndex = 25
        Me.PictureBox.TabStop = False
        Me.PictureBox.Visible = False
        '
        'Kalender
        '
        Me.Kalender.Location = New System.Drawing.Point(282, 64)
        Me.Kalender.MaxSelectionCount = 1
        Me.Kalender.Name = "Kalender"
        Me.Kalender.TabIndex = 25
        Me.Kalender.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LZoll)
        Me.GroupBox4.Controls.Add(Me.Zoll)
        Me.GroupBox4.Controls.Add(Me.TermPl)
        Me.GroupBox4.Controls.Add(Me.TermPl2)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.WoTa)
        Me.GroupBox4.Controls.Add(Me.Inhalt)
        Me.GroupBox4.Controls.Add(Me.PODMeld)
        Me.GroupBox4.Controls.Add(Me.PODArt)
        Me.GroupBox4.Controls.Add(Me.ZBis)
        Me.GroupBox4.Controls.Add(Me.ZVon)
        Me.GroupBox4.Controls.Add(Me.ZTermin)
        Me.GroupBox4.Controls.Add(Me.Zustell)
        Me.GroupBox4.Controls.Add(Me.ZNNArt)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.ZZVersWert)
        Me.GroupBox4.Controls.Add(Me.ZNNWert)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.ZReAn)
        Me.GroupBox4.Controls.Add(Me.ZZuVers)
        Me.GroupBox4.Controls.Add(Me.ZNN)
        Me.GroupBox4.Controls.Add(Me.ZPersZu)
        Me.GroupBox4.Controls.Add(Me.ZEBest)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Location = New System.Drawing.Point(463, 247)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(443, 229)
        Me.GroupBox4.TabIndex = 137
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Zusatzoptionen"
        '
        'LZoll
        '
        Me.LZoll.AutoSize = True
        Me.LZoll.Location = New System.Drawing.Point(14, 195)
        Me.LZoll.Name = "LZoll"
        Me.LZoll.Size = New System.Drawing.Size(106, 13)
        Me.LZoll.TabIndex = 42
        Me.LZoll.Text = "Zölle und Steuern an"
        '
        'Zoll
        '
        Me.Zoll.AllowDrop = True
        Me.Zoll.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Zoll.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Zoll.BackColor = System.Drawing.Color.White
        Me.Zoll.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Zoll.Enabled = False
        Me.Zoll.FormattingEnabled = True
        Me.Zoll.Items.AddRange(New Object() {"Empfänger", "Absender"})
        Me.Zoll.Location = New System.Drawing.Point(121, 191)
        Me.Zoll.Name = "Zoll"
        Me.Zoll.Size = New System.Drawing.Size(85, 21)
        Me.Zoll.TabIndex = 43
        Me.Zoll.TabStop = False
        '
        'TermPl
        '
        Me.TermPl.AutoSize = True
        Me.TermPl.Checked = True
        Me.TermPl.Location = New System.Drawing.Point(12, 17)
        Me.TermPl.Name = "TermPl"
        Me.TermPl.Size = New System.Drawing.Size(389, 17)
        Me.TermPl.TabIndex = 41
        Me.TermPl.TabStop = True
        Me.TermPl.Text = "Termin lt. Preisliste (Terminwunsch nur nach Abstimmung mit PELVARIO)"
        Me.TermPl.UseVisualStyleBackColor = True
        '
        'TermPl2
        '
        Me.TermPl2.AutoSize = True
        Me.TermPl2.Location = New System.Drawing.Point(12, 43)
        Me.TermPl2.Name = "TermPl2"
        Me.TermPl2.Size = New System.Drawing.Size(14, 13)
        Me.TermPl2.TabIndex = 40
        Me.TermPl2.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(238, 67)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 13)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "an"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(225, 142)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(33, 13)
        Me.Label29.TabIndex = 37
        Me.Label29.Text = "Inhalt"
        '
        'WoTa
        '
        Me.WoTa.AutoSize = True
        Me.WoTa.Location = New System.Drawing.Point(185, 43)
        Me.WoTa.Name = "WoTa"
        Me.WoTa.Size = New System.Drawing.Size(22, 13)
        Me.WoTa.TabIndex = 35
        Me.WoTa.Text = "Mo"
        '
        'Inhalt
        '
        Me.Inhalt.Location = New System.Drawing.Point(261, 140)
        Me.Inhalt.MaxLength = 50
        Me.Inhalt.Name = "Inhalt"
        Me.Inhalt.Size = New System.Drawing.Size(176, 20)
        Me.Inhalt.TabIndex = 34
        Me.Inhalt.TabStop = False
        '
        'PODMeld
        '
        Me.PODMeld.BackColor = System.Drawing.SystemColors.Window
        Me.PODMeld.Enabled = False
        Me.PODMeld.Location = New System.Drawing.Point(261, 65)
        Me.PODMeld.MaxLength = 50
        Me.PODMeld.Multiline = True
        Me.PODMeld.Name = "PODMeld"
        Me.PODMeld.Size = New System.Drawing.Size(176, 20)
        Me.PODMeld.TabIndex = 28
        Me.PODMeld.TabStop = False
        '
        'PODArt
        '
        Me.PODArt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PODArt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PODArt.BackColor = System.Drawing.SystemColors.Window
        Me.PODArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PODArt.Enabled = False
        Me.PODArt.FormattingEnabled = True
        Me.PODArt.Items.AddRange(New Object() {"Email", "Telefon"})
        Me.PODArt.Location = New System.Drawing.Point(121, 65)
        Me.PODArt.Name = "PODArt"
        Me.PODArt.Size = New System.Drawing.Size(85, 21)
        Me.PODArt.TabIndex = 27
        Me.PODArt.TabStop = False
        '
        'ZBis
        '
        Me.ZBis.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.ZBis.ForeColor = System.Drawing.Color.Black
        Me.ZBis.Location = New System.Drawing.Point(339, 40)
        Me.ZBis.Mask = "90:00"
        Me.ZBis.Name = "ZBis"
        Me.ZBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ZBis.Size = New System.Drawing.Size(46, 20)
        Me.ZBis.TabIndex = 26
        Me.ZBis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ZBis.ValidatingType = GetType(Date)
        '
        'ZVon
        '
        Me.ZVon.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.ZVon.ForeColor = System.Drawing.Color.Black
        Me.ZVon.Location = New System.Drawing.Point(261, 40)
        Me.ZVon.Mask = "90:00"
        Me.ZVon.Name = "ZVon"
        Me.ZVon.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ZVon.Size = New System.Drawing.Size(46, 20)
        Me.ZVon.TabIndex = 25
        Me.ZVon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ZVon.ValidatingType = GetType(Date)
        '
        'ZTermin
        '
        Me.ZTermin.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.ZTermin.ForeColor = System.Drawing.Color.Black
        Me.ZTermin.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.ZTermin.Location = New System.Drawing.Point(121, 40)
        Me.ZTermin.Mask = "00/00/0000"
        Me.ZTermin.Name = "ZTermin"
        Me.ZTermin.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ZTermin.ReadOnly = True
        Me.ZTermin.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ZTermin.Size = New System.Drawing.Size(60, 20)
        Me.ZTermin.TabIndex = 24
        Me.ZTermin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ZTermin.ValidatingType = GetType(Date)
        '
        'Zustell
        '
        Me.Zustell.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Zustell.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Zustell.BackColor = System.Drawing.SystemColors.Window
        Me.Zustell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Zustell.Enabled = False
        Me.Zustell.FormattingEnabled = True
        Me.Zustell.Items.AddRange(New Object() {"Identprüfung", "Briefkasten", "Nachbar", "Ablage", "Briefkasten/Nachbar"})
        Me.Zustell.Location = New System.Drawing.Point(121, 90)
        Me.Zustell.Name = "Zustell"
        Me.Zustell.Size = New System.Drawing.Size(158, 21)
        Me.Zustell.TabIndex = 29
        Me.Zustell.TabStop = False
        '
        'ZNNArt
        '
        Me.ZNNArt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ZNNArt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ZNNArt.BackColor = System.Drawing.SystemColors.Window
        Me.ZNNArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZNNArt.Enabled = False
        Me.ZNNArt.FormattingEnabled = True
        Me.ZNNArt.Items.AddRange(New Object() {"Bar", "Scheck"})
        Me.ZNNArt.Location = New System.Drawing.Point(261, 115)
        Me.ZNNArt.Name = "ZNNArt"
        Me.ZNNArt.Size = New System.Drawing.Size(83, 21)
        Me.ZNNArt.TabIndex = 31
        Me.ZNNArt.TabStop = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(206, 143)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "€"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(206, 118)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "€"
        '
        'ZZVersWert
        '
        Me.ZZVersWert.BackColor = System.Drawing.SystemColors.Window
        Me.ZZVersWert.Enabled = False
        Me.ZZVersWert.Location = New System.Drawing.Point(121, 140)
        Me.ZZVersWert.MaxLength = 10
        Me.ZZVersWert.Name = "ZZVersWert"
        Me.ZZVersWert.Size = New System.Drawing.Size(85, 20)
        Me.ZZVersWert.TabIndex = 32
        Me.ZZVersWert.TabStop = False
        Me.ZZVersWert.Text = "0,00"
        Me.ZZVersWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ZNNWert
        '
        Me.ZNNWert.BackColor = System.Drawing.SystemColors.Window
        Me.ZNNWert.Enabled = False
        Me.ZNNWert.Location = New System.Drawing.Point(121, 115)
        Me.ZNNWert.MaxLength = 10
        Me.ZNNWert.Name = "ZNNWert"
        Me.ZNNWert.Size = New System.Drawing.Size(85, 20)
        Me.ZNNWert.TabIndex = 30
        Me.ZNNWert.TabStop = False
        Me.ZNNWert.Text = "0,00"
        Me.ZNNWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Enabled = False
        Me.Label23.Location = New System.Drawing.Point(14, 169)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 13)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "Rechnung an"
        '
        'ZReAn
        '
        Me.ZReAn.AllowDrop = True
        Me.ZReAn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ZReAn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ZReAn.BackColor = System.Drawing.Color.White
        Me.ZReAn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZReAn.Enabled = False
        Me.ZReAn.FormattingEnabled = True
        Me.ZReAn.Items.AddRange(New Object() {"Absender", "Empfänger"})
        Me.ZReAn.Location = New System.Drawing.Point(121, 165)
        Me.ZReAn.Name = "ZReAn"
        Me.ZReAn.Size = New System.Drawing.Size(85, 21)
        Me.ZReAn.TabIndex = 33
        Me.ZReAn.TabStop = False
        '
        'ZZuVers
        '
        Me.ZZuVers.AutoSize = True
        Me.ZZuVers.Enabled = False
        Me.ZZuVers.Location = New System.Drawing.Point(12, 142)
        Me.ZZuVers.Name = "ZZuVers"
        Me.ZZuVers.Size = New System.Drawing.Size(88, 17)
        Me.ZZuVers.TabIndex = 28
        Me.ZZuVers.TabStop = False
        Me.ZZuVers.Text = "Versicherung"
        Me.ZZuVers.UseVisualStyleBackColor = True
        '
        'ZNN
        '
        Me.ZNN.AutoSize = True
        Me.ZNN.Enabled = False
        Me.ZNN.Location = New System.Drawing.Point(12, 117)
        Me.ZNN.Name = "ZNN"
        Me.ZNN.Size = New System.Drawing.Size(84, 17)
        Me.ZNN.TabIndex = 25
        Me.ZNN.TabStop = False
        Me.ZNN.Text = "Nachnahme"
        Me.ZNN.UseVisualStyleBackColor = True
        '
        'ZPersZu
        '
        Me.ZPersZu.AutoSize = True
        Me.ZPersZu.Enabled = False
        Me.ZPersZu.Location = New System.Drawing.Point(12, 92)
        Me.ZPersZu.Name = "ZPersZu"
        Me.ZPersZu.Size = New System.Drawing.Size(112, 17)
        Me.ZPersZu.TabIndex = 24
        Me.ZPersZu.TabStop = False
        Me.ZPersZu.Text = "Ausliefer-Optionen"
        Me.ZPersZu.UseVisualStyleBackColor = True
        '
        'ZEBest
        '
        Me.ZEBest.AutoSize = True
        Me.ZEBest.Location = New System.Drawing.Point(12, 67)
        Me.ZEBest.Name = "ZEBest"
        Me.ZEBest.Size = New System.Drawing.Size(89, 17)
        Me.ZEBest.TabIndex = 22
        Me.ZEBest.TabStop = False
        Me.ZEBest.Text = "Auslieferbest."
        Me.ZEBest.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(316, 43)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "bis"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(233, 43)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "von"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(27, 43)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Terminwunsch"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ALand)
        Me.GroupBox3.Controls.Add(Me.APlz)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.AbsendNeu)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.AOrt)
        Me.GroupBox3.Controls.Add(Me.ANr)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Absend)
        Me.GroupBox3.Location = New System.Drawing.Point(463, 138)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(443, 106)
        Me.GroupBox3.TabIndex = 136
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Absender"
        '
        'ALand
        '
        Me.ALand.Location = New System.Drawing.Point(359, 71)
        Me.ALand.Name = "ALand"
        Me.ALand.Size = New System.Drawing.Size(65, 20)
        Me.ALand.TabIndex = 133
        Me.ALand.Visible = False
        '
        'APlz
        '
        Me.APlz.Location = New System.Drawing.Point(359, 52)
        Me.APlz.Name = "APlz"
        Me.APlz.Size = New System.Drawing.Size(65, 20)
        Me.APlz.TabIndex = 132
        Me.APlz.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 131
        Me.Label16.Text = "Ort"
        '
        'AbsendNeu
        '
        Me.AbsendNeu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AbsendNeu.Location = New System.Drawing.Point(348, 19)
        Me.AbsendNeu.Name = "AbsendNeu"
        Me.AbsendNeu.Size = New System.Drawing.Size(77, 24)
        Me.AbsendNeu.TabIndex = 130
        Me.AbsendNeu.TabStop = False
        Me.AbsendNeu.Text = "Absender neu"
        Me.AbsendNeu.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Auswahl"
        '
        'AOrt
        '
        Me.AOrt.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.AOrt.Location = New System.Drawing.Point(85, 68)
        Me.AOrt.MaxLength = 30
        Me.AOrt.Name = "AOrt"
        Me.AOrt.ReadOnly = True
        Me.AOrt.Size = New System.Drawing.Size(245, 20)
        Me.AOrt.TabIndex = 3
        Me.AOrt.TabStop = False
        '
        'ANr
        '
        Me.ANr.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.ANr.Location = New System.Drawing.Point(85, 44)
        Me.ANr.MaxLength = 30
        Me.ANr.Name = "ANr"
        Me.ANr.ReadOnly = True
        Me.ANr.Size = New System.Drawing.Size(62, 20)
        Me.ANr.TabIndex = 2
        Me.ANr.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Kunden-Nr"
        '
        'Absend
        '
        Me.Absend.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Absend.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Absend.BackColor = System.Drawing.Color.White
        Me.Absend.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Absend.FormattingEnabled = True
        Me.Absend.Location = New System.Drawing.Point(84, 19)
        Me.Absend.MaxLength = 20
        Me.Absend.Name = "Absend"
        Me.Absend.Size = New System.Drawing.Size(246, 21)
        Me.Absend.TabIndex = 18
        Me.Absend.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.WBezUmst)
        Me.GroupBox1.Controls.Add(Me.PackSt)
        Me.GroupBox1.Controls.Add(Me.KalSuch)
        Me.GroupBox1.Controls.Add(Me.VArt)
        Me.GroupBox1.Controls.Add(Me.Gewicht)
        Me.GroupBox1.Controls.Add(Me.ZuInfo)
        Me.GroupBox1.Controls.Add(Me.Ref2)
        Me.GroupBox1.Controls.Add(Me.Ref1)
        Me.GroupBox1.Controls.Add(Me.MEXNr)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Packstueck)
        Me.GroupBox1.Controls.Add(Me.ADat)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(96, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(810, 118)
        Me.GroupBox1.TabIndex = 127
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sendung"
        '
        'WBezUmst
        '
        Me.WBezUmst.Location = New System.Drawing.Point(608, 31)
        Me.WBezUmst.Name = "WBezUmst"
        Me.WBezUmst.Size = New System.Drawing.Size(196, 27)
        Me.WBezUmst.TabIndex = 27
        Me.WBezUmst.TabStop = False
        Me.WBezUmst.Text = "Warenbezeichnung für USt-Zwecke"
        Me.WBezUmst.UseVisualStyleBackColor = True
        '
        'PackSt
        '
        Me.PackSt.Location = New System.Drawing.Point(185, 48)
        Me.PackSt.Name = "PackSt"
        Me.PackSt.Size = New System.Drawing.Size(127, 22)
        Me.PackSt.TabIndex = 26
        Me.PackSt.Text = "Packstücke"
        Me.PackSt.UseVisualStyleBackColor = True
        '
        'KalSuch
        '
        Me.KalSuch.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.KalSuch.FlatAppearance.BorderSize = 0
        Me.KalSuch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KalSuch.Image = CType(resources.GetObject("KalSuch.Image"), System.Drawing.Image)
        Me.KalSuch.Location = New System.Drawing.Point(156, 46)
        Me.KalSuch.Name = "KalSuch"
        Me.KalSuch.Size = New System.Drawing.Size(23, 22)
        Me.KalSuch.TabIndex = 24
        Me.KalSuch.TabStop = False
        Me.KalSuch.UseVisualStyleBackColor = True
        '
        'VArt
        '
        Me.VArt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.VArt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.VArt.BackColor = System.Drawing.Color.White
        Me.VArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VArt.DropDownWidth = 200
        Me.VArt.FormattingEnabled = True
        Me.VArt.Location = New System.Drawing.Point(84, 21)
        Me.VArt.MaxDropDownItems = 10
        Me.VArt.Name = "VArt"
        Me.VArt.Size = New System.Drawing.Size(228, 21)
        Me.VArt.TabIndex = 1
        '
        'Gewicht
        '
        Me.Gewicht.BackColor = System.Drawing.Color.White
        Me.Gewicht.Location = New System.Drawing.Point(239, 75)
        Me.Gewicht.MaxLength = 10
        Me.Gewicht.Name = "Gewicht"
        Me.Gewicht.Size = New System.Drawing.Size(72, 20)
        Me.Gewicht.TabIndex = 3
        Me.Gewicht.Text = "0,50"
        Me.Gewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Gewicht.WordWrap = False
        '
        'ZuInfo
        '
        Me.ZuInfo.Location = New System.Drawing.Point(608, 64)
        Me.ZuInfo.Name = "ZuInfo"
        Me.ZuInfo.Size = New System.Drawing.Size(196, 27)
        Me.ZuInfo.TabIndex = 25
        Me.ZuInfo.TabStop = False
        Me.ZuInfo.Text = "Zusatz-Information"
        Me.ZuInfo.UseVisualStyleBackColor = True
        '
        'Ref2
        '
        Me.Ref2.BackColor = System.Drawing.Color.White
        Me.Ref2.Location = New System.Drawing.Point(420, 71)
        Me.Ref2.MaxLength = 20
        Me.Ref2.Name = "Ref2"
        Me.Ref2.Size = New System.Drawing.Size(178, 20)
        Me.Ref2.TabIndex = 6
        '
        'Ref1
        '
        Me.Ref1.BackColor = System.Drawing.Color.White
        Me.Ref1.Location = New System.Drawing.Point(420, 46)
        Me.Ref1.MaxLength = 20
        Me.Ref1.Name = "Ref1"
        Me.Ref1.Size = New System.Drawing.Size(178, 20)
        Me.Ref1.TabIndex = 5
        '
        'MEXNr
        '
        Me.MEXNr.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.MEXNr.Cursor = System.Windows.Forms.Cursors.Default
        Me.MEXNr.Enabled = False
        Me.MEXNr.ForeColor = System.Drawing.Color.Black
        Me.MEXNr.Location = New System.Drawing.Point(420, 21)
        Me.MEXNr.MaxLength = 20
        Me.MEXNr.Name = "MEXNr"
        Me.MEXNr.ReadOnly = True
        Me.MEXNr.Size = New System.Drawing.Size(178, 20)
        Me.MEXNr.TabIndex = 4
        Me.MEXNr.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(358, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Referenz 2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(358, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Referenz 1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(358, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Versand-Nr"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(190, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Gewicht"
        '
        'Packstueck
        '
        Me.Packstueck.BackColor = System.Drawing.Color.White
        Me.Packstueck.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Packstueck.Location = New System.Drawing.Point(84, 75)
        Me.Packstueck.MaxLength = 10
        Me.Packstueck.Name = "Packstueck"
        Me.Packstueck.Size = New System.Drawing.Size(57, 20)
        Me.Packstueck.TabIndex = 2
        Me.Packstueck.Text = "1"
        Me.Packstueck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ADat
        '
        Me.ADat.AccessibleName = "text1(1)"
        Me.ADat.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.ADat.Cursor = System.Windows.Forms.Cursors.Default
        Me.ADat.Location = New System.Drawing.Point(84, 48)
        Me.ADat.Name = "ADat"
        Me.ADat.ReadOnly = True
        Me.ADat.Size = New System.Drawing.Size(66, 20)
        Me.ADat.TabIndex = 4
        Me.ADat.TabStop = False
        Me.ADat.Text = "01.01.2001"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Packstücke"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Datum"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Versandart"
        '
        'Navi
        '
        Me.Navi.Controls.Add(Me.Label28)
        Me.Navi.Controls.Add(Me.Label40)
        Me.Navi.Controls.Add(Me.ivor)
        Me.Navi.Controls.Add(Me.zurück)
        Me.Navi.Controls.Add(Me.izurueck)
        Me.Navi.Controls.Add(Me.vor)
        Me.Navi.Location = New System.Drawing.Point(96, 482)
        Me.Navi.Name = "Navi"
        Me.Navi.Size = New System.Drawing.Size(256, 76)
        Me.Navi.TabIndex = 144
        Me.Navi.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 13)
        Me.Label28.TabIndex = 134
        Me.Label28.Text = "aktuelle Aufträge"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(143, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(99, 13)
        Me.Label40.TabIndex = 139
        Me.Label40.Text = "Importierte Aufträge"
        Me.Label40.Visible = False
        '
        'ivor
        '
        Me.ivor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ivor.Location = New System.Drawing.Point(193, 27)
        Me.ivor.Name = "ivor"
        Me.ivor.Size = New System.Drawing.Size(49, 24)
        Me.ivor.TabIndex = 141
        Me.ivor.TabStop = False
        Me.ivor.Text = ">"
        Me.ivor.UseVisualStyleBackColor = True
        Me.ivor.Visible = False
        '
        'zurück
        '
        Me.zurück.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.zurück.Location = New System.Drawing.Point(7, 27)
        Me.zurück.Name = "zurück"
        Me.zurück.Size = New System.Drawing.Size(49, 24)
        Me.zurück.TabIndex = 132
        Me.zurück.TabStop = False
        Me.zurück.Text = "<"
        Me.zurück.UseVisualStyleBackColor = True
        '
        'izurueck
        '
        Me.izurueck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.izurueck.Location = New System.Drawing.Point(138, 27)
        Me.izurueck.Name = "izurueck"
        Me.izurueck.Size = New System.Drawing.Size(49, 24)
        Me.izurueck.TabIndex = 140
        Me.izurueck.TabStop = False
        Me.izurueck.Text = "<"
        Me.izurueck.UseVisualStyleBackColor = True
        Me.izurueck.Visible = False
        '
        'vor
        '
        Me.vor.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.vor.Location = New System.Drawing.Point(62, 27)
        Me.vor.Name = "vor"
        Me.vor.Size = New System.Drawing.Size(49, 24)
        Me.vor.TabIndex = 133
        Me.vor.TabStop = False
        Me.vor.Text = ">"
        Me.vor.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(96, 142)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(365, 334)
        Me.TabControl1.TabIndex = 147
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.AbDatum)
        Me.TabPage2.Controls.Add(Me.AbBis)
        Me.TabPage2.Controls.Add(Me.AbVon)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.AbTele)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.AbLKZ)
        Me.TabPage2.Controls.Add(Me.AbLand)
        Me.TabPage2.Controls.Add(Me.AAdrCtrl)
        Me.TabPage2.Controls.Add(Me.AbPLZ)
        Me.TabPage2.Controls.Add(Me.AbOrt)
        Me.TabPage2.Controls.Add(Me.AbAdr2)
        Me.TabPage2.Controls.Add(Me.AbHNr)
        Me.TabPage2.Controls.Add(Me.AbAdr)
        Me.TabPage2.Controls.Add(Me.AbAnspr)
        Me.TabPage2.Controls.Add(Me.AbName2)
        Me.TabPage2.Controls.Add(Me.AbName)
        Me.TabPage2.Controls.Add(Me.AbID)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.AbASuche)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(357, 308)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Abholung von"
        '
        'AbDatum
        '
        Me.AbDatum.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.AbDatum.ForeColor = System.Drawing.Color.Black
        Me.AbDatum.Location = New System.Drawing.Point(84, 250)
        Me.AbDatum.Mask = "00/00/0000"
        Me.AbDatum.Name = "AbDatum"
        Me.AbDatum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.AbDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AbDatum.Size = New System.Drawing.Size(60, 20)
        Me.AbDatum.TabIndex = 172
        Me.AbDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AbDatum.ValidatingType = GetType(Date)
        '
        'AbBis
        '
        Me.AbBis.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.AbBis.ForeColor = System.Drawing.Color.Black
        Me.AbBis.Location = New System.Drawing.Point(275, 250)
        Me.AbBis.Mask = "90:00"
        Me.AbBis.Name = "AbBis"
        Me.AbBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.AbBis.Size = New System.Drawing.Size(46, 20)
        Me.AbBis.TabIndex = 174
        Me.AbBis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AbBis.ValidatingType = GetType(Date)
        '
        'AbVon
        '
        Me.AbVon.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.AbVon.ForeColor = System.Drawing.Color.Black
        Me.AbVon.Location = New System.Drawing.Point(197, 250)
        Me.AbVon.Mask = "90:00"
        Me.AbVon.Name = "AbVon"
        Me.AbVon.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.AbVon.Size = New System.Drawing.Size(46, 20)
        Me.AbVon.TabIndex = 173
        Me.AbVon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AbVon.ValidatingType = GetType(Date)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(249, 253)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 175
        Me.Label10.Text = "bis"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(162, 253)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 13)
        Me.Label11.TabIndex = 174
        Me.Label11.Text = "von"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 253)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 172
        Me.Label9.Text = "Abholdatum"
        '
        'AbTele
        '
        Me.AbTele.BackColor = System.Drawing.Color.White
        Me.AbTele.Location = New System.Drawing.Point(84, 224)
        Me.AbTele.MaxLength = 30
        Me.AbTele.Name = "AbTele"
        Me.AbTele.Size = New System.Drawing.Size(184, 20)
        Me.AbTele.TabIndex = 171
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(113, 201)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(10, 13)
        Me.Label43.TabIndex = 170
        Me.Label43.Text = "-"
        '
        'AbLKZ
        '
        Me.AbLKZ.BackColor = System.Drawing.Color.White
        Me.AbLKZ.Enabled = False
        Me.AbLKZ.Location = New System.Drawing.Point(84, 198)
        Me.AbLKZ.MaxLength = 8
        Me.AbLKZ.Name = "AbLKZ"
        Me.AbLKZ.Size = New System.Drawing.Size(28, 20)
        Me.AbLKZ.TabIndex = 169
        '
        'AbLand
        '
        Me.AbLand.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.AbLand.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.AbLand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AbLand.Enabled = False
        Me.AbLand.FormattingEnabled = True
        Me.AbLand.Location = New System.Drawing.Point(84, 170)
        Me.AbLand.Name = "AbLand"
        Me.AbLand.Size = New System.Drawing.Size(161, 21)
        Me.AbLand.TabIndex = 164
        '
        'AAdrCtrl
        '
        Me.AAdrCtrl.AutoSize = True
        Me.AAdrCtrl.Checked = True
        Me.AAdrCtrl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AAdrCtrl.Location = New System.Drawing.Point(232, 14)
        Me.AAdrCtrl.Name = "AAdrCtrl"
        Me.AAdrCtrl.Size = New System.Drawing.Size(91, 17)
        Me.AAdrCtrl.TabIndex = 168
        Me.AAdrCtrl.TabStop = False
        Me.AAdrCtrl.Text = "Adr speichern"
        Me.AAdrCtrl.UseVisualStyleBackColor = True
        '
        'AbPLZ
        '
        Me.AbPLZ.BackColor = System.Drawing.Color.White
        Me.AbPLZ.Location = New System.Drawing.Point(125, 198)
        Me.AbPLZ.MaxLength = 8
        Me.AbPLZ.Name = "AbPLZ"
        Me.AbPLZ.Size = New System.Drawing.Size(48, 20)
        Me.AbPLZ.TabIndex = 165
        '
        'AbOrt
        '
        Me.AbOrt.BackColor = System.Drawing.Color.White
        Me.AbOrt.Location = New System.Drawing.Point(179, 198)
        Me.AbOrt.MaxLength = 30
        Me.AbOrt.Name = "AbOrt"
        Me.AbOrt.Size = New System.Drawing.Size(174, 20)
        Me.AbOrt.TabIndex = 166
        '
        'AbAdr2
        '
        Me.AbAdr2.BackColor = System.Drawing.Color.White
        Me.AbAdr2.Location = New System.Drawing.Point(84, 144)
        Me.AbAdr2.MaxLength = 30
        Me.AbAdr2.Name = "AbAdr2"
        Me.AbAdr2.Size = New System.Drawing.Size(246, 20)
        Me.AbAdr2.TabIndex = 163
        '
        'AbHNr
        '
        Me.AbHNr.BackColor = System.Drawing.Color.White
        Me.AbHNr.Location = New System.Drawing.Point(274, 118)
        Me.AbHNr.MaxLength = 10
        Me.AbHNr.Name = "AbHNr"
        Me.AbHNr.Size = New System.Drawing.Size(56, 20)
        Me.AbHNr.TabIndex = 162
        '
        'AbAdr
        '
        Me.AbAdr.BackColor = System.Drawing.Color.White
        Me.AbAdr.Location = New System.Drawing.Point(84, 118)
        Me.AbAdr.MaxLength = 30
        Me.AbAdr.Name = "AbAdr"
        Me.AbAdr.Size = New System.Drawing.Size(184, 20)
        Me.AbAdr.TabIndex = 161
        '
        'AbAnspr
        '
        Me.AbAnspr.BackColor = System.Drawing.Color.White
        Me.AbAnspr.Location = New System.Drawing.Point(84, 92)
        Me.AbAnspr.MaxLength = 30
        Me.AbAnspr.Name = "AbAnspr"
        Me.AbAnspr.Size = New System.Drawing.Size(246, 20)
        Me.AbAnspr.TabIndex = 160
        '
        'AbName2
        '
        Me.AbName2.BackColor = System.Drawing.Color.White
        Me.AbName2.Location = New System.Drawing.Point(84, 66)
        Me.AbName2.MaxLength = 30
        Me.AbName2.Name = "AbName2"
        Me.AbName2.Size = New System.Drawing.Size(246, 20)
        Me.AbName2.TabIndex = 158
        '
        'AbName
        '
        Me.AbName.BackColor = System.Drawing.Color.White
        Me.AbName.Location = New System.Drawing.Point(84, 40)
        Me.AbName.MaxLength = 30
        Me.AbName.Name = "AbName"
        Me.AbName.Size = New System.Drawing.Size(204, 20)
        Me.AbName.TabIndex = 156
        '
        'AbID
        '
        Me.AbID.BackColor = System.Drawing.Color.White
        Me.AbID.Location = New System.Drawing.Point(84, 14)
        Me.AbID.MaxLength = 30
        Me.AbID.Name = "AbID"
        Me.AbID.Size = New System.Drawing.Size(103, 20)
        Me.AbID.TabIndex = 154
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(13, 227)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(43, 13)
        Me.Label44.TabIndex = 159
        Me.Label44.Text = "Telefon"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(13, 201)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 13)
        Me.Label45.TabIndex = 157
        Me.Label45.Text = "PLZ / Ort"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(13, 173)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(31, 13)
        Me.Label46.TabIndex = 155
        Me.Label46.Text = "Land"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(13, 147)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(54, 13)
        Me.Label47.TabIndex = 153
        Me.Label47.Text = "Adresse 2"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(13, 121)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(60, 13)
        Me.Label48.TabIndex = 152
        Me.Label48.Text = "Straße / Nr"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(13, 95)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 13)
        Me.Label49.TabIndex = 151
        Me.Label49.Text = "Ansprechp."
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(13, 69)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(44, 13)
        Me.Label50.TabIndex = 150
        Me.Label50.Text = "Name 2"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(13, 43)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(35, 13)
        Me.Label51.TabIndex = 149
        Me.Label51.Text = "Name"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(13, 17)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 13)
        Me.Label52.TabIndex = 148
        Me.Label52.Text = "AbholID"
        '
        'AbASuche
        '
        Me.AbASuche.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.AbASuche.FlatAppearance.BorderSize = 0
        Me.AbASuche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AbASuche.Image = CType(resources.GetObject("AbASuche.Image"), System.Drawing.Image)
        Me.AbASuche.Location = New System.Drawing.Point(193, 11)
        Me.AbASuche.Name = "AbASuche"
        Me.AbASuche.Size = New System.Drawing.Size(22, 22)
        Me.AbASuche.TabIndex = 167
        Me.AbASuche.TabStop = False
        Me.AbASuche.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.DeuEng)
        Me.TabPage1.Controls.Add(Me.EMail)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.ETele)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.ELKZ)
        Me.TabPage1.Controls.Add(Me.ELand)
        Me.TabPage1.Controls.Add(Me.AdrCtrl)
        Me.TabPage1.Controls.Add(Me.EPLZ)
        Me.TabPage1.Controls.Add(Me.EOrt)
        Me.TabPage1.Controls.Add(Me.EAdr2)
        Me.TabPage1.Controls.Add(Me.EHnr)
        Me.TabPage1.Controls.Add(Me.EAdr)
        Me.TabPage1.Controls.Add(Me.EAnspr)
        Me.TabPage1.Controls.Add(Me.EName2)
        Me.TabPage1.Controls.Add(Me.EName)
        Me.TabPage1.Controls.Add(Me.ENr)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.EASuche)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(357, 308)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Zustellung an"
        '
        'DeuEng
        '
        Me.DeuEng.AutoSize = True
        Me.DeuEng.Location = New System.Drawing.Point(285, 253)
        Me.DeuEng.Name = "DeuEng"
        Me.DeuEng.Size = New System.Drawing.Size(66, 17)
        Me.DeuEng.TabIndex = 174
        Me.DeuEng.Text = "Englisch"
        Me.DeuEng.UseVisualStyleBackColor = True
        '
        'EMail
        '
        Me.EMail.Location = New System.Drawing.Point(84, 250)
        Me.EMail.MaxLength = 50
        Me.EMail.Name = "EMail"
        Me.EMail.Size = New System.Drawing.Size(184, 20)
        Me.EMail.TabIndex = 173
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 172
        Me.Label8.Text = "EMail"
        '
        'ETele
        '
        Me.ETele.BackColor = System.Drawing.Color.White
        Me.ETele.Location = New System.Drawing.Point(84, 224)
        Me.ETele.MaxLength = 30
        Me.ETele.Name = "ETele"
        Me.ETele.Size = New System.Drawing.Size(184, 20)
        Me.ETele.TabIndex = 171
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(113, 199)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(10, 13)
        Me.Label27.TabIndex = 170
        Me.Label27.Text = "-"
        '
        'ELKZ
        '
        Me.ELKZ.BackColor = System.Drawing.Color.White
        Me.ELKZ.Enabled = False
        Me.ELKZ.Location = New System.Drawing.Point(84, 198)
        Me.ELKZ.MaxLength = 8
        Me.ELKZ.Name = "ELKZ"
        Me.ELKZ.Size = New System.Drawing.Size(28, 20)
        Me.ELKZ.TabIndex = 169
        '
        'ELand
        '
        Me.ELand.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ELand.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ELand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ELand.FormattingEnabled = True
        Me.ELand.Location = New System.Drawing.Point(84, 170)
        Me.ELand.Name = "ELand"
        Me.ELand.Size = New System.Drawing.Size(161, 21)
        Me.ELand.TabIndex = 164
        '
        'AdrCtrl
        '
        Me.AdrCtrl.AutoSize = True
        Me.AdrCtrl.Checked = True
        Me.AdrCtrl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AdrCtrl.Location = New System.Drawing.Point(232, 14)
        Me.AdrCtrl.Name = "AdrCtrl"
        Me.AdrCtrl.Size = New System.Drawing.Size(91, 17)
        Me.AdrCtrl.TabIndex = 168
        Me.AdrCtrl.TabStop = False
        Me.AdrCtrl.Text = "Adr speichern"
        Me.AdrCtrl.UseVisualStyleBackColor = True
        '
        'EPLZ
        '
        Me.EPLZ.BackColor = System.Drawing.Color.White
        Me.EPLZ.Location = New System.Drawing.Point(125, 198)
        Me.EPLZ.MaxLength = 10
        Me.EPLZ.Name = "EPLZ"
        Me.EPLZ.Size = New System.Drawing.Size(48, 20)
        Me.EPLZ.TabIndex = 165
        '
        'EOrt
        '
        Me.EOrt.BackColor = System.Drawing.Color.White
        Me.EOrt.Location = New System.Drawing.Point(179, 198)
        Me.EOrt.MaxLength = 30
        Me.EOrt.Name = "EOrt"
        Me.EOrt.Size = New System.Drawing.Size(174, 20)
        Me.EOrt.TabIndex = 166
        '
        'EAdr2
        '
        Me.EAdr2.BackColor = System.Drawing.Color.White
        Me.EAdr2.Location = New System.Drawing.Point(84, 144)
        Me.EAdr2.MaxLength = 30
        Me.EAdr2.Name = "EAdr2"
        Me.EAdr2.Size = New System.Drawing.Size(246, 20)
        Me.EAdr2.TabIndex = 163
        '
        'EHnr
        '
        Me.EHnr.BackColor = System.Drawing.Color.White
        Me.EHnr.Location = New System.Drawing.Point(274, 118)
        Me.EHnr.MaxLength = 10
        Me.EHnr.Name = "EHnr"
        Me.EHnr.Size = New System.Drawing.Size(56, 20)
        Me.EHnr.TabIndex = 162
        '
        'EAdr
        '
        Me.EAdr.BackColor = System.Drawing.Color.White
        Me.EAdr.Location = New System.Drawing.Point(84, 118)
        Me.EAdr.MaxLength = 30
        Me.EAdr.Name = "EAdr"
        Me.EAdr.Size = New System.Drawing.Size(184, 20)
        Me.EAdr.TabIndex = 161
        '
        'EAnspr
        '
        Me.EAnspr.BackColor = System.Drawing.Color.White
        Me.EAnspr.Location = New System.Drawing.Point(84, 92)
        Me.EAnspr.MaxLength = 30
        Me.EAnspr.Name = "EAnspr"
        Me.EAnspr.Size = New System.Drawing.Size(246, 20)
        Me.EAnspr.TabIndex = 160
        '
        'EName2
        '
        Me.EName2.BackColor = System.Drawing.Color.White
        Me.EName2.Location = New System.Drawing.Point(84, 66)
        Me.EName2.MaxLength = 30
        Me.EName2.Name = "EName2"
        Me.EName2.Size = New System.Drawing.Size(246, 20)
        Me.EName2.TabIndex = 158
        '
        'EName
        '
        Me.EName.BackColor = System.Drawing.Color.White
        Me.EName.Location = New System.Drawing.Point(84, 40)
        Me.EName.MaxLength = 30
        Me.EName.Name = "EName"
        Me.EName.Size = New System.Drawing.Size(204, 20)
        Me.EName.TabIndex = 156
        '
        'ENr
        '
        Me.ENr.BackColor = System.Drawing.Color.White
        Me.ENr.Location = New System.Drawing.Point(84, 14)
        Me.ENr.MaxLength = 30
        Me.ENr.Name = "ENr"
        Me.ENr.Size = New System.Drawing.Size(103, 20)
        Me.ENr.TabIndex = 154
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(13, 227)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(43, 13)
        Me.Label31.TabIndex = 159
        Me.Label31.Text = "Telefon"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(13, 201)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(52, 13)
        Me.Label32.TabIndex = 157
        Me.Label32.Text = "PLZ / Ort"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(13, 173)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 13)
        Me.Label33.TabIndex = 155
        Me.Label33.Text = "Land"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(13, 147)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(54, 13)
        Me.Label34.TabIndex = 153
        Me.Label34.Text = "Adresse 2"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(13, 121)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.TabIndex = 152
        Me.Label35.Text = "Straße / Nr"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(13, 95)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(61, 13)
        Me.Label36.TabIndex = 151
        Me.Label36.Text = "Ansprechp."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(13, 69)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(44, 13)
        Me.Label37.TabIndex = 150
        Me.Label37.Text = "Name 2"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(13, 43)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(35, 13)
        Me.Label41.TabIndex = 149
        Me.Label41.Text = "Name"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(13, 17)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(42, 13)
        Me.Label42.TabIndex = 148
        Me.Label42.Text = "EmpfID"
        '
        'EASuche
        '
        Me.EASuche.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.EASuche.FlatAppearance.BorderSize = 0
        Me.EASuche.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EASuche.Image = CType(resources.GetObject("EASuche.Image"), System.Drawing.Image)
        Me.EASuche.Location = New System.Drawing.Point(193, 11)
        Me.EASuche.Name = "EASuche"
        Me.EASuche.Size = New System.Drawing.Size(22, 22)
        Me.EASuche.TabIndex = 167
        Me.EASuche.TabStop = False
        Me.EASuche.UseVisualStyleBackColor = True
        '
        'Status
        '
        Me.Status.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.Status.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(107, 19)
        Me.Status.Text = "Auftragserfassung"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 674)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1004, 24)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'PLZ_OrteTableAdapter
        '
        Me.PLZ_OrteTableAdapter.ClearBeforeFill = True
        '
        'LKZBinding
        '
        Me.LKZBinding.DataMember = "LaenderKz"
        Me.LKZBinding.DataSource = Me.Db_auf_off
        '
        'LaenderKzTableAdapter
        '
        Me.LaenderKzTableAdapter.ClearBeforeFill = True
        '
        'ALKZBinding
        '
        Me.ALKZBinding.DataMember = "LaenderKz"
        Me.ALKZBinding.DataSource = Me.Db_auf_off
        '
        'VersArtTableAdapter
        '
        Me.VersArtTableAdapter.ClearBeforeFill = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, -2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1012, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'StartMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.zurueck1
        Me.ClientSize = New System.Drawing.Size(1004, 698)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(1020, 737)
        Me.MinimumSize = New System.Drawing.Size(1020, 737)
        Me.Name = "StartMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auftragserfassung PELVARIO Logistik GmbH"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZUmst.ResumeLayout(False)
        CType(Me.OrteD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLZOrteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZNotizen.ResumeLayout(False)
        Me.ZNotizen.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Navi.ResumeLayout(False)
        Me.Navi.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.LKZBinding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ALKZBinding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
