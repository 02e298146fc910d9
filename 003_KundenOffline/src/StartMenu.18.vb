Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the packages of shipment nr as text into the package list (Form4), as Form4 fills it
    ''' itself; without packages the list stays empty.
    ''' </summary>
    Private Sub LadenPack(ByVal nr As String)
        Dim z As Integer
        Form4.PackListe.Rows.Clear()
        If PackstTab.State = ADODB.ObjectStateEnum.adStateOpen Then PackstTab.Close()
        PackstTab.ActiveConnection = conDb
        PackstTab.Open("Select * from Packstuecke")
        Do Until PackstTab.EOF
            If PackstTab.Fields("SendNr").Value.ToString = nr Then
                With Form4.PackListe
                    z = .Rows.Add()
                    .Item(0, z).Value = z + 1
                    .Item(1, z).Value = PackstTab.Fields("Gewicht").Value.ToString
                    .Item(2, z).Value = PackstTab.Fields("Laenge").Value.ToString
                    .Item(3, z).Value = PackstTab.Fields("Breite").Value.ToString
                    .Item(4, z).Value = PackstTab.Fields("Hoehe").Value.ToString
                End With
            End If
            PackstTab.MoveNext()
        Loop
        PackstTab.Close()
    End Sub

End Class
