' Support for the tests that drive the program's own forms: a database made from the shipped schema,
' the registry values the installer would set (pointing at the local services), one UI thread with
' its own message loop on which the program's default form instances live, and answers to the
' dialogs (MsgBox, InputBox, the program's own ShowDialog forms) that would wait for a person.
Imports System.Threading
Imports Mono.Data.Sqlite

Public Module Umgebung
    Public ReadOnly Daten As String = Path.Combine(Path.GetTempPath(), "KundenOfflineTest") & "/"
    Public ReadOnly Export As String = Daten & "export/"
    Public ReadOnly SftpOrdner As String = "/srv/kunden/sftp/test" & Process.GetCurrentProcess().Id
    Public Const KundenNr As String = "4711"
    ''' <summary>The texts of the dialogs answered so far, in order.</summary>
    Public ReadOnly Meldungen As New List(Of String)
    Private ReadOnly Antworten As New Queue(Of Object)
    Private ReadOnly Offen As New HashSet(Of Form)
    Private anker As Form

    ''' <summary>The program's default form instances; only valid inside Tu.</summary>
    Friend ReadOnly Property F As Kunden_Offline.My.MyProject.MyForms
        Get
            Return Kunden_Offline.My.MyProject.Forms
        End Get
    End Property

    Public Sub Starten()
        If anker IsNot Nothing Then Return
        If Directory.Exists(Daten) Then Directory.Delete(Daten, True)
        Directory.CreateDirectory(Export)
        If Directory.Exists(SftpOrdner) Then Directory.Delete(SftpOrdner, True)
        Directory.CreateDirectory(SftpOrdner)
        Shell("chown kunde " & SftpOrdner, AppWinStyle.Hide, True)
        Using c As New SqliteConnection("Data Source=" & Daten & "ELDEDEXAuft.mdb")
            c.Open()
            Using k = c.CreateCommand()
                k.CommandText = File.ReadAllText(Path.Combine(TestContext.CurrentContext.TestDirectory, "ELDEDEXAuft.sql"))
                k.ExecuteNonQuery()
            End Using
        End Using
        Dim werte As New Dictionary(Of String, String) From {
            {"DatenDB", "ELDEDEXAuft.mdb"}, {"DatenPfad", Daten}, {"ExpPfad", Export}, {"KundNr", KundenNr},
            {"FtpServer", "127.0.0.1"}, {"FtpUser", "kunde"}, {"FtpPfad", SftpOrdner}, {"FtpProxy", ""},
            {"SmtpSrv", "127.0.0.1"}, {"SmtpPort", "2525"}, {"SmtpAbs", "versand@localhost"}, {"SmtpUser", ""}, {"SmtpSSL", "False"}}
        For Each w In werte
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\KundenOffline", w.Key, w.Value)
        Next
        Dim bereit As New ManualResetEvent(False)
        Dim t As New Thread(
            Sub()
                Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                Thread.CurrentThread.CurrentUICulture = Thread.CurrentThread.CurrentCulture
                anker = New Form()
                anker.CreateControl()
                Dim h = anker.Handle
                Dim uhr As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler uhr.Tick, AddressOf Antworte
                AddHandler Application.ThreadException, Sub(s, ev) Meldungen.Add("Ausnahme: " & ev.Exception.ToString())
                uhr.Start()
                bereit.Set()
                Application.Run()
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        bereit.WaitOne()
        Tu(Sub() F.StartMenu.Show())
    End Sub

    ''' <summary>Runs a on the UI thread and waits for it; its exception is thrown here.</summary>
    Public Sub Tu(a As Action)
        Dim fehler As Exception = Nothing
        anker.Invoke(Sub()
                         Try
                             a()
                         Catch ex As Exception
                             fehler = ex
                         End Try
                     End Sub)
        If fehler IsNot Nothing Then Throw New Exception(fehler.ToString(), fehler)
    End Sub

    Public Function Hole(Of T)(f As Func(Of T)) As T
        Dim r As T
        Tu(Sub() r = f())
        Return r
    End Function

    ''' <summary>Answers for the next dialogs, in order: a button text for a MsgBox, the text for an
    ''' InputBox, or an Action(Of Form) for one of the program's own forms shown with ShowDialog.</summary>
    Public Sub Antwort(ParamArray a() As Object)
        SyncLock Antworten
            For Each x In a
                Antworten.Enqueue(x)
            Next
        End SyncLock
    End Sub

    ''' <summary>Closes the dialogs a failed test left open, innermost first, and drops its answers.</summary>
    Public Sub DialogeSchliessen()
        SyncLock Antworten
            Antworten.Clear()
        End SyncLock
        Tu(Sub()
               For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).Reverse().ToList()
                   d.Close()
               Next
               ' SQLite handles of forms the test left behind are finalized now, while the UI thread waits:
               ' Mono.Data.Sqlite's finalizers racing with the UI thread's own database work crash the runtime
               GC.Collect()
               GC.WaitForPendingFinalizers()
           End Sub)
    End Sub

    ''' <summary>The last dialog text answered.</summary>
    Public Function LetzteMeldung() As String
        Return If(Meldungen.Count = 0, "", Meldungen(Meldungen.Count - 1))
    End Function

    Private Sub Antworte(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Offen.Contains(f) Then Continue For
            Dim a As Object = Nothing
            Dim eigene = Not f.GetType().FullName.StartsWith("System.Windows.Forms.")
            SyncLock Antworten
                If eigene AndAlso (Antworten.Count = 0 OrElse Not TypeOf Antworten.Peek() Is Action(Of Form)) Then Continue For
                If Antworten.Count > 0 Then a = Antworten.Dequeue()
            End SyncLock
            Offen.Add(f)
            Dim d = f
            AddHandler f.VisibleChanged, Sub() If Not d.Visible Then Offen.Remove(d)
            Dim feld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Meldungen.Add(If(feld IsNot Nothing, CStr(feld.GetValue(f)),
                             String.Join(" ", f.Controls.OfType(Of Label)().Select(Function(l) l.Text))))
            ' Acting later, outside this tick, lets the next tick answer a dialog that the action opens
            f.BeginInvoke(Sub()
                              If TypeOf a Is Action(Of Form) Then
                                  ' Without a window manager nothing activates the dialog; Activated is raised as one would
                                  GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {EventArgs.Empty})
                                  Try
                                      CType(a, Action(Of Form))(d)
                                  Catch ex As Exception
                                      ' A failing answer closes its dialog, so the test fails instead of waiting
                                      Meldungen.Add("Ausnahme: " & ex.ToString())
                                      d.Close()
                                  End Try
                              ElseIf feld IsNot Nothing Then
                                  Dim knopf = d.Controls.OfType(Of Button)().FirstOrDefault(Function(b) a Is Nothing OrElse b.Text = CStr(a))
                                  If knopf Is Nothing Then knopf = d.Controls.OfType(Of Button)().First()
                                  knopf.PerformClick()
                              Else
                                  d.Controls.OfType(Of TextBox)().First().Text = If(CStr(a), "")
                                  CType(d.AcceptButton, Button).PerformClick()
                              End If
                          End Sub)
        Next
    End Sub
End Module

''' <summary>Base of the tests that drive the program: starts it once for the whole run.</summary>
Public MustInherit Class ProgrammTest
    <OneTimeSetUp>
    Public Sub ProgrammStarten()
        Umgebung.Starten()
    End Sub

    Private bisher As Integer

    <SetUp>
    Public Sub MeldungenMerken()
        bisher = Meldungen.Count
    End Sub

    ''' <summary>No test leaves an exception of the program's UI thread behind.</summary>
    <TearDown>
    Public Sub KeineAusnahmeHinterlassen()
        DialogeSchliessen()
        Dim neu = Meldungen.Skip(bisher).Where(Function(m) m.StartsWith("Ausnahme: ")).ToList()
        Assert.IsEmpty(neu, String.Join(vbLf, neu))
    End Sub

    ''' <summary>An answer for the program's own dialog of type T.</summary>
    Protected Shared Function Fuer(Of T As Form)(a As Action(Of T)) As Action(Of Form)
        Return Sub(f) a(CType(f, T))
    End Function

    ''' <summary>Enters a Paket order of today in the entry form and saves it, as a person does; its number.</summary>
    Protected Shared Function Gespeichert(name As String, Optional mail As String = "", Optional englisch As Boolean = False) As String
        Return Hole(Function()
                        F.DruEin.VSDruck.Checked = False
                        With F.StartMenu
                            If Not .Neu.Enabled Then .VArt.SelectedIndex = 0
                            .Neu.PerformClick()
                            .VArt.Text = "Paket" : .AdrCtrl.Checked = False
                            .EName.Text = name : .EAdr.Text = "Marktplatz" : .EHnr.Text = "3"
                            .EPLZ.Text = "04109" : .EOrt.Text = "Leipzig" : .Packstueck.Text = "2" : .Gewicht.Text = "12,50"
                            .EMail.Text = mail : .DeuEng.Checked = englisch
                            Dim nr = .MEXNr.Text
                            .Speichern.PerformClick()
                            Return nr
                        End With
                    End Function)
    End Function

    ''' <summary>A click of a person on the row of the grid whose cell in column spalte holds wert.</summary>
    Protected Shared Sub Zeilenklick(g As DataGridView, spalte As String, wert As String)
        Dim z = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(spalte).Value) = wert)
        g.CurrentCell = z.Cells(1)
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(g, {New DataGridViewCellEventArgs(1, z.Index)})
    End Sub

    ''' <summary>Rows of a query on the program's database file.</summary>
    Protected Function Abfrage(sql As String, ParamArray werte() As Object) As DataTable
        Using c As New SqliteConnection("Data Source=" & Daten & "ELDEDEXAuft.mdb")
            c.Open()
            Using k = c.CreateCommand()
                k.CommandText = sql
                For i = 0 To werte.Length - 1
                    k.Parameters.AddWithValue("@p" & i, werte(i))
                Next
                Dim t As New DataTable()
                t.Load(k.ExecuteReader())
                Return t
            End Using
        End Using
    End Function
End Class
