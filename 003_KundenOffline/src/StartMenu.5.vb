' Fills OrteD from the PLZ_Orte table and builds two jump indexes over it. su2/suind2 hold each
' first letter and two-letter prefix of column 2, with the row where it starts. su1/suind1 do the
' same for column 1 after re-sorting, so the grid ends up sorted by column 1. The handler copies
' the chosen sender entry from Absender.AAdr_Anz into text boxes.
Imports System.Data.OleDb


Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    Public Sub PLZOrt_load()
        Me.Refresh()
        Form5.Hide()
        Form5.Show()
        Form5.Refresh()


        ' The path comes from DBPfad and DBName, and it must be set before Fill runs.
        PLZ_OrteTableAdapter.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + DBPfad + "/" + DBName + ";Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        PLZ_OrteTableAdapter.Fill(Db_auf_off.PLZ_Orte)
        OrteD.Sort(OrteD.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
        OrteD.Columns(0).Visible = False

        ' New single letters get a trailing space so they sort just before their two-letter
        ' prefixes. For example, rows Aachen, Aalen, Berlin yield "A " at row 0, "AA" at row 0, "B
        ' " at row 2 and "BE" at row 2. Umlauts are folded into A, O and U.
        su2(0) = "  "
        Dim bu1 As String, ind2, Zeile As Integer
        ind2 = 1
        For Zeile = 0 To OrteD.Rows.Count - 1
            bu1 = OrteD.Item(2, Zeile).Value.ToString.Substring(0, 2).ToUpper
            bu1 = bu1.Replace("Ä", "A")
            bu1 = bu1.Replace("Ö", "O")
            bu1 = bu1.Replace("Ü", "U")
            If bu1.Substring(0, 1) > su2(ind2 - 1) Then
                su2(ind2) = bu1.Substring(0, 1) & " "
                su2(ind2 + 1) = "  "
                suind2(ind2) = Zeile
                ind2 = ind2 + 1
            End If
            If bu1 > su2(ind2 - 1) Then
                su2(ind2) = bu1
                su2(ind2 + 1) = "  "
                suind2(ind2) = Zeile
                ind2 = ind2 + 1
            End If

        Next

        OrteD.Sort(OrteD.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
        su1(0) = ""
        ind2 = 1
        For Zeile = 0 To OrteD.Rows.Count - 1
            ' Unlike su2, single letters are stored without padding and umlauts are not folded.
            ' su1(0) is empty, so the first row always adds an entry. Each value needs at least
            ' two characters.
            If OrteD.Item(1, Zeile).Value.ToString.Substring(0, 1) > su1(ind2 - 1) Then
                su1(ind2) = OrteD.Item(1, Zeile).Value.ToString.Substring(0, 1)
                suind1(ind2) = Zeile
                ind2 = ind2 + 1
            End If
            If OrteD.Item(1, Zeile).Value.ToString.Substring(0, 2) > su1(ind2 - 1) Then
                su1(ind2) = OrteD.Item(1, Zeile).Value.ToString.Substring(0, 2)
                suind1(ind2) = Zeile
                ind2 = ind2 + 1
            End If
        Next
    End Sub


    Private Sub Absend_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Absend.SelectedIndexChanged
        If Absend.SelectedIndex >= 0 Then
            ' The list index doubles as the AAdr_Anz row, so both must keep the same order.
            ANr.Text = Absender.AAdr_Anz.Item("KdNr", Absend.SelectedIndex).Value
            AOrt.Text = Absender.AAdr_Anz.Item("Ort", Absend.SelectedIndex).Value
            APlz.Text = Absender.AAdr_Anz.Item("PLZ", Absend.SelectedIndex).Value
        End If
    End Sub

End Class
