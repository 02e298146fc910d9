Imports Renci.SshNet
Public Class SftpSession
    ''' <summary>
    ''' Connection settings kept from the last FtpOpen call; FtpClose clears them.
    ''' </summary>
    Private coninfo As PasswordConnectionInfo
    Private sftp As SftpClient
    ''' <summary>
    ''' The last directory listing, read with late binding: each fList-first function fills it and
    ''' the fListnext functions walk through it by index.
    ''' </summary>
    Private files
    ''' <summary>
    ''' Index in files of the last entry returned; the next-functions start one past it.
    ''' </summary>
    Private DatIdx As Integer
    ''' <summary>
    ''' Upper-case name pattern, shared between a fList-first call and the fListnext calls that
    ''' follow it.
    ''' </summary>
    Private Smatch As String

    Public Function FtpOpen(User As String, FtpServer As String, FTP_P As String) As Boolean

        Dim pt As ProxyTypes = ProxyTypes.Http
        Dim pa As String
        Dim po As String
        Dim i As Integer

        ' A port that is not a number fails inside the Try, so the call returns False.
        Try
            If FTP_P <> "" Then
                ' InStr is 1-based, so for "proxy:8080" i is 6, pa becomes "proxy" and po becomes
                ' "8080".
                i = InStr(FTP_P, ":")
                If i > 0 Then
                    pa = FTP_P.Substring(0, i - 1)
                    po = FTP_P.Substring(i)
                Else
                    pa = FTP_P
                    po = ""

                End If
                ' The proxy type is always HTTP, and the server is reached on the library's
                ' default port.
                coninfo = New PasswordConnectionInfo(FtpServer, User, "SFTP_PASSWORD_PLACEHOLDER", pt, pa, po)
            Else
                coninfo = New PasswordConnectionInfo(FtpServer, User, "SFTP_PASSWORD_PLACEHOLDER")
            End If
            sftp = New SftpClient(coninfo)
            sftp.Connect()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    Public Function DeleteFile(Datei As String) As Boolean
        Try
            ' A missing file returns False without a delete attempt; errors such as no connection
            ' also return False.
            If sftp.Exists(Datei) Then
                sftp.DeleteFile(Datei)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function RenameFile(Oldname As String, Newname As String) As Boolean
        Try
            ' And (not AndAlso) evaluates both Exists calls; the rename happens only if the source
            ' exists and the target does not.
            If sftp.Exists(Oldname) And sftp.Exists(Newname) = False Then
                sftp.RenameFile(Oldname, Newname)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function fListfirst(Server_Path As String, ByRef Datnam As String) As Boolean
        Dim e

        ' The listing is replaced before the Try, so a failing ListDirectory raises the exception
        ' to the caller instead of returning False.
        files = Nothing
        files = sftp.ListDirectory(Server_Path)
        ' DatIdx counts every entry passed over, "." and ".." included, so it ends as the index of
        ' the returned entry for fListnext to continue from.
        DatIdx = 0
        Smatch = "*.CSV"
        Datnam = ""
        Try
            For Each e In files
                If (Not e.name = "." And Not e.name = "..") Then
                    ' This test only checks that ".CSV" occurs somewhere in the upper-cased name,
                    ' while fListnext applies Finde to "*.CSV", so "A.CSV.BAK" is found here but
                    ' would be skipped by fListnext.
                    If InStr(e.name.ToUpper, Smatch.Substring(1)) > 0 Then
                        Datnam = e.name
                        Return True
                    Else
                        DatIdx = DatIdx + 1
                    End If
                Else
                    DatIdx = DatIdx + 1
                End If
            Next e
            Return False
        Catch ex As Exception
            Return False
        End Try


    End Function
    Public Function fListfirstMatch(Server_Path As String, ByRef Datnam As String, match As String) As Boolean
        Dim e

        ' The pattern is stored upper-cased and names are upper-cased before Finde, so matching
        ' ignores case.
        Smatch = match.ToUpper
        Datnam = ""
        files = Nothing
        files = sftp.ListDirectory(Server_Path)
        DatIdx = 0
        Try
            For Each e In files
                If (Not e.name = "." And Not e.name = "..") Then
                    If Finde(e.name.ToUpper, Smatch) Then
                        Datnam = e.name
                        Return True
                    Else
                        DatIdx = DatIdx + 1
                    End If
                Else
                    DatIdx = DatIdx + 1
                End If
            Next e
            Return False
        Catch ex As Exception
            Return False
        End Try


    End Function
    Public Function fListfirstMatch2(Server_Path As String, ByRef Datnam As String, match As String, ByRef CrTime As Date) As Boolean
        Dim e

        Smatch = match.ToUpper
        Datnam = ""
        files = Nothing
        files = sftp.ListDirectory(Server_Path)
        DatIdx = 0
        Try
            For Each e In files
                If (Not e.name = "." And Not e.name = "..") Then
                    If Finde(e.name.ToUpper, Smatch) Then
                        Datnam = e.name
                        ' The date comes from the entry's last write time.
                        CrTime = e.Attributes.LastWriteTime
                        Return True
                    Else
                        DatIdx = DatIdx + 1
                    End If
                Else
                    DatIdx = DatIdx + 1
                End If
            Next e
            Return False
        Catch ex As Exception
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Needs a prior fList-first call to fill files and Smatch; unlike those functions it does not
    ''' skip "." and "..".
    ''' </summary>
    Public Function fListnext(ByRef Datnam As String) As Boolean


        Do
            DatIdx = DatIdx + 1
            ' Moving past the last entry clears Datnam and returns False, and later calls keep
            ' returning False.
            If DatIdx > files.count - 1 Then
                Datnam = ""
                Return False
            End If
        Loop Until Finde(files(DatIdx).name.ToUpper, Smatch)

        Datnam = files(DatIdx).name
        Return True


    End Function
    Public Function fListnext2(ByRef Datnam As String, ByRef CrTime As Date) As Boolean


        Do
            DatIdx = DatIdx + 1
            If DatIdx > files.count - 1 Then
                Datnam = ""
                Return False
            End If
        Loop Until Finde(files(DatIdx).name.ToString.ToUpper, Smatch)
        CrTime = files(DatIdx).Attributes.LastWriteTime
        Datnam = files(DatIdx).name
        Return True


    End Function
    Public Function DateiSenden(FPfad As String, LocalPfad As String, ServerFileName As String) As Integer
        Dim fs As System.IO.FileStream = Nothing

        Try
            ' Trailing slashes and backslashes are trimmed from the local folder before joining;
            ' the remote folder FPfad is joined as given.
            fs = New System.IO.FileStream(LocalPfad.TrimEnd("/", "\") + "/" + ServerFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

            sftp.UploadFile(fs, FPfad + "/" + ServerFileName)
            fs.Close()
            Return 1
        Catch ex As Exception
            If Not fs Is Nothing Then fs.Close()

            Return 0
        End Try
    End Function
    Public Function DateiEmpfang(FPfad As String, ServerFileName As String, LocalPfad As String) As Integer
        Dim fs As System.IO.FileStream = Nothing

        Try
            ' FileMode.Create creates or truncates the local file before the download starts.
            fs = New System.IO.FileStream(LocalPfad + "/" + ServerFileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            ' Here the remote folder is trimmed and the local one is not, the reverse of
            ' DateiSenden.
            sftp.DownloadFile(FPfad.TrimEnd("/", "\") + "/" + ServerFileName, fs)
            fs.Close()
            Return 1
        Catch ex As Exception
            If Not fs Is Nothing Then fs.Close()
            Return 0
        End Try
    End Function
    Public Sub FtpClose()
        Try
            ' If Disconnect throws, the reset below is skipped and the fields keep their values.
            sftp.Disconnect()
            coninfo = Nothing
            sftp = Nothing
            files = Nothing
            DatIdx = 0
            Smatch = Nothing
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Matches a name against a pattern where "*" ends the check of its part; every other
    ''' character, "?" included, must equal the name's character at the same position.
    ''' </summary>
    Public Function Finde(Name As String, Match As String) As Boolean
        Dim Idx1 As Integer
        Dim Idx3 As Integer
        Dim mx1, mx2 As String()
        Dim n(1) As String

        mx1 = Split(Match, ".")
        mx2 = Split(Name, ".")

        ' Everything before the last dot becomes n(0): "A.B.TXT" gives n(0) = "A.B" and n(1) =
        ' "TXT".
        For Idx1 = 0 To mx2.Length - 2
            If Idx1 > 0 Then
                n(0) = n(0) & "." & mx2(Idx1)
            Else
                n(0) = mx2(Idx1)
            End If
        Next Idx1
        ' A name without a dot has no extension part.
        If mx2.Length > 1 Then n(1) = mx2(mx2.Length - 1) Else n(0) = Name : n(1) = ""

        ' Only as many name parts are checked as the pattern has, so a pattern without a dot such
        ' as "ABC" matches "ABC.TXT".
        For Idx1 = 0 To mx1.Length - 1

            For Idx3 = 0 To mx1(Idx1).Length - 1
                ' Trace "AB*.TXT" against "ABC.TXT": A and B match, "*" jumps past the length
                ' test, then "TXT" equals "TXT", giving True.
                If (mx1(Idx1).Substring(Idx3, 1) = "*") Then GoTo Weiter
                If n(Idx1).Length - 1 < Idx3 Then Return False
                If (n(Idx1).Substring(Idx3, 1) = mx1(Idx1).Substring(Idx3, 1)) = False Then Return False
            Next Idx3
            ' Without a "*" the name part may not be longer than the pattern part, so "AB" does
            ' not match "ABC".
            If n(Idx1).Length > mx1(Idx1).Length Then Return False
Weiter:
        Next Idx1

        Return True
    End Function


End Class
