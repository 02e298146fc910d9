<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportAuft
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportAuft))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.abbruch1 = New System.Windows.Forms.Button()
        Me.weiter1 = New System.Windows.Forms.Button()
        Me.ImpLoesch = New System.Windows.Forms.CheckBox()
        Me.SuchDat = New System.Windows.Forms.Button()
        Me.ImportDatei = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Vorschau = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.mFeldName = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DezPunkt = New System.Windows.Forms.RadioButton()
        Me.DezKomm = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Keine = New System.Windows.Forms.RadioButton()
        Me.Einfach = New System.Windows.Forms.RadioButton()
        Me.Doppelt = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.SepAnd = New System.Windows.Forms.TextBox()
        Me.Anderes = New System.Windows.Forms.RadioButton()
        Me.Leerzeichen = New System.Windows.Forms.RadioButton()
        Me.Komma = New System.Windows.Forms.RadioButton()
        Me.Semi = New System.Windows.Forms.RadioButton()
        Me.Tab = New System.Windows.Forms.RadioButton()
        Me.zurueck2 = New System.Windows.Forms.Button()
        Me.abbruch2 = New System.Windows.Forms.Button()
        Me.weiter2 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ZuoBox = New System.Windows.Forms.GroupBox()
        Me.AutoZuo = New System.Windows.Forms.Button()
        Me.FeldSpei = New System.Windows.Forms.Button()
        Me.FeldZuDel = New System.Windows.Forms.Button()
        Me.FeldLad = New System.Windows.Forms.Button()
        Me.ZBox = New System.Windows.Forms.GroupBox()
        Me.Ziel = New System.Windows.Forms.ListView()
        Me.QBox = New System.Windows.Forms.GroupBox()
        Me.Quelle = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Zurueck3 = New System.Windows.Forms.Button()
        Me.Abbruch3 = New System.Windows.Forms.Button()
        Me.Weiter3 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ImpSch = New System.Windows.Forms.CheckBox()
        Me.DruVor = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GenANR = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Vorschau2 = New System.Windows.Forms.DataGridView()
        Me.Zurueck4 = New System.Windows.Forms.Button()
        Me.Abbruch4 = New System.Windows.Forms.Button()
        Me.Import = New System.Windows.Forms.Button()
        Me.MEXNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ref1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ref2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ANr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AName2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AAnspr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AStrasse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AHnr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ALKZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.APLZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AOrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ATelefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EName2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EAnspr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EStrasse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EHnr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EAdr2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ELKZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EPLZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EOrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ETelefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ETermin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EVon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EBis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EBest = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PODArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PODMeld = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EPerszu = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EZustell = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EBestschick = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ENachn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ENachnWert = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ENachnArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EZuVers = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EZuWert = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rechan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Packstueck = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VArt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VProd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AuftDat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SendKZ = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NotizK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotizE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POD_Datum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POD_Zeit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POD_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POD_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Reserve = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.Vorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ZuoBox.SuspendLayout()
        Me.ZBox.SuspendLayout()
        Me.QBox.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.Vorschau2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.CausesValidation = False
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(131, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(739, 506)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.abbruch1)
        Me.TabPage1.Controls.Add(Me.weiter1)
        Me.TabPage1.Controls.Add(Me.ImpLoesch)
        Me.TabPage1.Controls.Add(Me.SuchDat)
        Me.TabPage1.Controls.Add(Me.ImportDatei)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(731, 480)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dateizuordnung"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'abbruch1
        '
        Me.abbruch1.BackgroundImage = CType(resources.GetObject("abbruch1.BackgroundImage"), System.Drawing.Image)
        Me.abbruch1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.abbruch1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.abbruch1.Location = New System.Drawing.Point(649, 446)
        Me.abbruch1.Name = "abbruch1"
        Me.abbruch1.Size = New System.Drawing.Size(74, 24)
        Me.abbruch1.TabIndex = 5
        Me.abbruch1.Text = "Abbruch"
        Me.abbruch1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.abbruch1.UseVisualStyleBackColor = True
        '
        'weiter1
        '
        Me.weiter1.BackgroundImage = CType(resources.GetObject("weiter1.BackgroundImage"), System.Drawing.Image)
        Me.weiter1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.weiter1.Location = New System.Drawing.Point(569, 446)
        Me.weiter1.Name = "weiter1"
        Me.weiter1.Size = New System.Drawing.Size(74, 24)
        Me.weiter1.TabIndex = 4
        Me.weiter1.Text = "Weiter >"
        Me.weiter1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.weiter1.UseVisualStyleBackColor = True
        '
        'ImpLoesch
        '
        Me.ImpLoesch.AutoSize = True
        Me.ImpLoesch.Location = New System.Drawing.Point(90, 104)
        Me.ImpLoesch.Name = "ImpLoesch"
        Me.ImpLoesch.Size = New System.Drawing.Size(168, 17)
        Me.ImpLoesch.TabIndex = 3
        Me.ImpLoesch.TabStop = False
        Me.ImpLoesch.Text = "nach dem Importieren löschen"
        Me.ImpLoesch.UseVisualStyleBackColor = True
        '
        'SuchDat
        '
        Me.SuchDat.BackgroundImage = CType(resources.GetObject("SuchDat.BackgroundImage"), System.Drawing.Image)
        Me.SuchDat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SuchDat.Location = New System.Drawing.Point(551, 41)
        Me.SuchDat.Name = "SuchDat"
        Me.SuchDat.Size = New System.Drawing.Size(28, 27)
        Me.SuchDat.TabIndex = 2
        Me.SuchDat.UseVisualStyleBackColor = True
        '
        'ImportDatei
        '
        Me.ImportDatei.Location = New System.Drawing.Point(88, 45)
        Me.ImportDatei.Name = "ImportDatei"
        Me.ImportDatei.Size = New System.Drawing.Size(457, 20)
        Me.ImportDatei.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Importdatei:"
        '
        'TabPage2
        '
        Me.TabPage2.CausesValidation = False
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.zurueck2)
        Me.TabPage2.Controls.Add(Me.abbruch2)
        Me.TabPage2.Controls.Add(Me.weiter2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(731, 480)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Felderkennung"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Vorschau)
        Me.GroupBox5.Location = New System.Drawing.Point(48, 232)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(637, 164)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Vorschau"
        '
        'Vorschau
        '
        Me.Vorschau.AllowUserToAddRows = False
        Me.Vorschau.AllowUserToDeleteRows = False
        Me.Vorschau.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Vorschau.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Vorschau.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Vorschau.DefaultCellStyle = DataGridViewCellStyle2
        Me.Vorschau.Location = New System.Drawing.Point(18, 18)
        Me.Vorschau.Name = "Vorschau"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Vorschau.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Vorschau.RowHeadersVisible = False
        Me.Vorschau.ShowRowErrors = False
        Me.Vorschau.Size = New System.Drawing.Size(609, 131)
        Me.Vorschau.TabIndex = 0
        Me.Vorschau.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.mFeldName)
        Me.GroupBox4.Location = New System.Drawing.Point(266, 169)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(420, 46)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sonstiges"
        '
        'mFeldName
        '
        Me.mFeldName.AutoSize = True
        Me.mFeldName.Checked = True
        Me.mFeldName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mFeldName.Location = New System.Drawing.Point(244, 18)
        Me.mFeldName.Name = "mFeldName"
        Me.mFeldName.Size = New System.Drawing.Size(166, 17)
        Me.mFeldName.TabIndex = 0
        Me.mFeldName.TabStop = False
        Me.mFeldName.Text = "Erste Zeile enthält Feldnamen"
        Me.mFeldName.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DezPunkt)
        Me.GroupBox3.Controls.Add(Me.DezKomm)
        Me.GroupBox3.Location = New System.Drawing.Point(48, 169)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(207, 46)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dezimalzeichen"
        '
        'DezPunkt
        '
        Me.DezPunkt.AutoSize = True
        Me.DezPunkt.Location = New System.Drawing.Point(104, 18)
        Me.DezPunkt.Name = "DezPunkt"
        Me.DezPunkt.Size = New System.Drawing.Size(53, 17)
        Me.DezPunkt.TabIndex = 1
        Me.DezPunkt.TabStop = True
        Me.DezPunkt.Text = "Punkt"
        Me.DezPunkt.UseVisualStyleBackColor = True
        '
        'DezKomm
        '
        Me.DezKomm.AutoSize = True
        Me.DezKomm.Checked = True
        Me.DezKomm.Location = New System.Drawing.Point(18, 18)
        Me.DezKomm.Name = "DezKomm"
        Me.DezKomm.Size = New System.Drawing.Size(60, 17)
        Me.DezKomm.TabIndex = 0
        Me.DezKomm.TabStop = True
        Me.DezKomm.Text = "Komma"
        Me.DezKomm.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Keine)
        Me.GroupBox6.Controls.Add(Me.Einfach)
        Me.GroupBox6.Controls.Add(Me.Doppelt)
        Me.GroupBox6.Location = New System.Drawing.Point(48, 102)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(638, 46)
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Text-Kennzeichner"
        '
        'Keine
        '
        Me.Keine.AutoSize = True
        Me.Keine.Checked = True
        Me.Keine.Location = New System.Drawing.Point(467, 21)
        Me.Keine.Name = "Keine"
        Me.Keine.Size = New System.Drawing.Size(52, 17)
        Me.Keine.TabIndex = 2
        Me.Keine.TabStop = True
        Me.Keine.Text = "Keine"
        Me.Keine.UseVisualStyleBackColor = True
        '
        'Einfach
        '
        Me.Einfach.AutoSize = True
        Me.Einfach.Location = New System.Drawing.Point(236, 21)
        Me.Einfach.Name = "Einfach"
        Me.Einfach.Size = New System.Drawing.Size(166, 17)
        Me.Einfach.TabIndex = 1
        Me.Einfach.Text = "Einfache Ausführungszeichen"
        Me.Einfach.UseVisualStyleBackColor = True
        '
        'Doppelt
        '
        Me.Doppelt.AutoSize = True
        Me.Doppelt.Location = New System.Drawing.Point(18, 21)
        Me.Doppelt.Name = "Doppelt"
        Me.Doppelt.Size = New System.Drawing.Size(181, 17)
        Me.Doppelt.TabIndex = 0
        Me.Doppelt.Text = "Doppelte Ausführungszeichen ("")"
        Me.Doppelt.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.SepAnd)
        Me.GroupBox7.Controls.Add(Me.Anderes)
        Me.GroupBox7.Controls.Add(Me.Leerzeichen)
        Me.GroupBox7.Controls.Add(Me.Komma)
        Me.GroupBox7.Controls.Add(Me.Semi)
        Me.GroupBox7.Controls.Add(Me.Tab)
        Me.GroupBox7.Location = New System.Drawing.Point(48, 36)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(638, 46)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Feld-Trennzeichen"
        '
        'SepAnd
        '
        Me.SepAnd.Location = New System.Drawing.Point(546, 20)
        Me.SepAnd.MaxLength = 1
        Me.SepAnd.Name = "SepAnd"
        Me.SepAnd.Size = New System.Drawing.Size(14, 20)
        Me.SepAnd.TabIndex = 5
        '
        'Anderes
        '
        Me.Anderes.AutoSize = True
        Me.Anderes.Location = New System.Drawing.Point(467, 21)
        Me.Anderes.Name = "Anderes"
        Me.Anderes.Size = New System.Drawing.Size(67, 17)
        Me.Anderes.TabIndex = 4
        Me.Anderes.Text = "Anderes:"
        Me.Anderes.UseVisualStyleBackColor = True
        '
        'Leerzeichen
        '
        Me.Leerzeichen.AutoSize = True
        Me.Leerzeichen.Location = New System.Drawing.Point(340, 21)
        Me.Leerzeichen.Name = "Leerzeichen"
        Me.Leerzeichen.Size = New System.Drawing.Size(83, 17)
        Me.Leerzeichen.TabIndex = 3
        Me.Leerzeichen.Text = "Leerzeichen"
        Me.Leerzeichen.UseVisualStyleBackColor = True
        '
        'Komma
        '
        Me.Komma.AutoSize = True
        Me.Komma.Location = New System.Drawing.Point(236, 21)
        Me.Komma.Name = "Komma"
        Me.Komma.Size = New System.Drawing.Size(60, 17)
        Me.Komma.TabIndex = 2
        Me.Komma.Text = "Komma"
        Me.Komma.UseVisualStyleBackColor = True
        '
        'Semi
        '
        Me.Semi.AutoSize = True
        Me.Semi.Checked = True
        Me.Semi.Location = New System.Drawing.Point(106, 21)
        Me.Semi.Name = "Semi"
        Me.Semi.Size = New System.Drawing.Size(86, 17)
        Me.Semi.TabIndex = 1
        Me.Semi.TabStop = True
        Me.Semi.Text = "Semikolon (;)"
        Me.Semi.UseVisualStyleBackColor = True
        '
        'Tab
        '
        Me.Tab.AutoSize = True
        Me.Tab.Location = New System.Drawing.Point(18, 21)
        Me.Tab.Name = "Tab"
        Me.Tab.Size = New System.Drawing.Size(44, 17)
        Me.Tab.TabIndex = 0
        Me.Tab.Text = "Tab"
        Me.Tab.UseVisualStyleBackColor = True
        '
        'zurueck2
        '
        Me.zurueck2.Location = New System.Drawing.Point(489, 446)
        Me.zurueck2.Name = "zurueck2"
        Me.zurueck2.Size = New System.Drawing.Size(74, 23)
        Me.zurueck2.TabIndex = 7
        Me.zurueck2.Text = "< Zurück"
        Me.zurueck2.UseVisualStyleBackColor = True
        '
        'abbruch2
        '
        Me.abbruch2.BackgroundImage = CType(resources.GetObject("abbruch2.BackgroundImage"), System.Drawing.Image)
        Me.abbruch2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.abbruch2.Location = New System.Drawing.Point(649, 446)
        Me.abbruch2.Name = "abbruch2"
        Me.abbruch2.Size = New System.Drawing.Size(74, 23)
        Me.abbruch2.TabIndex = 8
        Me.abbruch2.Text = "Abbruch"
        Me.abbruch2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.abbruch2.UseVisualStyleBackColor = True
        '
        'weiter2
        '
        Me.weiter2.BackgroundImage = CType(resources.GetObject("weiter2.BackgroundImage"), System.Drawing.Image)
        Me.weiter2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.weiter2.Location = New System.Drawing.Point(569, 446)
        Me.weiter2.Name = "weiter2"
        Me.weiter2.Size = New System.Drawing.Size(74, 23)
        Me.weiter2.TabIndex = 6
        Me.weiter2.Text = "Weiter >"
        Me.weiter2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.weiter2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.CausesValidation = False
        Me.TabPage3.Controls.Add(Me.ZuoBox)
        Me.TabPage3.Controls.Add(Me.ZBox)
        Me.TabPage3.Controls.Add(Me.QBox)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Zurueck3)
        Me.TabPage3.Controls.Add(Me.Abbruch3)
        Me.TabPage3.Controls.Add(Me.Weiter3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(731, 480)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Feldzuordnung"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ZuoBox
        '
        Me.ZuoBox.Controls.Add(Me.AutoZuo)
        Me.ZuoBox.Controls.Add(Me.FeldSpei)
        Me.ZuoBox.Controls.Add(Me.FeldZuDel)
        Me.ZuoBox.Controls.Add(Me.FeldLad)
        Me.ZuoBox.Location = New System.Drawing.Point(29, 370)
        Me.ZuoBox.Name = "ZuoBox"
        Me.ZuoBox.Size = New System.Drawing.Size(686, 69)
        Me.ZuoBox.TabIndex = 20
        Me.ZuoBox.TabStop = False
        '
        'AutoZuo
        '
        Me.AutoZuo.Location = New System.Drawing.Point(244, 10)
        Me.AutoZuo.Name = "AutoZuo"
        Me.AutoZuo.Size = New System.Drawing.Size(188, 21)
        Me.AutoZuo.TabIndex = 16
        Me.AutoZuo.TabStop = False
        Me.AutoZuo.Text = "<-- automatische Feldzuordnung -->"
        Me.AutoZuo.UseVisualStyleBackColor = True
        '
        'FeldSpei
        '
        Me.FeldSpei.Location = New System.Drawing.Point(466, 38)
        Me.FeldSpei.Name = "FeldSpei"
        Me.FeldSpei.Size = New System.Drawing.Size(188, 21)
        Me.FeldSpei.TabIndex = 19
        Me.FeldSpei.TabStop = False
        Me.FeldSpei.Text = "Feldzuordnung speichern"
        Me.FeldSpei.UseVisualStyleBackColor = True
        '
        'FeldZuDel
        '
        Me.FeldZuDel.Location = New System.Drawing.Point(19, 38)
        Me.FeldZuDel.Name = "FeldZuDel"
        Me.FeldZuDel.Size = New System.Drawing.Size(188, 21)
        Me.FeldZuDel.TabIndex = 17
        Me.FeldZuDel.TabStop = False
        Me.FeldZuDel.Text = "Feldzuordnung löschen"
        Me.FeldZuDel.UseVisualStyleBackColor = True
        '
        'FeldLad
        '
        Me.FeldLad.Location = New System.Drawing.Point(244, 38)
        Me.FeldLad.Name = "FeldLad"
        Me.FeldLad.Size = New System.Drawing.Size(188, 21)
        Me.FeldLad.TabIndex = 18
        Me.FeldLad.TabStop = False
        Me.FeldLad.Text = "Feldzuordnung laden"
        Me.FeldLad.UseVisualStyleBackColor = True
        '
        'ZBox
        '
        Me.ZBox.Controls.Add(Me.Ziel)
        Me.ZBox.Location = New System.Drawing.Point(384, 74)
        Me.ZBox.Name = "ZBox"
        Me.ZBox.Size = New System.Drawing.Size(331, 290)
        Me.ZBox.TabIndex = 15
        Me.ZBox.TabStop = False
        Me.ZBox.Text = "Ziel"
        '
        'Ziel
        '
        Me.Ziel.FullRowSelect = True
        Me.Ziel.GridLines = True
        Me.Ziel.HideSelection = False
        Me.Ziel.HoverSelection = True
        Me.Ziel.LabelEdit = True
        Me.Ziel.Location = New System.Drawing.Point(13, 20)
        Me.Ziel.MultiSelect = False
        Me.Ziel.Name = "Ziel"
        Me.Ziel.ShowGroups = False
        Me.Ziel.Size = New System.Drawing.Size(305, 251)
        Me.Ziel.TabIndex = 1
        Me.Ziel.UseCompatibleStateImageBehavior = False
        Me.Ziel.View = System.Windows.Forms.View.Details
        '
        'QBox
        '
        Me.QBox.Controls.Add(Me.Quelle)
        Me.QBox.Location = New System.Drawing.Point(29, 74)
        Me.QBox.Name = "QBox"
        Me.QBox.Size = New System.Drawing.Size(331, 290)
        Me.QBox.TabIndex = 14
        Me.QBox.TabStop = False
        Me.QBox.Text = "Quelle"
        '
        'Quelle
        '
        Me.Quelle.FullRowSelect = True
        Me.Quelle.GridLines = True
        Me.Quelle.Location = New System.Drawing.Point(13, 20)
        Me.Quelle.MultiSelect = False
        Me.Quelle.Name = "Quelle"
        Me.Quelle.ShowGroups = False
        Me.Quelle.Size = New System.Drawing.Size(305, 251)
        Me.Quelle.TabIndex = 0
        Me.Quelle.UseCompatibleStateImageBehavior = False
        Me.Quelle.View = System.Windows.Forms.View.Details
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(632, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Fixwerte können mit Doppelklick auf ein Zielfeld eingetragen werden. Zum Entferne" & _
            "n von Zuordnungen Zielfeld mit Click auswählen.."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(527, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Clicken Sie auf ein Feld der Quelldatei (links) und anschließend auf das gewünsch" & _
            "te Feld der Zieldatei (rechts)."
        '
        'Zurueck3
        '
        Me.Zurueck3.Location = New System.Drawing.Point(489, 446)
        Me.Zurueck3.Name = "Zurueck3"
        Me.Zurueck3.Size = New System.Drawing.Size(74, 23)
        Me.Zurueck3.TabIndex = 12
        Me.Zurueck3.Text = "< Zurück"
        Me.Zurueck3.UseVisualStyleBackColor = True
        '
        'Abbruch3
        '
        Me.Abbruch3.BackgroundImage = CType(resources.GetObject("Abbruch3.BackgroundImage"), System.Drawing.Image)
        Me.Abbruch3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Abbruch3.Location = New System.Drawing.Point(649, 446)
        Me.Abbruch3.Name = "Abbruch3"
        Me.Abbruch3.Size = New System.Drawing.Size(74, 23)
        Me.Abbruch3.TabIndex = 13
        Me.Abbruch3.Text = "Abbruch"
        Me.Abbruch3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Abbruch3.UseVisualStyleBackColor = True
        '
        'Weiter3
        '
        Me.Weiter3.BackgroundImage = CType(resources.GetObject("Weiter3.BackgroundImage"), System.Drawing.Image)
        Me.Weiter3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Weiter3.Location = New System.Drawing.Point(569, 446)
        Me.Weiter3.Name = "Weiter3"
        Me.Weiter3.Size = New System.Drawing.Size(74, 23)
        Me.Weiter3.TabIndex = 11
        Me.Weiter3.Text = "Weiter >"
        Me.Weiter3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Weiter3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.CausesValidation = False
        Me.TabPage4.Controls.Add(Me.ImpSch)
        Me.TabPage4.Controls.Add(Me.DruVor)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.GenANR)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.PBar1)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.Zurueck4)
        Me.TabPage4.Controls.Add(Me.Abbruch4)
        Me.TabPage4.Controls.Add(Me.Import)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(731, 480)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "    Import    "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ImpSch
        '
        Me.ImpSch.AutoSize = True
        Me.ImpSch.Checked = True
        Me.ImpSch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ImpSch.Location = New System.Drawing.Point(338, 448)
        Me.ImpSch.Name = "ImpSch"
        Me.ImpSch.Size = New System.Drawing.Size(103, 17)
        Me.ImpSch.TabIndex = 24
        Me.ImpSch.Text = "Import mit Fehler"
        Me.ImpSch.UseVisualStyleBackColor = True
        '
        'DruVor
        '
        Me.DruVor.AutoSize = True
        Me.DruVor.Location = New System.Drawing.Point(218, 447)
        Me.DruVor.Name = "DruVor"
        Me.DruVor.Size = New System.Drawing.Size(99, 17)
        Me.DruVor.TabIndex = 23
        Me.DruVor.Text = "Druckvorschau"
        Me.DruVor.UseVisualStyleBackColor = True
        Me.DruVor.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(695, 374)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "   "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 374)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "      "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GenANR
        '
        Me.GenANR.AutoSize = True
        Me.GenANR.Location = New System.Drawing.Point(58, 447)
        Me.GenANR.Name = "GenANR"
        Me.GenANR.Size = New System.Drawing.Size(151, 17)
        Me.GenANR.TabIndex = 20
        Me.GenANR.Text = "Generiere Auftragsnummer"
        Me.GenANR.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 357)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Importverlauf"
        '
        'PBar1
        '
        Me.PBar1.Location = New System.Drawing.Point(20, 390)
        Me.PBar1.Name = "PBar1"
        Me.PBar1.Size = New System.Drawing.Size(691, 27)
        Me.PBar1.TabIndex = 18
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Vorschau2)
        Me.GroupBox8.Location = New System.Drawing.Point(20, 19)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(692, 332)
        Me.GroupBox8.TabIndex = 17
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Vorschau und Datensatzprüfung"
        '
        'Vorschau2
        '
        Me.Vorschau2.AllowUserToAddRows = False
        Me.Vorschau2.AllowUserToDeleteRows = False
        Me.Vorschau2.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Vorschau2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Vorschau2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Vorschau2.DefaultCellStyle = DataGridViewCellStyle5
        Me.Vorschau2.Location = New System.Drawing.Point(13, 16)
        Me.Vorschau2.Name = "Vorschau2"
        Me.Vorschau2.RowHeadersVisible = False
        Me.Vorschau2.Size = New System.Drawing.Size(668, 308)
        Me.Vorschau2.TabIndex = 0
        Me.Vorschau2.TabStop = False
        '
        'Zurueck4
        '
        Me.Zurueck4.Location = New System.Drawing.Point(489, 446)
        Me.Zurueck4.Name = "Zurueck4"
        Me.Zurueck4.Size = New System.Drawing.Size(74, 23)
        Me.Zurueck4.TabIndex = 15
        Me.Zurueck4.Text = "< Zurück"
        Me.Zurueck4.UseVisualStyleBackColor = True
        '
        'Abbruch4
        '
        Me.Abbruch4.BackgroundImage = CType(resources.GetObject("Abbruch4.BackgroundImage"), System.Drawing.Image)
        Me.Abbruch4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Abbruch4.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Abbruch4.Location = New System.Drawing.Point(649, 446)
        Me.Abbruch4.Name = "Abbruch4"
        Me.Abbruch4.Size = New System.Drawing.Size(74, 23)
        Me.Abbruch4.TabIndex = 16
        Me.Abbruch4.Text = "Abbruch"
        Me.Abbruch4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Abbruch4.UseVisualStyleBackColor = True
        '
        'Import
        '
        Me.Import.Location = New System.Drawing.Point(569, 446)
        Me.Import.Name = "Import"
        Me.Import.Size = New System.Drawing.Size(74, 23)
        Me.Import.TabIndex = 14
        Me.Import.Text = "Import"
        Me.Import.UseVisualStyleBackColor = True
        '
        'MEXNr
        '
        Me.MEXNr.DataPropertyName = "MEXNr"
        Me.MEXNr.HeaderText = "MEXNr"
        Me.MEXNr.Name = "MEXNr"
        '
        'Ref1
        '
        Me.Ref1.DataPropertyName = "Ref1"
        Me.Ref1.HeaderText = "Ref1"
        Me.Ref1.Name = "Ref1"
        '
        'Ref2
        '
        Me.Ref2.DataPropertyName = "Ref2"
        Me.Ref2.HeaderText = "Ref2"
        Me.Ref2.Name = "Ref2"
        '
        'ANr
        '
        Me.ANr.DataPropertyName = "ANr"
        Me.ANr.HeaderText = "ANr"
        Me.ANr.Name = "ANr"
        '
        'AName
        '
        Me.AName.DataPropertyName = "AName"
        Me.AName.HeaderText = "AName"
        Me.AName.Name = "AName"
        '
        'AName2
        '
        Me.AName2.DataPropertyName = "AName2"
        Me.AName2.HeaderText = "AName2"
        Me.AName2.Name = "AName2"
        '
        'AAnspr
        '
        Me.AAnspr.DataPropertyName = "AAnspr"
        Me.AAnspr.HeaderText = "AAnspr"
        Me.AAnspr.Name = "AAnspr"
        '
        'AStrasse
        '
        Me.AStrasse.DataPropertyName = "AStrasse"
        Me.AStrasse.HeaderText = "AStrasse"
        Me.AStrasse.Name = "AStrasse"
        '
        'AHnr
        '
        Me.AHnr.DataPropertyName = "AHnr"
        Me.AHnr.HeaderText = "AHnr"
        Me.AHnr.Name = "AHnr"
        '
        'ALKZ
        '
        Me.ALKZ.DataPropertyName = "ALKZ"
        Me.ALKZ.HeaderText = "ALKZ"
        Me.ALKZ.Name = "ALKZ"
        '
        'APLZ
        '
        Me.APLZ.DataPropertyName = "APLZ"
        Me.APLZ.HeaderText = "APLZ"
        Me.APLZ.Name = "APLZ"
        '
        'AOrt
        '
        Me.AOrt.DataPropertyName = "AOrt"
        Me.AOrt.HeaderText = "AOrt"
        Me.AOrt.Name = "AOrt"
        '
        'ATelefon
        '
        Me.ATelefon.DataPropertyName = "ATelefon"
        Me.ATelefon.HeaderText = "ATelefon"
        Me.ATelefon.Name = "ATelefon"
        '
        'ENr
        '
        Me.ENr.DataPropertyName = "ENr"
        Me.ENr.HeaderText = "ENr"
        Me.ENr.Name = "ENr"
        '
        'EName
        '
        Me.EName.DataPropertyName = "EName"
        Me.EName.HeaderText = "EName"
        Me.EName.Name = "EName"
        '
        'EName2
        '
        Me.EName2.DataPropertyName = "EName2"
        Me.EName2.HeaderText = "EName2"
        Me.EName2.Name = "EName2"
        '
        'EAnspr
        '
        Me.EAnspr.DataPropertyName = "EAnspr"
        Me.EAnspr.HeaderText = "EAnspr"
        Me.EAnspr.Name = "EAnspr"
        '
        'EStrasse
        '
        Me.EStrasse.DataPropertyName = "EStrasse"
        Me.EStrasse.HeaderText = "EStrasse"
        Me.EStrasse.Name = "EStrasse"
        '
        'EHnr
        '
        Me.EHnr.DataPropertyName = "EHnr"
        Me.EHnr.HeaderText = "EHnr"
        Me.EHnr.Name = "EHnr"
        '
        'EAdr2
        '
        Me.EAdr2.DataPropertyName = "EAdr2"
        Me.EAdr2.HeaderText = "EAdr2"
        Me.EAdr2.Name = "EAdr2"
        '
        'ELKZ
        '
        Me.ELKZ.DataPropertyName = "ELKZ"
        Me.ELKZ.HeaderText = "ELKZ"
        Me.ELKZ.Name = "ELKZ"
        '
        'EPLZ
        '
        Me.EPLZ.DataPropertyName = "EPLZ"
        Me.EPLZ.HeaderText = "EPLZ"
        Me.EPLZ.Name = "EPLZ"
        '
        'EOrt
        '
        Me.EOrt.DataPropertyName = "EOrt"
        Me.EOrt.HeaderText = "EOrt"
        Me.EOrt.Name = "EOrt"
        '
        'ETelefon
        '
        Me.ETelefon.DataPropertyName = "ETelefon"
        Me.ETelefon.HeaderText = "ETelefon"
        Me.ETelefon.Name = "ETelefon"
        '
        'ETermin
        '
        Me.ETermin.DataPropertyName = "ETermin"
        Me.ETermin.HeaderText = "ETermin"
        Me.ETermin.Name = "ETermin"
        '
        'EVon
        '
        Me.EVon.DataPropertyName = "EVon"
        Me.EVon.HeaderText = "EVon"
        Me.EVon.Name = "EVon"
        '
        'EBis
        '
        Me.EBis.DataPropertyName = "EBis"
        Me.EBis.HeaderText = "EBis"
        Me.EBis.Name = "EBis"
        '
        'EBest
        '
        Me.EBest.DataPropertyName = "EBest"
        Me.EBest.HeaderText = "EBest"
        Me.EBest.Name = "EBest"
        '
        'PODArt
        '
        Me.PODArt.DataPropertyName = "PODArt"
        Me.PODArt.HeaderText = "PODArt"
        Me.PODArt.Name = "PODArt"
        '
        'PODMeld
        '
        Me.PODMeld.DataPropertyName = "PODMeld"
        Me.PODMeld.HeaderText = "PODMeld"
        Me.PODMeld.Name = "PODMeld"
        '
        'EPerszu
        '
        Me.EPerszu.DataPropertyName = "EPerszu"
        Me.EPerszu.HeaderText = "EPerszu"
        Me.EPerszu.Name = "EPerszu"
        '
        'EZustell
        '
        Me.EZustell.DataPropertyName = "EZustell"
        Me.EZustell.HeaderText = "EZustell"
        Me.EZustell.Name = "EZustell"
        '
        'EBestschick
        '
        Me.EBestschick.DataPropertyName = "EBestschick"
        Me.EBestschick.HeaderText = "EBestschick"
        Me.EBestschick.Name = "EBestschick"
        '
        'ENachn
        '
        Me.ENachn.DataPropertyName = "ENachn"
        Me.ENachn.HeaderText = "ENachn"
        Me.ENachn.Name = "ENachn"
        '
        'ENachnWert
        '
        Me.ENachnWert.DataPropertyName = "ENachnWert"
        Me.ENachnWert.HeaderText = "ENachnWert"
        Me.ENachnWert.Name = "ENachnWert"
        '
        'ENachnArt
        '
        Me.ENachnArt.DataPropertyName = "ENachnArt"
        Me.ENachnArt.HeaderText = "ENachnArt"
        Me.ENachnArt.Name = "ENachnArt"
        '
        'EZuVers
        '
        Me.EZuVers.DataPropertyName = "EZuVers"
        Me.EZuVers.HeaderText = "EZuVers"
        Me.EZuVers.Name = "EZuVers"
        '
        'EZuWert
        '
        Me.EZuWert.DataPropertyName = "EZuWert"
        Me.EZuWert.HeaderText = "EZuWert"
        Me.EZuWert.Name = "EZuWert"
        '
        'Rechan
        '
        Me.Rechan.DataPropertyName = "Rechan"
        Me.Rechan.HeaderText = "Rechan"
        Me.Rechan.Name = "Rechan"
        '
        'Gewicht
        '
        Me.Gewicht.DataPropertyName = "Gewicht"
        Me.Gewicht.HeaderText = "Gewicht"
        Me.Gewicht.Name = "Gewicht"
        '
        'Packstueck
        '
        Me.Packstueck.DataPropertyName = "Packstueck"
        Me.Packstueck.HeaderText = "Packstueck"
        Me.Packstueck.Name = "Packstueck"
        '
        'VArt
        '
        Me.VArt.DataPropertyName = "VArt"
        Me.VArt.HeaderText = "VArt"
        Me.VArt.Name = "VArt"
        '
        'VProd
        '
        Me.VProd.DataPropertyName = "VProd"
        Me.VProd.HeaderText = "VProd"
        Me.VProd.Name = "VProd"
        '
        'AuftDat
        '
        Me.AuftDat.DataPropertyName = "AuftDat"
        Me.AuftDat.HeaderText = "AuftDat"
        Me.AuftDat.Name = "AuftDat"
        '
        'SendKZ
        '
        Me.SendKZ.DataPropertyName = "SendKZ"
        Me.SendKZ.HeaderText = "SendKZ"
        Me.SendKZ.Name = "SendKZ"
        '
        'NotizK
        '
        Me.NotizK.DataPropertyName = "NotizK"
        Me.NotizK.HeaderText = "NotizK"
        Me.NotizK.Name = "NotizK"
        '
        'NotizE
        '
        Me.NotizE.DataPropertyName = "NotizE"
        Me.NotizE.HeaderText = "NotizE"
        Me.NotizE.Name = "NotizE"
        '
        'POD_Datum
        '
        Me.POD_Datum.DataPropertyName = "POD_Datum"
        Me.POD_Datum.HeaderText = "POD_Datum"
        Me.POD_Datum.Name = "POD_Datum"
        '
        'POD_Zeit
        '
        Me.POD_Zeit.DataPropertyName = "POD_Zeit"
        Me.POD_Zeit.HeaderText = "POD_Zeit"
        Me.POD_Zeit.Name = "POD_Zeit"
        '
        'POD_Name
        '
        Me.POD_Name.DataPropertyName = "POD_Name"
        Me.POD_Name.HeaderText = "POD_Name"
        Me.POD_Name.Name = "POD_Name"
        '
        'POD_Status
        '
        Me.POD_Status.DataPropertyName = "POD_Status"
        Me.POD_Status.HeaderText = "POD_Status"
        Me.POD_Status.Name = "POD_Status"
        '
        'Reserve
        '
        Me.Reserve.DataPropertyName = "Reserve"
        Me.Reserve.HeaderText = "Reserve"
        Me.Reserve.Name = "Reserve"
        '
        'ImportAuft
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ImportAuft"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Import Aufträge"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.Vorschau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ZuoBox.ResumeLayout(False)
        Me.ZBox.ResumeLayout(False)
        Me.QBox.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.Vorschau2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents SuchDat As System.Windows.Forms.Button
    Friend WithEvents ImportDatei As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents weiter1 As System.Windows.Forms.Button
    Friend WithEvents ImpLoesch As System.Windows.Forms.CheckBox
    Friend WithEvents abbruch1 As System.Windows.Forms.Button
    Friend WithEvents zurueck2 As System.Windows.Forms.Button
    Friend WithEvents abbruch2 As System.Windows.Forms.Button
    Friend WithEvents weiter2 As System.Windows.Forms.Button
    Friend WithEvents Zurueck3 As System.Windows.Forms.Button
    Friend WithEvents Abbruch3 As System.Windows.Forms.Button
    Friend WithEvents Weiter3 As System.Windows.Forms.Button
    Friend WithEvents Zurueck4 As System.Windows.Forms.Button
    Friend WithEvents Abbruch4 As System.Windows.Forms.Button
    Friend WithEvents Import As System.Windows.Forms.Button
    Friend WithEvents ZBox As System.Windows.Forms.GroupBox
    Friend WithEvents Ziel As System.Windows.Forms.ListView
    Friend WithEvents QBox As System.Windows.Forms.GroupBox
    Friend WithEvents Quelle As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Vorschau As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents mFeldName As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DezPunkt As System.Windows.Forms.RadioButton
    Friend WithEvents DezKomm As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Keine As System.Windows.Forms.RadioButton
    Friend WithEvents Einfach As System.Windows.Forms.RadioButton
    Friend WithEvents Doppelt As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents SepAnd As System.Windows.Forms.TextBox
    Friend WithEvents Anderes As System.Windows.Forms.RadioButton
    Friend WithEvents Leerzeichen As System.Windows.Forms.RadioButton
    Friend WithEvents Komma As System.Windows.Forms.RadioButton
    Friend WithEvents Semi As System.Windows.Forms.RadioButton
    Friend WithEvents Tab As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Vorschau2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents InhaltDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MEXNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ref1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ref2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ANr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AName2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AAnspr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AStrasse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AHnr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ALKZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents APLZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AOrt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ATelefon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EName2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EAnspr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EStrasse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EHnr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EAdr2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ELKZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EPLZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EOrt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ETelefon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ETermin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EVon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EBis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EBest As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PODArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PODMeld As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EPerszu As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EZustell As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EBestschick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ENachn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ENachnWert As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENachnArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EZuVers As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EZuWert As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rechan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gewicht As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Packstueck As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VArt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VProd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AuftDat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SendKZ As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NotizK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotizE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD_Datum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD_Zeit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Reserve As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PODDatumDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PODZeitDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PODNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PODStatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AutoZuo As System.Windows.Forms.Button
    Friend WithEvents FeldZuDel As System.Windows.Forms.Button
    Friend WithEvents FeldSpei As System.Windows.Forms.Button
    Friend WithEvents FeldLad As System.Windows.Forms.Button
    Friend WithEvents ZuoBox As System.Windows.Forms.GroupBox
    Friend WithEvents GenANR As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DruVor As System.Windows.Forms.CheckBox
    Friend WithEvents ImpSch As System.Windows.Forms.CheckBox
End Class
