Public Class ImportEmpf
    ''' <summary>
    ''' Columns of EAdressen in the order of EAdressenTableAdapter.Insert (as in Spei_EAdr).
    ''' </summary>
    Dim spalten() As String = {"Nr", "Name1", "Name2", "Ansprech", "Strasse", "HNr", "Adresse2", "LKZ", "PLZ", "Ort", "Telefon", "Email", "DeuEng", "RechAn"}

    Private Sub SuchDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuchDat.Click
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Import-Datei (*.CSV)|*.CSV|Alle Dateien (*.*)|*.*"
        If ofd.ShowDialog() = DialogResult.OK Then ImportDatei.Text = ofd.FileName
    End Sub

    Private Sub Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import.Click
        Dim zeilen(), felder(), inhalt() As String
        Dim pos(13) As Integer
        Dim w(13) As String
        Dim vorhanden As New List(Of String)
        Dim i, v, anzImp, anzFehl As Integer
        Dim fehler As String = ""
        Try
            zeilen = IO.File.ReadAllLines(ImportDatei.Text, System.Text.Encoding.Default)
        Catch ex As Exception
            MsgBox("Lesefehler Datei '" & ImportDatei.Text & "'")
            Exit Sub
        End Try
        If zeilen.Length = 0 Then Exit Sub
        ' The first line names the columns: each EAdressen column takes the file column of the
        ' same name (any case); columns the file lacks stay empty, unknown ones are ignored.
        felder = zeilen(0).Split(";"c)
        For v = 0 To 13
            pos(v) = -1
            For i = 0 To felder.Length - 1
                If String.Compare(felder(i).Trim.Trim(Chr(34)), spalten(v), True) = 0 Then pos(v) = i
            Next
        Next
        With Empfaenger
            .EAdressenTableAdapter.Fill(.Db_auf_off.EAdressen)
            For Each r As DataRow In .Db_auf_off.EAdressen.Rows
                vorhanden.Add(Trim(r("Nr").ToString).ToUpper)
            Next
            For i = 1 To zeilen.Length - 1
                If Trim(zeilen(i)) = "" Then Continue For
                inhalt = zeilen(i).Split(";"c)
                For v = 0 To 13
                    w(v) = ""
                    If pos(v) >= 0 And pos(v) < inhalt.Length Then w(v) = inhalt(pos(v)).Trim.Trim(Chr(34))
                Next
                ' A row is skipped if its field count differs from the header, Nr or Name1 is
                ' empty, or Nr exists already (compared trimmed and case-insensitive).
                If inhalt.Length <> felder.Length Or w(0) = "" Or w(1) = "" Or vorhanden.Contains(w(0).ToUpper) Then
                    anzFehl += 1
                    fehler = fehler & " " & (i + 1)
                    Continue For
                End If
                .EAdressenTableAdapter.Insert(w(0), w(1), w(2), w(3), w(4), w(5), w(6), w(7), w(8), w(9), w(10), w(11),
                                              {"1", "J", "JA", "TRUE", "WAHR"}.Contains(w(12).ToUpper), w(13))
                vorhanden.Add(w(0).ToUpper)
                anzImp += 1
            Next
            .EAdressenTableAdapter.Fill(.Db_auf_off.EAdressen)
        End With
        MsgBox(anzImp & " Empfänger importiert." & vbCrLf & anzFehl & " Zeilen übersprungen" &
               IIf(anzFehl > 0, " (Zeile" & fehler & ")", "") & ".")
        Me.Close()
    End Sub
End Class
