' Lists, uploads, downloads, renames and deletes files on one FTP server through FtpWebRequest.
' FtpOpen must run first: it stores Server, Cred and FtpProxy, which every later method reads, and
' resets the listing cursor DatIdx. A listing walk starts with fListfirst, fListfirstMatch or
' fListfirstMatch2. Each of these keeps the folder's names in Data_Array, the pattern in Smatch
' and the folder in ServerPath, and returns the first hit; fListnext or fListnext2 then continue
' from DatIdx. fListfirst, fListfirstMatch and fListnext test only the extension, while
' fListfirstMatch2 and fListnext2 test whole names with Finde and also fetch each hit's
' modification time. DateiSenden and DateiEmpfang move whole files and report 1 or 0.
Imports System.IO
Imports System.Net

Public Class FtpClient

    ''' <summary>
    ''' Shared request slot: FtpOpen and each listing or timestamp call put a new request here,
    ''' replacing the previous one.
    ''' </summary>
    Private FtpReq As FtpWebRequest
    ''' <summary>
    ''' Set only in FtpOpen. The two transfer methods copy it onto their requests; listing, delete
    ''' and rename requests do not set a proxy.
    ''' </summary>
    Private FtpProxy As IWebProxy
    Private FtpUri As Uri
    Private FtpFileUri As Uri
    Private Server As String
    Private ServerPath As String
    Private Username As String
    Private Pwd As String
    ' FTP-Credential-Variablen
    Private Cred As NetworkCredential
    ''' <summary>
    ''' FtpOpen takes the password from this field; none of its parameters supplies one.
    ''' </summary>
    Private FTP_PassW As String = "<FTP_PASSWORD>"

    ' für Ablauf
    Private Data_Array As Array      ' Datei-Array vom FTP-Server
    ''' <summary>
    ''' This is the index of the last returned entry. fListnext and fListnext2 do nothing while it
    ''' is -1, and Datnam keeps its old value then.
    ''' </summary>
    Private DatIdx As Integer = -1 ' Index für Datnext
    ''' <summary>
    ''' Upper-cased pattern from the last first-call; fListfirst always stores "*.CSV" here.
    ''' </summary>
    Private Smatch As String

    ''' <summary>
    ''' Returns True once URI, credentials and proxy are built. No request is sent here, so the
    ''' server and the login are not contacted; any exception shows a message box and returns False.
    ''' </summary>
    Public Function FtpOpen(ByVal User As String, ByVal FtpServer As String, ByVal FTP_P As String) As Boolean
        ' es wird die Serverdatei und der Server geprüft !
        Server = "ftp://" & FtpServer.TrimEnd("/\")
        Username = User
        Pwd = FTP_PassW
        Try
            FtpUri = New Uri(Server)
            If FtpUri.Scheme <> Uri.UriSchemeFtp Then
                MsgBox("FEHLER: FTP-Server entspricht nicht dem Schema !", MsgBoxStyle.Critical, "Fehler")
                FtpOpen = False
                Exit Try
            End If
            Cred = New NetworkCredential(Username, Pwd)
            ' This request is never sent; it only carries the proxy that is copied into FtpProxy
            ' below.
            FtpReq = WebRequest.Create(FtpUri)
            FtpReq.Credentials = Cred
            FtpReq.EnableSsl = True
            ' Proxy einrichten
            If FTP_P = "" Then
                FtpReq.Proxy = Nothing
            Else
                ' Proxy text is split at the first colon, e.g. "gate:3128" gives host "gate" and
                ' port 3128. A non-numeric port makes CInt throw, which ends in the Catch. Text
                ' with no colon, or with one at position 0, goes to WebProxy whole.
                Dim idx As Integer = FTP_P.IndexOf(":")
                If idx > 0 Then
                    FtpReq.Proxy = New WebProxy(FTP_P.Substring(0, idx), CInt(FTP_P.Substring(idx + 1)))
                Else
                    FtpReq.Proxy = New WebProxy(FTP_P)
                End If
            End If
            FtpProxy = FtpReq.Proxy
            FtpOpen = True
        Catch ex As Exception
            MsgBox("FEHLER: FTP-Server -> " & ex.Message, MsgBoxStyle.Critical, "Fehler")
            FtpOpen = False
        End Try
        ' Runs on every path, so a new session starts with no active listing cursor.
        DatIdx = -1
    End Function

    ''' <summary>
    ''' Deletes Server/Datei. The URI is built before the Try, so a malformed one throws to the
    ''' caller; failures of the request itself are caught and dropped, and the caller gets no result
    ''' either way.
    ''' </summary>
    Public Sub DeleteFile(ByVal Datei As String)
        Dim FTPResult As Boolean = False
        FtpFileUri = New Uri(Server & "/" & Datei)
        If FtpFileUri.Scheme <> Uri.UriSchemeFtp Then
            Exit Sub
        End If
        Try
            Dim FtpUpload As FtpWebRequest = WebRequest.Create(FtpFileUri)
            FtpUpload.Method = WebRequestMethods.Ftp.DeleteFile
            FtpUpload.Credentials = Cred
            Dim Response As FtpWebResponse = FtpUpload.GetResponse
            If Response.StatusDescription <> "" Then
            End If
            Response.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike DeleteFile, failures of the request are rethrown to the caller.
    ''' </summary>
    Public Sub RenameFile(ByVal Oldname As String, ByVal Newname As String)
        FtpFileUri = New Uri(Server & "/" & Oldname)
        If FtpFileUri.Scheme <> Uri.UriSchemeFtp Then
            Exit Sub
        End If
        Try
            Dim FtpUpload As FtpWebRequest = WebRequest.Create(FtpFileUri)
            FtpUpload.Method = WebRequestMethods.Ftp.Rename
            FtpUpload.RenameTo = Newname
            FtpUpload.Credentials = Cred
            Dim Response As FtpWebResponse = FtpUpload.GetResponse
            If Response.StatusDescription <> "" Then
            End If
            Response.Close()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ' Read File
    Public Sub fListfirst(ByVal Server_Path As String, ByRef Datnam As String)
        Dim Daten As String = "" ' Response als String
        Dim mfiles As Integer = 2       ' kompletter Pfad und Datei
        Dim dir_array As Array   ' Verzeichniseinträge zwischenspeichern
        Dim i As Integer
        ' The extension test below drops the first two characters of this pattern, so entries are
        ' matched on "CSV".
        Smatch = "*.CSV"
        ServerPath = Server_Path
        FtpFileUri = New Uri(Server & "/" & Server_Path.TrimEnd("/\"))
        If FtpFileUri.Scheme <> Uri.UriSchemeFtp Then
            Datnam = ""
            Exit Sub
        End If
        FtpReq = WebRequest.Create(FtpFileUri)
        FtpReq.Credentials = Cred
        ' Active mode applies to this listing only; fListfirstMatch and fListfirstMatch2 keep the
        ' FtpWebRequest default of passive mode.
        FtpReq.UsePassive = False   ' 04.10.2010 - Test ohne Passive 
        FtpReq.Method = WebRequestMethods.Ftp.ListDirectory
        Dim response As FtpWebResponse = Nothing
        Dim reader As StreamReader = Nothing
        Dim responseStream As Stream
        Try
            response = FtpReq.GetResponse()
            responseStream = response.GetResponseStream
            reader = New StreamReader(responseStream, Text.Encoding.UTF8)
            Daten = reader.ReadToEnd()
            response.Close()
            reader.Close()
        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            If response IsNot Nothing Then response.Close()
            MsgBox("FEHLER: Konnte FTP-Verzeichnis nicht auslesen !", MsgBoxStyle.Critical, "Fehler")
            Daten = ""
        End Try
        If Daten <> "" Then
            ' A listing that ends in CRLF leaves a trailing empty element; its single part ""
            ' never equals the extension, so it is never returned.
            Data_Array = Split(Daten, vbCrLf)    ' Daten in Array 
            Daten = ""
            If mfiles = 1 Then
                For i = 0 To UBound(Data_Array) - 1
                    Try
                        Daten = Daten & Mid(Data_Array(i), InStr(Data_Array(i), "/") + 1) & ";"
                    Catch ex As Exception
                        Daten = Daten & ";"
                    End Try
                Next
            End If
            If mfiles = 2 Then   ' Alle Dateien mit .CSV
                If Data_Array.Length > 0 Then
                    For i = 0 To Data_Array.Length - 1
                        ' Example: "report.v2.csv" splits into three parts, and only the last one,
                        ' upper-cased to "CSV", is compared. A name without a dot is compared
                        ' whole, so an entry named just "csv" also matches.
                        dir_array = Split(Data_Array(i).ToString, ".")
                        If dir_array.Length > 0 Then
                            If dir_array(dir_array.Length - 1).ToString.ToUpper = Smatch.Substring(2) Then
                                Datnam = Data_Array(i)
                                ' Stores the hit's position so that fListnext resumes after it.
                                DatIdx = i
                                Exit Sub
                            End If
                        End If
                    Next
                    ' No entry matched. Datnam is cleared, but DatIdx keeps whatever value it had
                    ' before, because only FtpOpen resets it.
                    Datnam = ""
                Else
                    Datnam = ""
                End If
            End If
            If mfiles = 3 Then  ' Ohne Pfad und nur Datei !
                For i = 0 To UBound(Data_Array) - 1
                    Try
                        If InStr(Mid(Data_Array(i), InStr(Data_Array(i), "/")), ".") = 0 Then
                            Try
                                Daten = Daten & Mid(Data_Array(i), InStr(Data_Array(i), "/") + 1) & ";"
                            Catch ex As Exception
                                Daten = Daten & ";"
                            End Try
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If
        Else
            Datnam = ""
        End If
    End Sub

    ' Read File or Match
    Public Sub fListfirstMatch(ByVal Server_Path As String, ByRef Datnam As String, ByVal match As String)
        Dim Daten As String = "" ' Response als String
        Dim mfiles As Integer = 2       ' kompletter Pfad und Datei
        Dim dir_array As Array   ' Verzeichniseinträge zwischenspeichern
        Dim i As Integer
        ' The extension test below skips the first two characters, so match is read as "*.EXT":
        ' "*.txt" becomes "TXT". A match shorter than two characters makes Substring throw, and
        ' that line is outside any Try.
        Smatch = match.ToUpper
        ServerPath = Server_Path
        FtpFileUri = New Uri(Server & "/" & Server_Path.TrimEnd("/\"))
        If FtpFileUri.Scheme <> Uri.UriSchemeFtp Then
            Datnam = ""
            Exit Sub
        End If
        FtpReq = WebRequest.Create(FtpFileUri)
        FtpReq.Credentials = Cred
        FtpReq.Method = WebRequestMethods.Ftp.ListDirectory
        Dim response As FtpWebResponse
        Dim reader As StreamReader
        Dim responseStream As Stream
        Try
            response = FtpReq.GetResponse()
            responseStream = response.GetResponseStream
            reader = New StreamReader(responseStream, Text.Encoding.UTF8)
            Daten = reader.ReadToEnd()
            response.Close()
            reader.Close()
        Catch ex As Exception
            ' A failed listing shows a message and leaves Daten empty, so Datnam becomes "".
            MsgBox("FEHLER: Konnte FTP-Verzeichnis nicht auslesen !", MsgBoxStyle.Critical, "Fehler")
            Daten = ""
        End Try
        If Daten <> "" Then
            Data_Array = Split(Daten, vbCrLf)    ' Daten in Array 
            Daten = ""
            If mfiles = 1 Then
                For i = 0 To UBound(Data_Array) - 1
                    Try
                        Daten = Daten & Mid(Data_Array(i), InStr(Data_Array(i), "/") + 1) & ";"
                    Catch ex As Exception
                        Daten = Daten & ";"
                    End Try
                Next
            End If
            If mfiles = 2 Then
                If Data_Array.Length > 0 Then
                    ' This loop starts at 0, so the first listed entry can be returned. A
                    ' returned DatIdx is therefore 0 or above.
                    For i = 0 To Data_Array.Length - 1
                        dir_array = Split(Data_Array(i).ToString, ".")
                        If dir_array.Length > 0 Then
                            If dir_array(dir_array.Length - 1).ToString.ToUpper = Smatch.Substring(2) Then
                                Datnam = Data_Array(i)
                                DatIdx = i
                                Exit Sub
                            End If
                        End If
                    Next
                    Datnam = ""
                Else
                    Datnam = ""
                End If
            End If
            If mfiles = 3 Then  ' Ohne Pfad und nur Datei !
                For i = 0 To UBound(Data_Array) - 1
                    Try
                        If InStr(Mid(Data_Array(i), InStr(Data_Array(i), "/")), ".") = 0 Then
                            Try
                                Daten = Daten & Mid(Data_Array(i), InStr(Data_Array(i), "/") + 1) & ";"
                            Catch ex As Exception
                                Daten = Daten & ";"
                            End Try
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If
        Else
            Datnam = ""
        End If
    End Sub

    ' Read File or Match 2 = Rückgabe Datum
    Public Sub fListfirstMatch2(ByVal Server_Path As String, ByRef Datnam As String, ByVal match As String, ByRef CrTime As Date)
        Dim Daten As String = "" ' Response als String
        Dim mfiles As Integer = 2       ' kompletter Pfad und Datei
        Dim dir_array As Array   ' Verzeichniseinträge zwischenspeichern
        Dim i As Integer
        ' Both the pattern and each name are upper-cased before Finde is called, so the match
        ' ignores case.
        Smatch = match.ToUpper
        ServerPath = Server_Path
        FtpFileUri = New Uri(Server & "/" & ServerPath.TrimEnd("/\"))
        If FtpFileUri.Scheme <> Uri.UriSchemeFtp Then
            MsgBox("FEHLER: FTP-Server entspricht nicht dem Schema !", MsgBoxStyle.Critical, "Fehler")
            Datnam = ""
            Exit Sub
        End If
        FtpReq = WebRequest.Create(FtpFileUri)
        FtpReq.Credentials = Cred
        FtpReq.Method = WebRequestMethods.Ftp.ListDirectory
        ' There is no Try in this method. A failed listing or timestamp request throws to the
        ' caller, and Datnam and CrTime keep their old values.
        Dim response As FtpWebResponse = FtpReq.GetResponse()
        Dim responseStream As Stream = response.GetResponseStream
        Dim reader As StreamReader = New StreamReader(responseStream, Text.Encoding.UTF8)
        Daten = reader.ReadToEnd()
        response.Close()
        reader.Close()
        If Daten <> "" Then
            Data_Array = Split(Daten, vbCrLf)    ' Daten in Array 
            Daten = ""
            If mfiles = 1 Then
                For i = 0 To UBound(Data_Array) - 1
                    Try
                        Daten = Daten & Mid(Data_Array(i), InStr(Data_Array(i), "/") + 1) & ";"
                    Catch ex As Exception
                        Daten = Daten & ";"
                    End Try
                Next
            End If
            If mfiles = 2 Then
                If Data_Array.Length > 0 Then
                    For i = 0 To Data_Array.Length - 1
                        ' Finde tests the whole name against the mask, not only the extension. For
                        ' example, "*.CSV" accepts "DATA.CSV" but rejects "DATA.CSVX".
                        If Finde(Data_Array(i).ToString().ToUpper(), Smatch) Then
                            Datnam = Data_Array(i)
                            ' Joins the folder with the listed name. Each hit costs one more round
                            ' trip to the server.
                            FtpFileUri = New Uri(Server & "/" & ServerPath.TrimEnd("/\") & "/" & Datnam)
                            FtpReq = WebRequest.Create(FtpFileUri)
                            FtpReq.Credentials = Cred
                            ' GetDateTimestamp asks the server for the file's modification time,
                            ' which is then read from LastModified.
                            FtpReq.Method = WebRequestMethods.Ftp.GetDateTimestamp
                            Using response1 As FtpWebResponse = FtpReq.GetResponse()
                                CrTime = response1.lastmodified
                            End Using
                            DatIdx = i
                            Exit Sub
                        End If
                    Next
                    Datnam = ""
                Else
                    Datnam = ""
                End If
            End If
            If mfiles = 3 Then  ' Ohne Pfad und nur Datei !
                For i = 0 To UBound(Data_Array) - 1
                    Try
                        If InStr(Mid(Data_Array(i), InStr(Data_Array(i), "/")), ".") = 0 Then
                            Try
                                Daten = Daten & Mid(Data_Array(i), InStr(Data_Array(i), "/") + 1) & ";"
                            Catch ex As Exception
                                Daten = Daten & ";"
                            End Try
                        End If
                    Catch ex As Exception
                    End Try
                Next
            End If
        Else
            Datnam = ""
        End If
    End Sub

    ' Listnext 
    Public Sub fListnext(ByRef Datnam As String)
        Dim dir_array As Array   ' Verzeichniseinträge zwischenspeichern
        Dim i As Integer
        ' Relies on a prior first-call: it reuses that call's Data_Array and Smatch. The scan
        ' starts one past the last hit, so DatIdx 3 resumes at entry 4.
        If DatIdx >= 0 Then
            If Data_Array.Length > 0 Then
                For i = DatIdx + 1 To Data_Array.Length - 1
                    dir_array = Split(Data_Array(i).ToString, ".")
                    If dir_array.Length > 0 Then
                        ' Applies the same extension test as fListfirst and fListfirstMatch, using
                        ' whatever pattern the first call stored, even one set by
                        ' fListfirstMatch2.
                        If dir_array(dir_array.Length - 1).ToString.ToUpper = Smatch.Substring(2) Then
                            Datnam = Data_Array(i)
                            DatIdx = i
                            Exit Sub
                        End If
                    End If
                Next
                ' At the end of the list Datnam becomes "" and DatIdx stays on the last hit, so
                ' every further call also returns "".
                Datnam = ""
            Else
                Datnam = ""
            End If
        End If
    End Sub

    ' Listnext 
    Public Sub fListnext2(ByRef Datnam As String, ByRef CrTime As Date)
        Dim dir_array As Array   ' Verzeichniseinträge zwischenspeichern
        Dim i As Integer
        If DatIdx >= 0 Then
            If Data_Array.Length > 0 Then
                For i = DatIdx + 1 To Data_Array.Length - 1
                    dir_array = Split(Data_Array(i).ToString, ".")
                    If dir_array.Length > 0 Then
                        ' The test that decides is Finde on upper-cased names, as in
                        ' fListfirstMatch2.
                        If Finde(Data_Array(i).ToString().ToUpper(), Smatch) Then
                            Datnam = Data_Array(i)
                            ' Uses the folder stored by the first call, because this method has no
                            ' path parameter.
                            FtpFileUri = New Uri(Server & "/" & ServerPath.TrimEnd("/\") & "/" & Datnam)
                            FtpReq = WebRequest.Create(FtpFileUri)
                            FtpReq.Credentials = Cred
                            ' This timestamp request runs in active mode, unlike the one in
                            ' fListfirstMatch2.
                            FtpReq.UsePassive = False   ' 04.10.2010 - Test ohne Passive 
                            FtpReq.Method = WebRequestMethods.Ftp.GetDateTimestamp
                            Using response1 As FtpWebResponse = FtpReq.GetResponse()
                                CrTime = response1.lastmodified
                            End Using
                            DatIdx = i
                            Exit Sub
                        End If
                    End If
                Next
                Datnam = ""
            Else
                Datnam = ""
            End If
        End If
    End Sub

    ' DateiSenden
    '##########################################################
    Public Function DateiSenden(ByVal FPfad As String, ByVal LocalPfad As String, ByVal ServerFileName As String) As Integer
        ' The result is 1 on success and 0 otherwise. Exit Function on a non-FTP URI also yields
        ' the default 0.
        Dim FTPResult As Integer = 0
        ' The server target is Server/FPfad/ServerFileName, and the local source uses the same
        ' file name under LocalPfad.
        FtpFileUri = New Uri(Server & "/" & FPfad.TrimEnd("/\") & "/" & ServerFileName)
        If FtpFileUri.Scheme <> Uri.UriSchemeFtp Then
            Exit Function
        End If
        Dim FtpUpload As FtpWebRequest = WebRequest.Create(FtpFileUri)
        FtpUpload.Credentials = Cred
        FtpUpload.Method = WebRequestMethods.Ftp.UploadFile
        ' This uses the proxy that FtpOpen set up, also after a listing call.
        FtpUpload.Proxy = FtpProxy
        Try ' Write file from document binary to Server FtpUri
            ' #################################################################
            ' Copy the contents of the file to the request stream.
            Dim Datei As Byte() = My.Computer.FileSystem.ReadAllBytes(LocalPfad.TrimEnd("/\") & "/" & ServerFileName)
            ' The whole file is read into memory, and its byte count is set as ContentLength
            ' before the request stream is opened.
            FtpUpload.ContentLength = Datei.GetLength(0)
            Dim fstr As Stream = FtpUpload.GetRequestStream()
            fstr.Write(Datei, 0, FtpUpload.ContentLength)
            fstr.Close()
            ' #################################################################
            Dim FtpResponse As FtpWebResponse = FtpUpload.GetResponse
            If FtpResponse.StatusDescription <> "" Then
                ' Any non-empty status text counts as success; the status code itself is not
                ' checked.
                FTPResult = 1
            End If
            FtpResponse.Close()
            fstr.Close()
        Catch ex As Exception
            ' Any error, such as a missing local file or a refused upload, ends here and leaves
            ' the result at 0.
            FtpUpload.Abort()
        End Try
        Return (FTPResult)

    End Function
    ' Ende #######################################################################

    ' DateiEmpfang
    '##########################################################
    Public Function DateiEmpfang(ByVal FPfad As String, ByVal ServerFileName As String, ByVal LocalPfad As String) As Integer
        Dim FTPResult As Integer = 0
        FtpFileUri = New Uri(Server & "/" & FPfad.TrimEnd("/\") & "/" & ServerFileName)
        If FtpFileUri.Scheme <> Uri.UriSchemeFtp Then
            MsgBox("FEHLER: FTP-Server entspricht nicht dem Schema !", MsgBoxStyle.Critical, "Fehler")
            Exit Function
        End If
        ' GET configuration
        Dim FtpDownload As FtpWebRequest = WebRequest.Create(FtpFileUri)
        FtpDownload.Credentials = Cred
        FtpDownload.Method = WebRequestMethods.Ftp.DownloadFile
        FtpDownload.Proxy = FtpProxy
        Dim FtpStream As FileStream = Nothing
        Try ' Get file from FtpUri and save it to document as binary
            ' Checked before any request is sent. A name that leads out of LocalPfad throws here,
            ' and the method returns 0 without contacting the server.
            Dim ZielDatei As String = LokalerPfad(LocalPfad, ServerFileName)
            ' send request
            Dim FtpResponse As FtpWebResponse = FtpDownload.GetResponse
            ' FileMode.Create overwrites an existing local file of the same name.
            FtpStream = New FileStream(ZielDatei, FileMode.Create)
            Dim responseStream As Stream = FtpResponse.GetResponseStream
            ' Puffer
            Using responseStream
                Dim b(2047) As Byte
                Dim leng As Integer = 0
                ' Each chunk of up to 2048 bytes is written as it arrives. The final Read returns
                ' 0, the zero-length Write does nothing, and the loop ends.
                Do
                    leng = responseStream.Read(b, 0, b.Length)
                    FtpStream.Write(b, 0, leng)
                Loop While (leng <> 0)
            End Using
            responseStream.Close()
            FtpStream.Close()
            ' Any non-empty status text counts as success, the same rule as in DateiSenden.
            If FtpResponse.StatusDescription <> "" Then
                FTPResult = 1
            End If
            FtpResponse.Close()
            ' Ende FTP Connected # ------------------------------------------------------------------------------------
        Catch ex As Exception
            ' A failure after the file has been opened leaves the bytes written so far on disk.
            If FtpStream IsNot Nothing Then FtpStream.Close()
            FtpDownload.Abort()
        End Try
        Return (FTPResult)
    End Function
    ' Ende #######################################################################

    Public Sub FtpClose()
    End Sub

    ''' <summary>
    ''' Accepts only a target strictly inside Basis. For example, Basis "C:\in" gives "C:\in\", and
    ''' "a.csv" gives "C:\in\a.csv", which passes. "..\a.csv" resolves to "C:\a.csv" and throws.
    ''' </summary>
    Private Function LokalerPfad(ByVal Basis As String, ByVal Dateiname As String) As String
        Dim basisVoll As String = Path.GetFullPath(Basis.TrimEnd("/\") & "/")
        Dim zielVoll As String = Path.GetFullPath(Basis.TrimEnd("/\") & "/" & Dateiname)
        ' The length test also rejects names that resolve to the base folder itself, such as "" or
        ' ".". The prefix test ignores case.
        If zielVoll.Length <= basisVoll.Length OrElse Not zielVoll.StartsWith(basisVoll, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Ungültiger lokaler Dateiname: " & Dateiname)
        End If
        Return zielVoll
    End Function

    ''' <summary>
    ''' Wildcard test over parts split at ".". Mask part 0 is compared with the whole Name, and mask
    ''' part 1 with the text after Name's last dot. Trace with "*.CSV" and "DATA.CSV": part "*" hits
    ''' the star at once, then "CSV" equals "CSV" character by character with equal lengths, so the
    ''' result is True.
    ''' </summary>
    Public Function Finde(ByVal Name As String, ByVal Match As String) As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim maske() As String
        Dim datei() As String
        Dim dname(1) As String
        Dim stern As Boolean
        Maske = Split(Match, ".")
        datei = Split(Name, ".")
        dname(0) = Name
        If datei.Length > 1 Then
            dname(1) = datei(datei.Length - 1)
        Else
            dname(1) = ""
        End If
        ' A mask with three or more dot parts reaches dname(2), which does not exist, and throws.
        For i = 0 To Maske.Length - 1
            stern = False
            For j = 0 To Maske(i).Length - 1
                ' A "*" accepts the rest of this part, whatever it holds. For example, "R*"
                ' accepts any text starting with R.
                If Maske(i).Substring(j, 1) = "*" Then
                    stern = True
                    Exit For
                End If
                ' The name part ran out before the mask did. For example, a name without a dot has
                ' extension "", which fails at once against "CSV".
                If dname(i).Length - 1 < j Then Return (False)
                If dname(i).Substring(j, 1) <> Maske(i).Substring(j, 1) Then Return (False)
            Next
            ' Without a "*", the lengths must be equal, so "CSV" rejects "CSVX". Part 0 is the
            ' whole name, so a first mask part without a star only matches a name without dots,
            ' such as mask "README" against the name "README".
            If Not stern AndAlso dname(i).Length > Maske(i).Length Then Return (False)
        Next
        Return (True)
    End Function

End Class
