' Startup for the main order-entry form. It reads installation settings from the registry and user
' settings, then opens the Jet database over ADODB. If that fails, it asks for the database file,
' stores its location and retries at Po1. A schema-version mismatch runs an external updater once
' and also retries. It then points the data adapters of other forms at the same file, opens the
' shared recordsets, reads column defaults through ADOX, fills the sender, customer-number and
' shipping-type lists, and positions the form. Fatal failures jump to Ende, which closes the form.
Option Strict Off
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Control runs top to bottom, with two loops back to Po1: one after the user picks a database
    ''' file, one after a schema update. Every abort path leaves through Ende.
    ''' </summary>
    Private Sub StartMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim asmName As System.Reflection.AssemblyName = System.Reflection.Assembly.GetExecutingAssembly().GetName()
        Dim newMsg As String
        Dim icount, mcount As Integer
        Dim dlgOpen As OpenFileDialog
        Dim mepos As Point

        newMsg = "zzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzz"

        ' Builds the displayed version from Major and MinorRevision, with the revision padded to
        ' two digits. For example, Major 3 and revision 7 give "3.07".
        Version = asmName.Version.Major.ToString & "." & Format(asmName.Version.MinorRevision, "00")
        ' Demo and full installs read and write separate registry keys, so their settings never
        ' mix.
        If Not demo Then
            hkey = "HKEY_LOCAL_MACHINE\Software\KundenOffline"
        Else
            hkey = "HKEY_LOCAL_MACHINE\Software\KundenOfflineDemo"
        End If

        ' Values missing from the registry come back as Nothing. An empty DatenDB or DatenPfad
        ' makes the first Open at Po1 fail, which leads to the file dialog below.
        DBName = My.Computer.Registry.GetValue(hkey, "DatenDB", Nothing)
        DBPfad = My.Computer.Registry.GetValue(hkey, "DatenPfad", Nothing)
        ExpPfad = My.Computer.Registry.GetValue(hkey, "ExpPfad", Nothing)
        Kunde = My.Computer.Registry.GetValue(hkey, "KundNr", Nothing)
        FtpPfad = My.Computer.Registry.GetValue(hkey, "FtpPfad", Nothing)
        ftp_u = CStr(My.Computer.Registry.GetValue(hkey, "FtpUser", Nothing))
        ftp_s = CStr(My.Computer.Registry.GetValue(hkey, "FtpServer", Nothing))
        ftp_p = CStr(My.Computer.Registry.GetValue(hkey, "FtpProxy", Nothing))
        SmtpServer = CStr(My.Computer.Registry.GetValue(hkey, "SmtpSrv", Nothing))
        SmtpUser = CStr(My.Computer.Registry.GetValue(hkey, "SmtpUser", Nothing))
        SmtpAbs = CStr(My.Computer.Registry.GetValue(hkey, "SmtpAbs", Nothing))
        ' The stored SMTP password is passed through EnKrypt with a fixed key before it is kept in
        ' SmtpPassw.
        SmtpPassw = EnKrypt(CStr(My.Computer.Registry.GetValue(hkey, "SmtpPw", Nothing)), "<encryption-key>")
        SmtpPort = CStr(My.Computer.Registry.GetValue(hkey, "SmtpPort", Nothing))
        ' Only the exact string "True" turns SSL on. A missing value or any other text leaves it
        ' off.
        Select Case My.Computer.Registry.GetValue(hkey, "SmtpSSL", Nothing)
            Case "True" : SmtpSSL = True
            Case "False" : SmtpSSL = False
            Case Else : SmtpSSL = False
        End Select

        ' PodSchLoad disables this menu item. The same setting triggers POD_Einlesen at the end of
        ' startup.
        If My.Settings.PodSchLoad Then
            AuslieferzustandLadenToolStripMenuItem.Enabled = False
        End If
        ' Path and name are joined without a separator, so DBPfad has to end with a backslash, as
        ' the dialog branch stores it.
        dbFile = DBPfad + DBName

        If My.Settings.Abholung = "1" Then
            DruEin.Abhol.Checked = True
        Else
            DruEin.Abhol.Checked = False
        End If

        My.Settings.Reload()
        print1 = My.Settings.Drucker1
        print2 = My.Settings.Drucker2
        print3 = My.Settings.Drucker3
        expl1 = My.Settings.Expl1
        expl2 = My.Settings.Expl2

        ' With AutoSprung set, these optional address fields leave the tab order, so Tab skips
        ' over them.
        Ref1.TabStop = Not My.Settings.AutoSprung
        Ref2.TabStop = Not My.Settings.AutoSprung
        EName2.TabStop = Not My.Settings.AutoSprung
        EAnspr.TabStop = Not My.Settings.AutoSprung
        EAdr2.TabStop = Not My.Settings.AutoSprung
        ELand.TabStop = Not My.Settings.AutoSprung
        ETele.TabStop = Not My.Settings.AutoSprung
        EMail.TabStop = Not My.Settings.AutoSprung
        AbName2.TabStop = Not My.Settings.AutoSprung
        AbAnspr.TabStop = Not My.Settings.AutoSprung
        AbAdr2.TabStop = Not My.Settings.AutoSprung
        AbLKZ.TabStop = Not My.Settings.AutoSprung
        AbTele.TabStop = Not My.Settings.AutoSprung

Po1:
        Try
            conDb.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + dbFile + ";Jet OLEDB:Database Password=<db-password>;"
            conDb.Open()
        Catch ex As Exception
            ' Any failure to open, whether a missing file, a wrong path or a locked file, lands
            ' here and lets the user pick the database file by hand.
            Status.Text = ""
            dlgOpen = New OpenFileDialog()
            dlgOpen.Title = "Bitte Datenbank zuordnen"
            dlgOpen.Filter = "DB-Datei (ELDEDEXAuft*.mdb)|ELDEDEXAuf*.mdb"
            dlgOpen.ShowDialog()
            ' Cancelling the dialog leaves FileName empty and stops the program.
            If dlgOpen.FileName = "" Then
                MsgBox("DB-Zuordnung fehlt. Anwendung angehalten")
                p_error = True
                GoTo Ende
            End If
            dbFile = dlgOpen.FileName.ToString
            ' Split at the last backslash so the folder keeps its trailing backslash, e.g.
            ' "D:\Daten\ELDEDEXAuft.mdb" gives DBPfad "D:\Daten\" and DBName "ELDEDEXAuft.mdb".
            icount = dbFile.LastIndexOf("\")
            DBName = dbFile.Substring(icount + 1)
            DBPfad = dbFile.Substring(0, icount + 1)
            ' The export folder is reset to the database folder and is saved to the registry along
            ' with it.
            ExpPfad = DBPfad
            Try
                My.Computer.Registry.SetValue(hkey, "DatenDB", DBName)
                My.Computer.Registry.SetValue(hkey, "DatenPfad", DBPfad)
                My.Computer.Registry.SetValue(hkey, "ExpPfad", DBPfad)
            Catch ex4 As Exception
                ' If the new location cannot be saved, startup stops instead of retrying, because
                ' the next run would ask again.
                MsgBox("Bitte Schreibrechte Registry prüfen und " & vbCrLf & _
                       "Programm 'als Administrator ausführen'.")
                p_error = True
                GoTo Ende
            End Try

            ' Only an open connection is closed, so the next Open at Po1 starts from a closed
            ' connection.
            If Not conDb Is Nothing Then
                If conDb.State = ADODB.ObjectStateEnum.adStateOpen Then
                    conDb.Close()
                End If
            End If

            GoTo Po1
        End Try

        DBVTab.ActiveConnection = conDb
        DBVTab.CursorType = ADODB.CursorTypeEnum.adOpenForwardOnly
        DBVTab.Open("Select * from DBVersion")
        DBVTab.MoveFirst()
        ' Compares the first row of the DBVersion table with the version this program expects.
        If DBVTab.Fields("DBVersion").Value <> DBVersion Then
            ' DbUpd records that the updater has already run once. A second mismatch after the
            ' update aborts instead of looping through the updater again.
            If DbUpd Then
                MsgBox("Datenbank-Update fehlgeschlagen." & vbCrLf & _
                       "Bitte mit PELVARIO in Verbindung setzen.")
                p_error = True
                GoTo Ende
            End If
            ' The recordset and connection are closed first so the updater gets the file to
            ' itself. Shell with Wait True blocks until the updater exits.
            DBVTab.Close()
            conDb.Close()
            Try
                icount = Shell(Path.GetDirectoryName(Application.ExecutablePath) & "\ELDEDEXDbUpdate.exe", AppWinStyle.NormalFocus, True)
            Catch ex4 As Exception
                MsgBox("Falsche DB-Version. Programmabbruch!")
                p_error = True
                GoTo Ende
            End Try
            DbUpd = True
            GoTo Po1
        End If
        DBVTab.Close()
        Try
            ' Deletes a copy of the updater from My Documents. The error when no copy exists is
            ' ignored.
            Kill(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\ELDEDEXDbUpdate.exe")
        Catch ex4 As Exception
        End Try
        ' The four text files are read only when e-mail dispatch is enabled. A file that is
        ' missing or unreadable leaves its array as Nothing, so users of these arrays must allow
        ' for Nothing.
        If My.Settings.EMailSch Then
            DruEin.SchEMail.Checked = True
            Try
                TextVor = File.ReadAllLines(DBPfad.ToString & "TextVor.txt", Encoding.Default)

            Catch ex2 As Exception
                TextVor = Nothing
            End Try
            Try
                TextNach = File.ReadAllLines(DBPfad.ToString & "TextNach.txt", Encoding.Default)
            Catch ex2 As Exception
                TextNach = Nothing
            End Try
            Try
                TextVor_e = File.ReadAllLines(DBPfad.ToString & "TextVor_e.txt", Encoding.Default)
            Catch ex2 As Exception
                TextVor_e = Nothing
            End Try
            Try
                TextNach_e = File.ReadAllLines(DBPfad.ToString & "TextNach_e.txt", Encoding.Default)
            Catch ex2 As Exception
                TextNach_e = Nothing
            End Try
        End If
        AuftragsBearbeitung.Auft_anz.AlternatingRowsDefaultCellStyle.BackColor = Color.Gainsboro
        Empfaenger.EAdr_Anz.AlternatingRowsDefaultCellStyle.BackColor = Color.Gainsboro
        SystemEinstellungen.Einstellungen.AlternatingRowsDefaultCellStyle.BackColor = Color.Gainsboro

        ' A second connection string for the typed table adapters on the other forms, so they read
        ' the same database file as conDb.
        connect = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + DBPfad + "/" + DBName + ";Persist Security Info=True;Jet OLEDB:Database Password=<db-password>"
        AuftragsBearbeitung.AuftragTableAdapter.Connection.ConnectionString = connect
        AuftragPOD.AuftragTableAdapter.Connection.ConnectionString = connect
        Empfaenger.EAdressenTableAdapter.Connection.ConnectionString = connect
        Absender.AAdressenTableAdapter.Connection.ConnectionString = connect
        Form2.EAdressenTableAdapter.Connection.ConnectionString = connect
        SystemEinstellungen.VersArtTableAdapter.Connection.ConnectionString = connect
        LaenderKzTableAdapter.Connection.ConnectionString = connect
        LaenderKzTableAdapter.Fill(Db_auf_off.LaenderKz)

        Me.Show()
        Me.Refresh()
        ' Showing and hiding Absender runs its Load, so that its grid AAdr_Anz has rows before
        ' they are read below by row index.
        Absender.Show()
        Absender.Hide()

        ' After sorting by ID, row 0 is the sender with the lowest ID. Its values become the
        ' defaults AG_Nr, AG_Name, APlz, ALand and AOrt.
        Absender.AAdr_Anz.Sort(Absender.AAdr_Anz.Columns("ID"), System.ComponentModel.ListSortDirection.Ascending)

        If demo Then
            Me.Text = Me.Text & "  (Demo-Version)"
        End If

        EAdTab.ActiveConnection = conDb
        EAdTab.Open("Select * from EAdressen")

        AuftTab.ActiveConnection = conDb
        ' Static cursor (3) with optimistic locking. The static cursor provides RecordCount
        ' and the Bookmark used below.
        AuftTab.CursorType = 3
        AuftTab.LockType = ADODB.LockTypeEnum.adLockOptimistic
        ' Only orders that have an AuftDat are opened.
        AuftTab.Open("Select * from Auftrag where not AuftDat is null")

        Dim oADOXCat As ADOX.Catalog
        ' The ADOX catalog shares conDb and reads each column's default value from the Auftrag
        ' table definition. Jet reports text defaults with their quotes, which Replace strips, so
        ' "ABC" in quotes becomes ABC. A column without a default raises an error, and its
        ' standard value becomes empty.
        oADOXCat = CreateObject("ADOX.Catalog")
        oADOXCat.ActiveConnection = conDb

        Try
            Std_Ref1 = oADOXCat.Tables.Item("Auftrag").Columns.Item("Ref1").Properties.Item("Default").Value.ToString.Replace("""", "")

        Catch ex As Exception
            Std_Ref1 = ""
        End Try

        Try
            Std_Ref2 = oADOXCat.Tables.Item("Auftrag").Columns.Item("Ref2").Properties.Item("Default").Value.ToString.Replace("""", "")
        Catch ex As Exception
            Std_Ref2 = ""
        End Try

        Try
            Std_Inhalt = oADOXCat.Tables.Item("Auftrag").Columns.Item("Inhalt").Properties.Item("Default").Value.ToString.Replace("""", "")
        Catch ex As Exception
            Std_Inhalt = ""
        End Try

        Try
            Std_NotKur = oADOXCat.Tables.Item("Auftrag").Columns.Item("NotizK").Properties.Item("Default").Value.ToString.Replace("""", "")
        Catch ex As Exception
            Std_NotKur = ""
        End Try

        Try
            Std_NotEmpf = oADOXCat.Tables.Item("Auftrag").Columns.Item("NotizE").Properties.Item("Default").Value.ToString.Replace("""", "")
        Catch ex As Exception
            Std_NotEmpf = ""
        End Try

        Std_ZPersZu = False
        ' Unlike the text defaults, this boolean default is not wrapped in Try. Std_ZPersZu is set
        ' only when the default equals True.
        If oADOXCat.Tables.Item("Auftrag").Columns.Item("EPersZu").Properties.Item("Default").Value = True Then
            Std_ZPersZu = True
        End If

        Try
            Std_Zustell = oADOXCat.Tables.Item("Auftrag").Columns.Item("EZustell").Properties.Item("Default").Value.ToString.Replace("""", "")
        Catch ex As Exception
            Std_Zustell = ""
        End Try

        Try
            Std_Zoll = oADOXCat.Tables.Item("Auftrag").Columns.Item("Zoll").Properties.Item("Default").Value.ToString.Replace("""", "")
        Catch ex As Exception
            Std_Zoll = ""
        End Try

        PLZTab.ActiveConnection = conDb
        PLZTab.Open("select * from PLZ_Orte")

        Try
            ' Stores the bookmark of the last order in auft_ind, then returns to the first record.
            ' Errors here are ignored.
            If AuftTab.RecordCount > 0 Then
                AuftTab.MoveLast()
                auft_ind = AuftTab.Bookmark
                AuftTab.MoveFirst()
            End If
        Catch ex4 As Exception
        End Try

        AbholTab.ActiveConnection = conDb
        AbholTab.CursorType = 3
        AbholTab.LockType = ADODB.LockTypeEnum.adLockOptimistic
        AbholTab.Open("Select * from Abholung")

        ADat.Text = DateTime.Today

        ' If the registry has no customer number (Nothing also compares equal to ""), the first
        ' sender's KdNr is taken and saved back to the registry.
        AG_Nr = Absender.AAdr_Anz("KdNr", 0).Value
        If Kunde = "" Then
            Kunde = AG_Nr
            Try
                My.Computer.Registry.SetValue(hkey, "KundNr", Kunde)
            Catch ex4 As Exception
                MsgBox("Zugriff auf Registry verweigert. Bitte Programm 1x als Administrator ausführen!")
                GoTo Ende

            End Try
        End If

        AG_Name = Absender.AAdr_Anz("Name1", 0).Value

        ' Builds KundNr/KundName as a list of distinct customer numbers, filled from slot 0
        ' without gaps. For example, with slots 0 to 2 filled and anzkundnr 2, a new number ends
        ' the inner loop at mcount 3. It is stored in slot 3 and anzkundnr becomes 3. A number
        ' already in the list jumps to weiter and is not stored again.
        For icount = 0 To Absender.AAdr_Anz.Rows.Count - 1
            For mcount = 0 To anzkundnr
                If KundNr(mcount) = Absender.AAdr_Anz("KdNr", icount).Value Then GoTo weiter
                If KundNr(mcount) = "" Then
                    Exit For
                End If
            Next
            ' A search that found no free slot ends one past the last index. At 21 all slots are
            ' full and this sender is listed but its number is not stored.
            If mcount = 21 Then
                MsgBox("Anzahl KundenNummern > 20" & vbCrLf & "Bitte mit Pelvario Kontakt aufnehmen")
                GoTo weiter
            End If
            KundNr(mcount) = Absender.AAdr_Anz("KdNr", icount).Value
            KundName(mcount) = Absender.AAdr_Anz("Name1", icount).Value

            anzkundnr = mcount
weiter:
            ' Every sender row is added to Absend at its own row index, duplicates included, so an
            ' Absend index matches the AAdr_Anz row.
            Absend.Items().Insert(icount, Absender.AAdr_Anz("Name1", icount).Value + " - " + Absender.AAdr_Anz("Ansprech", icount).Value)
            Try

            Catch ex4 As Exception

            End Try

        Next

        ' The blank first entry in such3 shifts its shipping types one place against VArt. With
        ' four types, VArt uses indices 0 to 3 and such3 uses 1 to 4.
        AuftragsBearbeitung.such3.Items.Insert(0, "")

        VersTab.ActiveConnection = conDb
        VersTab.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        ' The row count is read first because it bounds the loop over the sorted VersArt rows.
        VersTab.Open("select count(*) as anz from VersArt")
        mcount = VersTab.Fields("anz").Value
        VersTab.Close()
        VersTab.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        VersTab.LockType = ADODB.LockTypeEnum.adLockOptimistic
        VersTab.Open("Select * from VersArt order by SortFeld")
        For icount = 1 To mcount
            VArt.Items.Insert(icount - 1, VersTab.Fields("Bez").Value)
            AuftragsBearbeitung.such3.Items.Insert(icount, VersTab.Fields("Bez").Value)
            VersTab.MoveNext()
        Next

        ' Both country boxes show and return the Bezeich text, and start at "Deutschland".
        ELand.DataSource = LKZBinding
        ELand.DisplayMember = "Bezeich"
        ELand.ValueMember = "Bezeich"
        ELand.Text = "Deutschland"

        AbLand.DataSource = ALKZBinding
        AbLand.DisplayMember = "Bezeich"
        AbLand.ValueMember = "Bezeich"
        AbLand.Text = "Deutschland"


        ' These boxes use the same LKZBinding as ELand, so they share one binding and with it one
        ' current position.
        EAdrNeu.ELKZ.DataSource = LKZBinding
        EAdrNeu.ELKZ.DisplayMember = "Bezeich"
        EAdrNeu.ELKZ.ValueMember = "Bezeich"

        AAdrNeu.ALKZ.DataSource = LKZBinding
        AAdrNeu.ALKZ.DisplayMember = "Bezeich"
        AAdrNeu.ALKZ.ValueMember = "Bezeich"

        ' Preselects the first sender and copies its number, postal code, country and place into
        ' the sender fields.
        Absend.SelectedIndex = 0
        ANr.Text = AG_Nr
        APlz.Text = Absender.AAdr_Anz("PLZ", 0).Value
        ALand.Text = Absender.AAdr_Anz("LKZ", 0).Value
        AOrt.Text = Absender.AAdr_Anz("Ort", 0).Value
        DruckerAusw()

        ' Presets the order search on AuftragsBearbeitung to today and applies it through
        ' ssuchfeld.
        AuftragsBearbeitung.TermAnz.Text = "Heute"
        AuftragsBearbeitung.tsuchvon = DateTime.Today
        AuftragsBearbeitung.tsuchbis = DateTime.Today
        AuftragsBearbeitung.Feld_Name.SelectedIndex = 1
        AuftragsBearbeitung.ssuchfeld()

        If AuftTab.RecordCount > 0 Then
            Try
                AuftTab.MoveFirst()
            Catch ex As Exception

            End Try
            ' The first order whose MEXNr starts with "Gener" reveals the navigation
            ' controls, and the scan stops there. Shorter values are skipped and unreadable ones
            ' are ignored.
            While Not AuftTab.EOF
                Try
                    If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 Then
                        If AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then
                            izurueck.Visible = True
                            ivor.Visible = True
                            Label40.Visible = True
                            Exit While
                        End If
                    End If

                Catch ex3 As Exception

                End Try
                AuftTab.MoveNext()
            End While
        End If

        ' The current location is stored in NewPos before the form is shown, and FormPos uses it
        ' to place the form.
        posx = Me.Location.X
        posy = Me.Location.Y

        StartPosition = FormStartPosition.CenterScreen
        mepos = New Point(posx, posy)
        NewPos = mepos
        Me.Show()
        FormPos()
        PLZOrt_load()

        TabPageAb(0) = TabControl1.TabPages.Item(0)
        TabPageAb(1) = TabControl1.TabPages.Item(1)

        Eingabe_Leer()
        Loeschen.Enabled = False
        Aendern.Enabled = False
        ' The POD import runs only under the same setting that disabled the menu item earlier.
        If My.Settings.PodSchLoad Then
            POD_Einlesen()
        End If
        Form5.Close()

        VersionsCheck()
        Status.Text = "Auftragserfassung"
        Exit Sub

' Shared exit for fatal failures. The registry failure at KundNr also comes here, but without
' setting p_error.
Ende:
        Me.Close()
    End Sub

End Class
