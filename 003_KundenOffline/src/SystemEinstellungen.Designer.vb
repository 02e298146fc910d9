<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemEinstellungen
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Einstellungen = New System.Windows.Forms.DataGridView()
        Me.VersArtBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_Auftrag = New Kunden_Offline.db_auf_off()
        Me.VAVerwerf = New System.Windows.Forms.Button()
        Me.VASpei = New System.Windows.Forms.Button()
        Me.VersArtTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.VersArtTableAdapter()
        Me.NrDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SortFeld = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BezDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VKProdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NrfreiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NrbisDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TerminKZ = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TAE = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.VonDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BisDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZBestSchick = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ZEmpfBest = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ZPersZu = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ZNachName = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ZuVer = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ZRechAn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Nat = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.INat = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.Einstellungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VersArtBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_Auftrag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Einstellungen
        '
        Me.Einstellungen.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Einstellungen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Einstellungen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Einstellungen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NrDataGridViewTextBoxColumn, Me.SortFeld, Me.BezDataGridViewTextBoxColumn, Me.VKProdDataGridViewTextBoxColumn, Me.NrfreiDataGridViewTextBoxColumn, Me.NrbisDataGridViewTextBoxColumn, Me.TerminKZ, Me.TAE, Me.VonDataGridViewTextBoxColumn, Me.BisDataGridViewTextBoxColumn, Me.ZBestSchick, Me.ZEmpfBest, Me.ZPersZu, Me.ZNachName, Me.ZuVer, Me.ZRechAn, Me.Nat, Me.INat})
        Me.Einstellungen.DataSource = Me.VersArtBindingSource
        Me.Einstellungen.Location = New System.Drawing.Point(12, 21)
        Me.Einstellungen.Name = "Einstellungen"
        Me.Einstellungen.RowHeadersWidth = 30
        Me.Einstellungen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Einstellungen.Size = New System.Drawing.Size(990, 478)
        Me.Einstellungen.TabIndex = 11
        '
        'VersArtBindingSource
        '
        Me.VersArtBindingSource.DataMember = "VersArt"
        Me.VersArtBindingSource.DataSource = Me.Db_auf_Auftrag
        '
        'Db_auf_Auftrag
        '
        Me.Db_auf_Auftrag.DataSetName = "db_auf_Auftrag"
        Me.Db_auf_Auftrag.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VAVerwerf
        '
        Me.VAVerwerf.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.VAVerwerf.Image = My.Resources.Resources.loeschen
        Me.VAVerwerf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VAVerwerf.Location = New System.Drawing.Point(622, 518)
        Me.VAVerwerf.Name = "VAVerwerf"
        Me.VAVerwerf.Size = New System.Drawing.Size(145, 22)
        Me.VAVerwerf.TabIndex = 13
        Me.VAVerwerf.Text = "Änderungen Verwerfen"
        Me.VAVerwerf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VAVerwerf.UseVisualStyleBackColor = True
        '
        'VASpei
        '
        Me.VASpei.Image = My.Resources.Resources.fertig
        Me.VASpei.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VASpei.Location = New System.Drawing.Point(782, 518)
        Me.VASpei.Name = "VASpei"
        Me.VASpei.Size = New System.Drawing.Size(145, 22)
        Me.VASpei.TabIndex = 12
        Me.VASpei.Text = "Änderungen Speichern"
        Me.VASpei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VASpei.UseVisualStyleBackColor = True
        '
        'VersArtTableAdapter
        '
        Me.VersArtTableAdapter.ClearBeforeFill = True
        '
        'NrDataGridViewTextBoxColumn
        '
        Me.NrDataGridViewTextBoxColumn.DataPropertyName = "Nr"
        Me.NrDataGridViewTextBoxColumn.HeaderText = "Nr"
        Me.NrDataGridViewTextBoxColumn.Name = "NrDataGridViewTextBoxColumn"
        Me.NrDataGridViewTextBoxColumn.Visible = False
        Me.NrDataGridViewTextBoxColumn.Width = 40
        '
        'SortFeld
        '
        Me.SortFeld.DataPropertyName = "SortFeld"
        Me.SortFeld.HeaderText = "Sort"
        Me.SortFeld.Name = "SortFeld"
        Me.SortFeld.Width = 30
        '
        'BezDataGridViewTextBoxColumn
        '
        Me.BezDataGridViewTextBoxColumn.DataPropertyName = "Bez"
        Me.BezDataGridViewTextBoxColumn.HeaderText = "Bez"
        Me.BezDataGridViewTextBoxColumn.Name = "BezDataGridViewTextBoxColumn"
        Me.BezDataGridViewTextBoxColumn.Width = 120
        '
        'VKProdDataGridViewTextBoxColumn
        '
        Me.VKProdDataGridViewTextBoxColumn.DataPropertyName = "VKProd"
        Me.VKProdDataGridViewTextBoxColumn.HeaderText = "VKProd"
        Me.VKProdDataGridViewTextBoxColumn.Name = "VKProdDataGridViewTextBoxColumn"
        Me.VKProdDataGridViewTextBoxColumn.Width = 70
        '
        'NrfreiDataGridViewTextBoxColumn
        '
        Me.NrfreiDataGridViewTextBoxColumn.DataPropertyName = "Nr_frei"
        Me.NrfreiDataGridViewTextBoxColumn.HeaderText = "Nr_frei"
        Me.NrfreiDataGridViewTextBoxColumn.Name = "NrfreiDataGridViewTextBoxColumn"
        '
        'NrbisDataGridViewTextBoxColumn
        '
        Me.NrbisDataGridViewTextBoxColumn.DataPropertyName = "Nr_bis"
        Me.NrbisDataGridViewTextBoxColumn.HeaderText = "Nr_bis"
        Me.NrbisDataGridViewTextBoxColumn.Name = "NrbisDataGridViewTextBoxColumn"
        '
        'TerminKZ
        '
        Me.TerminKZ.DataPropertyName = "TerminKZ"
        Me.TerminKZ.HeaderText = "TerminKZ"
        Me.TerminKZ.Name = "TerminKZ"
        Me.TerminKZ.Width = 40
        '
        'TAE
        '
        Me.TAE.DataPropertyName = "TerminAE"
        Me.TAE.HeaderText = "TAE"
        Me.TAE.Name = "TAE"
        Me.TAE.Width = 40
        '
        'VonDataGridViewTextBoxColumn
        '
        Me.VonDataGridViewTextBoxColumn.DataPropertyName = "von"
        DataGridViewCellStyle2.Format = "t"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.VonDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.VonDataGridViewTextBoxColumn.HeaderText = "von"
        Me.VonDataGridViewTextBoxColumn.Name = "VonDataGridViewTextBoxColumn"
        Me.VonDataGridViewTextBoxColumn.Width = 60
        '
        'BisDataGridViewTextBoxColumn
        '
        Me.BisDataGridViewTextBoxColumn.DataPropertyName = "bis"
        DataGridViewCellStyle3.Format = "t"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.BisDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.BisDataGridViewTextBoxColumn.HeaderText = "bis"
        Me.BisDataGridViewTextBoxColumn.Name = "BisDataGridViewTextBoxColumn"
        Me.BisDataGridViewTextBoxColumn.Width = 60
        '
        'ZBestSchick
        '
        Me.ZBestSchick.DataPropertyName = "ZBestSchick"
        Me.ZBestSchick.HeaderText = "ZBestSchick"
        Me.ZBestSchick.Name = "ZBestSchick"
        Me.ZBestSchick.Width = 40
        '
        'ZEmpfBest
        '
        Me.ZEmpfBest.DataPropertyName = "ZEmpfBest"
        Me.ZEmpfBest.HeaderText = "ZEmpfBest"
        Me.ZEmpfBest.Name = "ZEmpfBest"
        Me.ZEmpfBest.Width = 40
        '
        'ZPersZu
        '
        Me.ZPersZu.DataPropertyName = "ZPersZu"
        Me.ZPersZu.HeaderText = "ZPersZu"
        Me.ZPersZu.Name = "ZPersZu"
        Me.ZPersZu.Width = 40
        '
        'ZNachName
        '
        Me.ZNachName.DataPropertyName = "ZNachName"
        Me.ZNachName.HeaderText = "NN"
        Me.ZNachName.Name = "ZNachName"
        Me.ZNachName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ZNachName.Width = 40
        '
        'ZuVer
        '
        Me.ZuVer.DataPropertyName = "ZZuVers"
        Me.ZuVer.HeaderText = "ZuVer"
        Me.ZuVer.Name = "ZuVer"
        Me.ZuVer.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ZuVer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ZuVer.Width = 40
        '
        'ZRechAn
        '
        Me.ZRechAn.DataPropertyName = "ZRechAn"
        Me.ZRechAn.HeaderText = "ReAn"
        Me.ZRechAn.Name = "ZRechAn"
        Me.ZRechAn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ZRechAn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ZRechAn.Width = 40
        '
        'Nat
        '
        Me.Nat.DataPropertyName = "Nat"
        Me.Nat.HeaderText = "Nat"
        Me.Nat.Name = "Nat"
        Me.Nat.Width = 40
        '
        'INat
        '
        Me.INat.DataPropertyName = "INat"
        Me.INat.HeaderText = "INat"
        Me.INat.Name = "INat"
        Me.INat.Width = 40
        '
        'SystemEinstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.VAVerwerf)
        Me.Controls.Add(Me.VASpei)
        Me.Controls.Add(Me.Einstellungen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SystemEinstellungen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SystemEinstellungen"
        CType(Me.Einstellungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VersArtBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_Auftrag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VAVerwerf As System.Windows.Forms.Button
    Friend WithEvents VASpei As System.Windows.Forms.Button
    Friend WithEvents Einstellungen As System.Windows.Forms.DataGridView
    Friend WithEvents Db_auf_Auftrag As db_auf_off
    Friend WithEvents VersArtBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VersArtTableAdapter As db_auf_offTableAdapters.VersArtTableAdapter
    Friend WithEvents NrDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SortFeld As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BezDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VKProdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NrfreiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NrbisDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TerminKZ As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TAE As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents VonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BisDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZBestSchick As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ZEmpfBest As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ZPersZu As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ZNachName As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ZuVer As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ZRechAn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Nat As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents INat As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
