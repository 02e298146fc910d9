' Collects package entries (weight, length, width, height) into the PackListe grid and hands the
' package count and total weight back to StartMenu when the form is left. Speichern_Click
' validates the four inputs through pruef, then appends them as a numbered row. Leaving the height
' field saves automatically. Clicking a row while the weight field is empty moves that row back
' into the inputs for editing. Loeschen_Click sets SchDel so that the next save with all fields
' empty returns quietly.
Option Explicit On
Public Class Form4
    ''' <summary>
    ''' Set by Loeschen_Click and cleared by the next Speichern_Click, which then exits without
    ''' validating when all four fields are empty.
    ''' </summary>
    Dim SchDel As Boolean
    Private Sub zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zurueck.Click
        Dim Gewicht As Double = 0
        Dim z As Integer
        ' Stores any pending entry first so it is counted in the totals below.
        Call Speichern_Click(sender, e)
        z = PackListe.Rows.Count
        If z > 0 Then
            For x As Integer = 0 To PackListe.Rows.Count - 1
                Gewicht = Gewicht + CDbl(PackListe.Item("Gewicht", x).Value)
            Next
            ' For example, rows with weights 1.5 and 2.25 give Packstueck "2" and Gewicht "3.75".
            ' These StartMenu fields are locked because their values now come from the list.
            StartMenu.Packstueck.Text = Format(z, "##0")
            StartMenu.Gewicht.Text = Format(Gewicht, "###0.00")
            StartMenu.Packstueck.Enabled = False
            StartMenu.Gewicht.Enabled = False
        Else
            ' With no rows, StartMenu's fields are unlocked for manual entry.
            StartMenu.Packstueck.Enabled = True
            StartMenu.Gewicht.Enabled = True
        End If
        DialogResult = DialogResult.Cancel
    End Sub


    ' Mono's ShowDialog leaves a form disabled that was shown and hidden before
    Private Sub Form4_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then BeginInvoke(Sub() Enabled = True)
    End Sub

    Private Sub Form4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Show()
        EGewicht.Focus()
    End Sub

    Private Sub EnterKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' Enter acts like Tab and moves to the next control. e.Handled keeps the key from being
        ' processed further.
        If KeyAscii = 13 Then
            e.Handled = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub Speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speichern.Click
        Dim Fehler As Boolean 'Programmvariablen
        Dim Z As Integer
        If SchDel = True Then  'wenn löschen dann raus
            SchDel = False
            If EGewicht.Text = "" And ELaenge.Text = "" And EBreite.Text = "" And EHoehe.Text = "" Then Exit Sub
        End If

        Fehler = pruef() 'Prüfen ob Einträge vorhanden sind
        If Fehler Then Exit Sub

        PackListe.Rows.Add()              'Dazugefügtes Element
        Z = PackListe.Rows.Count - 1
        ' Column 0 holds the 1-based position, so the third row gets 3.
        PackListe.Item(0, Z).Value = Z + 1
        PackListe.Item(1, Z).Value = EGewicht.Text
        PackListe.Item(2, Z).Value = ELaenge.Text
        PackListe.Item(3, Z).Value = EBreite.Text
        PackListe.Item(4, Z).Value = EHoehe.Text

        EGewicht.Text = ""
        ELaenge.Text = ""
        EBreite.Text = ""
        EHoehe.Text = ""
        EGewicht.Focus()

    End Sub

    Private Function pruef() As Boolean 'Prüfung ist gibt es denn Daten zum speichern
        Dim Gewicht As Double
        Dim Dummy As Integer
        Dim Fehler As Boolean = False
        Try
            ' Implicit conversion from text. Non-numeric input throws and is treated as 0, so
            ' invalid and zero weights both fail.
            Gewicht = EGewicht.Text
        Catch ex As Exception
            Gewicht = 0
        End Try
        If Gewicht = 0 Then
            EGewicht.Focus()
            Return (True)
        End If

        Try
            ' Dummy is an Integer, so each dimension is converted to a whole number. The first
            ' field that fails gets the focus, and True means an error.
            Dummy = ELaenge.Text
        Catch ex As Exception
            Dummy = 0
        End Try
        If Dummy = 0 Then
            ELaenge.Focus()
            Return (True)
        End If

        Try
            Dummy = EBreite.Text
        Catch ex As Exception
            Dummy = 0
        End Try
        If Dummy = 0 Then
            EBreite.Focus()
            Return (True)
        End If

        Try
            Dummy = EHoehe.Text
        Catch ex As Exception
            Dummy = 0
        End Try
        If Dummy = 0 Then
            EHoehe.Focus()
            Return (True)
        End If
        Return (Fehler)
    End Function

    Private Sub Aendern_Click()
        Dim Wert As Integer
        If PackListe.SelectedRows.Count = 1 Then
            ' The row to edit is taken from the current cell.
            Wert = PackListe.CurrentCell.RowIndex
            EGewicht.Text = PackListe.Item("Gewicht", Wert).Value
            ELaenge.Text = PackListe.Item("Laenge", Wert).Value
            EBreite.Text = PackListe.Item("Breite", Wert).Value
            EHoehe.Text = PackListe.Item("Hoehe", Wert).Value
            ' Removing the row means that saving the edited values adds it again at the end of the
            ' list.
            PackListe.Rows.Remove(PackListe.CurrentRow)
            EGewicht.Focus()
            ' Renumbering keeps column 0 consecutive. For example, removing row 2 of 3 turns the
            ' numbers 1,3 into 1,2.
            For i As Integer = 0 To PackListe.Rows.Count - 1
                PackListe.Item(0, i).Value = i + 1
            Next
        End If
    End Sub

    Private Sub Loeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Loeschen.Click
        SchDel = True    'Raus gehts wenns keine Daten gibt
        EGewicht.Text = ""
        ELaenge.Text = ""
        EBreite.Text = ""
        EHoehe.Text = ""

    End Sub

    Private Sub EHoehe_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles EHoehe.Leave
        ' Leaving the height field on a blank form adds nothing and moves no focus.
        If EHoehe.Text = "" And EBreite.Text = "" And ELaenge.Text = "" And EGewicht.Text = "" Then Exit Sub
        Call Speichern_Click(sender, e)
    End Sub

    Private Sub PackListe_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles PackListe.CellClick
        ' Aendert Daten
        If EGewicht.Text <> "" Then Exit Sub
        ' This only runs when the weight field is empty, so an entry being typed is not
        ' overwritten.
        Call Aendern_Click()
    End Sub
End Class
