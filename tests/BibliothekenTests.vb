' Tests of the two transfer libraries against the local servers started by services.sh:
' sshd (user kunde, folder /srv/kunden/sftp) and the FTP server on port 2121 (root /srv/kunden/ftp).

Public MustInherit Class TransferTestBasis
    ''' <summary>
    ''' Local working folder of the current test, in the system temp folder; it is deleted with
    ''' everything in it after each test.
    ''' </summary>
    Protected Lokal As String
    ''' <summary>
    ''' Short per-test folder name, the same on the local side and below the server root. The FTP
    ''' tests pass it as a path relative to the FTP root, while the SFTP tests use ServerOrdner.
    ''' </summary>
    Protected Ordner As String
    ''' <summary>
    ''' Absolute path of the test's folder below Wurzel. The tests write and read it directly
    ''' through the file system to check what the libraries did on the server.
    ''' </summary>
    Protected ServerOrdner As String

    ''' <summary>
    ''' Root folder served by the server of the derived fixture; Vorbereiten creates each test's
    ''' folder below it.
    ''' </summary>
    Protected MustOverride ReadOnly Property Wurzel As String

    <SetUp>
    Public Sub Vorbereiten()
        ' 't' plus the first 8 hex digits of a new GUID, so runs and leftover folders never share
        ' a name.
        Ordner = "t" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ServerOrdner = Path.Combine(Wurzel, Ordner)
        Directory.CreateDirectory(ServerOrdner)
        ' Wait is True, so chown has finished before the test starts. Without it the user kunde
        ' could not write into a folder the test process created for itself.
        Shell("chown kunde " & ServerOrdner, AppWinStyle.Hide, True)
        Lokal = Path.Combine(Path.GetTempPath(), Ordner)
        Directory.CreateDirectory(Lokal)
    End Sub

    <TearDown>
    Public Sub Aufraeumen()
        ' NUnit runs this base TearDown after the derived one, so in the SFTP fixture the session
        ' is closed before its folder disappears. The recursive delete also removes files the
        ' tests left behind.
        Directory.Delete(ServerOrdner, True)
        Directory.Delete(Lokal, True)
    End Sub

    ''' <summary>
    ''' Writes the files straight into the server folder, bypassing the library. Each file's content
    ''' is 'Inhalt ' plus its name, so files can be told apart by content.
    ''' </summary>
    Protected Sub AufServer(ParamArray namen() As String)
        For Each n In namen
            File.WriteAllText(Path.Combine(ServerOrdner, n), "Inhalt " & n)
        Next
    End Sub
End Class

<TestFixture>
Public Class SftpSessionTests
    Inherits TransferTestBasis
    ''' <summary>
    ''' One session per test. Oeffnen opens it after the base SetUp has made the folders, and
    ''' Schliessen closes it.
    ''' </summary>
    Private s As sftp.SftpSession

    Protected Overrides ReadOnly Property Wurzel As String
        Get
            Return "/srv/kunden/sftp"
        End Get
    End Property

    <SetUp>
    Public Sub Oeffnen()
        s = New sftp.SftpSession()
        ' Only a user name, with an empty proxy argument.
        Assert.IsTrue(s.FtpOpen("kunde", "127.0.0.1", ""))
    End Sub

    <TearDown>
    Public Sub Schliessen()
        s.FtpClose()
    End Sub

    <Test>
    Public Sub FalscherBenutzerWirdAbgewiesen()
        ' Unlike the FTP client, the SFTP session already reports a wrong user with False when
        ' opening.
        Assert.IsFalse(New sftp.SftpSession().FtpOpen("niemand", "127.0.0.1", ""))
        ' a proxy without a port is refused the same way, without an exception
        Assert.IsFalse(New sftp.SftpSession().FtpOpen("kunde", "127.0.0.1", "127.0.0.1"))
    End Sub

    <Test>
    Public Sub SendenUndEmpfangen()
        File.WriteAllText(Path.Combine(Lokal, "a.pod"), "12345;1;2,5")
        ' A return of 1 counts one transferred file; the SFTP calls take the absolute server path.
        Assert.AreEqual(1, s.DateiSenden(ServerOrdner, Lokal, "a.pod"))
        Assert.AreEqual("12345;1;2,5", File.ReadAllText(Path.Combine(ServerOrdner, "a.pod")))
        ' The local copy is deleted first, so the content read afterwards can only come from the
        ' download.
        File.Delete(Path.Combine(Lokal, "a.pod"))
        Assert.AreEqual(1, s.DateiEmpfang(ServerOrdner & "/", "a.pod", Lokal))
        Assert.AreEqual("12345;1;2,5", File.ReadAllText(Path.Combine(Lokal, "a.pod")))
    End Sub

    <Test>
    Public Sub FehlendeDateien()
        ' Missing files give 0 transfers or False for every operation, never an exception.
        Assert.AreEqual(0, s.DateiSenden(ServerOrdner, Lokal, "fehlt.txt"))
        Assert.AreEqual(0, s.DateiEmpfang(ServerOrdner, "fehlt.txt", Lokal))
        Assert.IsFalse(s.DeleteFile(ServerOrdner & "/fehlt.txt"))
        Assert.IsFalse(s.RenameFile(ServerOrdner & "/fehlt.txt", ServerOrdner & "/x.txt"))
    End Sub

    <Test>
    Public Sub LoeschenUndUmbenennen()
        AufServer("a.csv", "b.csv")
        ' Renaming onto an existing name is refused and leaves a.csv in place, as the next rename
        ' shows.
        Assert.IsFalse(s.RenameFile(ServerOrdner & "/a.csv", ServerOrdner & "/b.csv"))
        Assert.IsTrue(s.RenameFile(ServerOrdner & "/a.csv", ServerOrdner & "/c.csv"))
        Assert.IsTrue(File.Exists(Path.Combine(ServerOrdner, "c.csv")))
        Assert.IsTrue(s.DeleteFile(ServerOrdner & "/c.csv"))
        Assert.IsFalse(File.Exists(Path.Combine(ServerOrdner, "c.csv")))
    End Sub

    <Test>
    Public Sub ListenDurchgehen()
        ' Mixed extensions and letter cases check which names the unfiltered walk and the masks
        ' pick.
        AufServer("a.csv", "b.CSV", "c.pod", "ELDEDEX1.pod")
        Dim gefunden As New List(Of String)
        Dim n As String = ""
        ' fListfirst puts the first name in n and fListnext each further one; each returns False
        ' when no name is left.
        If s.fListfirst(ServerOrdner, n) Then
            Do
                gefunden.Add(n)
            Loop While s.fListnext(n)
        End If
        ' Sorted, because the test does not fix the server's listing order.
        gefunden.Sort()
        ' Without a mask only CSV files are listed, whatever the case of the extension; both .pod
        ' files are skipped.
        CollectionAssert.AreEqual({"a.csv", "b.CSV"}, gefunden)

        gefunden.Clear()
        Dim t As Date
        ' The mask is matched without regard to case. t receives the file's modification time,
        ' which is today because AufServer has just written the file.
        If s.fListfirstMatch2(ServerOrdner, n, "ELD*.POD", t) Then
            Do
                gefunden.Add(n)
                Assert.AreEqual(Date.Today, t.Date)
            Loop While s.fListnext2(n, t)
        End If
        CollectionAssert.AreEqual({"ELDEDEX1.pod"}, gefunden)

        ' An exact name works as a mask, and when nothing matches the name is reset to empty.
        Assert.IsTrue(s.fListfirstMatch(ServerOrdner, n, "c.pod"))
        Assert.AreEqual("c.pod", n)
        Assert.IsFalse(s.fListfirstMatch(ServerOrdner, n, "*.txt"))
        Assert.AreEqual("", n)
    End Sub

    <Test>
    Public Sub MaskenRegeln()
        ' Finde takes the name first, then the mask. '*' stands for any run of characters; without
        ' it the name must match in full, so neither a longer nor a shorter name passes.
        Assert.IsTrue(s.Finde("ELDEDEX4711.POD", "ELDEDEX*.POD"))
        Assert.IsTrue(s.Finde("A.CSV", "*.*"))
        Assert.IsFalse(s.Finde("AB.CSV", "A.CSV"))
        Assert.IsFalse(s.Finde("A.CSV", "AB.CSV"))
        Assert.IsFalse(s.Finde("A.TXT", "*.CSV"))
    End Sub
End Class

<TestFixture>
Public Class FtpClientTests
    Inherits TransferTestBasis
    Private f As FtpRW.FtpClient
    ''' <summary>
    ''' Host and port go together in one string, the form the client's FtpOpen takes.
    ''' </summary>
    Private Const Server As String = "127.0.0.1:2121"

    Protected Overrides ReadOnly Property Wurzel As String
        Get
            Return "/srv/kunden/ftp"
        End Get
    End Property

    <SetUp>
    Public Sub Oeffnen()
        f = New FtpRW.FtpClient()
        Assert.IsTrue(f.FtpOpen("ftpkunde", Server, ""))
    End Sub

    <Test>
    Public Sub FalscherBenutzerKannNichtSenden()
        Dim g As New FtpRW.FtpClient()
        ' On FTP, opening succeeds even for an unknown user. The failed login only shows when the
        ' transfer returns 0 and no file arrives.
        Assert.IsTrue(g.FtpOpen("niemand", Server, ""))
        File.WriteAllText(Path.Combine(Lokal, "a.csv"), "x")
        Assert.AreEqual(0, g.DateiSenden(Ordner, Lokal, "a.csv"))
        Assert.IsFalse(File.Exists(Path.Combine(ServerOrdner, "a.csv")))
    End Sub

    <Test>
    Public Sub SendenUndEmpfangen()
        File.WriteAllText(Path.Combine(Lokal, "a.csv"), "1;2;3")
        ' FTP paths are relative to the server root, so the short name Ordner addresses the same
        ' folder that ServerOrdner names on disk.
        Assert.AreEqual(1, f.DateiSenden(Ordner, Lokal, "a.csv"))
        Assert.AreEqual("1;2;3", File.ReadAllText(Path.Combine(ServerOrdner, "a.csv")))
        File.Delete(Path.Combine(Lokal, "a.csv"))
        Assert.AreEqual(1, f.DateiEmpfang(Ordner, "a.csv", Lokal))
        Assert.AreEqual("1;2;3", File.ReadAllText(Path.Combine(Lokal, "a.csv")))
        f.FtpClose()
    End Sub

    <Test>
    Public Sub EmpfangFehltOderVerlaesstOrdner()
        ' A missing remote file returns 0 and must not leave an empty local file behind.
        Assert.AreEqual(0, f.DateiEmpfang(Ordner, "fehlt.csv", Lokal))
        Assert.IsFalse(File.Exists(Path.Combine(Lokal, "fehlt.csv")))
        AufServer("a.csv")
        ' A name that climbs out with '..' into the sibling folder Ordner & 'x' is refused, and so
        ' is an empty name.
        Assert.AreEqual(0, f.DateiEmpfang(Ordner, "../" & Ordner & "x/a.csv", Lokal))
        Assert.AreEqual(0, f.DateiEmpfang(Ordner, "", Lokal))
        ' Lokal & 'x' is the local sibling where a download following that relative path would
        ' have ended up.
        Assert.IsFalse(File.Exists(Lokal & "x/a.csv"))
    End Sub

    <Test>
    Public Sub LoeschenUndUmbenennen()
        AufServer("a.csv")
        ' The new name carries no folder, yet the file is expected beside the old one in the test
        ' folder.
        f.RenameFile(Ordner & "/a.csv", "b.csv")
        Assert.IsTrue(File.Exists(Path.Combine(ServerOrdner, "b.csv")))
        f.DeleteFile(Ordner & "/b.csv")
        Assert.IsFalse(File.Exists(Path.Combine(ServerOrdner, "b.csv")))
        ' A second delete of the now missing file must not throw; an exception would fail the
        ' test.
        f.DeleteFile(Ordner & "/b.csv")
    End Sub

    ' The server's own listing order, which the client walks in
    Private Function Liste() As List(Of String)
        ' Lists the folder with the framework's own FtpWebRequest, independent of the client, to
        ' learn the order the server sends.
        Dim r = CType(Net.WebRequest.Create("ftp://" & Server & "/" & Ordner), Net.FtpWebRequest)
        r.Credentials = New Net.NetworkCredential("ftpkunde", "<FTP_PASSWORD>")
        r.Method = Net.WebRequestMethods.Ftp.ListDirectory
        Using a = New StreamReader(r.GetResponse().GetResponseStream())
            ' The name list comes as lines ended by CR LF; the empty entry after the final break
            ' is dropped.
            Return a.ReadToEnd().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
        End Using
    End Function

    ' Walks on with fListnext/fListnext2 until the name is empty or stays as it was
    Private Function Weiter(n As String, zweite As Boolean) As List(Of String)
        Dim r As New List(Of String)
        Dim t As Date
        ' The start name counts as the first entry. Stopping on a repeated name also ends a walk
        ' that leaves n unchanged at its end. Example: a.csv, then c.CSV, then d.csv, then either
        ' empty or d.csv again gives a.csv, c.CSV, d.csv.
        Do While n <> "" AndAlso Not r.Contains(n)
            r.Add(n)
            ' The time from fListnext2 is not checked here.
            If zweite Then f.fListnext2(n, t) Else f.fListnext(n)
        Loop
        Return r
    End Function

    <Test>
    Public Sub ListenDurchgehen()
        ' Only CSV files at first, so the first listed entry is one of them
        AufServer("a.csv", "c.CSV", "d.csv")
        ' Taken before the walks, as the order each walk must reproduce.
        Dim csv = Liste()
        Dim n As String = ""
        Dim t As Date
        f.fListfirst(Ordner, n)
        CollectionAssert.AreEqual(csv, Weiter(n, False))
        ' '*.csv' and '*.CSV' both match c.CSV too, so every masked walk must give the full list.
        f.fListfirstMatch(Ordner, n, "*.csv")
        CollectionAssert.AreEqual(csv, Weiter(n, False))
        f.fListfirstMatch2(Ordner, n, "*.CSV", t)
        CollectionAssert.AreEqual(csv, Weiter(n, True))
        ' a.csv, c.CSV and d.csv each have one character before the dot, yet '?.CSV' finds
        ' nothing: '?' is no wildcard for this client.
        f.fListfirstMatch2(Ordner, n, "?.CSV", t)
        Assert.AreEqual("", n)

        AufServer("b.txt")
        ' The .txt file is found through its own mask, and its time is today's because it was just
        ' written.
        f.fListfirstMatch2(Ordner, n, "*.TXT", t)
        Assert.AreEqual("b.txt", n)
        Assert.AreEqual(Date.Today, t.Date)
    End Sub

    <Test>
    Public Sub MaskenRegeln()
        ' '*' may also span dots: 'ABC_1.DAT' before '.CSV' matches 'ABC*'.
        Assert.IsTrue(f.Finde("ABC_1.DAT.CSV", "ABC*.CSV"))
        Assert.IsFalse(f.Finde("AB.CSV", "A.CSV"))
        Assert.IsFalse(f.Finde("A.TXT", "*.CSV"))
        Assert.Throws(Of IndexOutOfRangeException)(Function() f.Finde("A.B.C", "A*.C.X"))
    End Sub
End Class
