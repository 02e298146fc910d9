Imports System.Drawing.Printing

Partial Module Module1
    ''' <summary>
    ''' Print fields: k = page header (page, field), p = page body (page, column, line). Text, x and y in
    ''' mm from the paper's top left corner, font size in points (for a barcode its height in mm), style,
    ''' barcode or not.
    ''' </summary>
    Public kt(10, 14) As String
    Public ksp(10, 14), kz(10, 14), kfont(10, 14) As Single
    Public kstyle(10, 14) As FontStyle
    Public kbc(10, 14) As Boolean
    Public pt(10, 14, 50) As String
    Public psp(10, 14, 50), pz(10, 14, 50), pfont(10, 14, 50) As Single
    Public pstyle(10, 14, 50) As FontStyle
    Public pbc(10, 14, 50) As Boolean
    Private dr_seite, dr_seiten As Integer

    ''' <summary>
    ''' Prints pages 0 to seiten - 1 of the print fields as docname on drucker (the default printer if
    ''' empty) with expl copies, or shows them in the preview. label selects 4x6 inch paper.
    ''' </summary>
    Public Sub Drucken(ByVal seiten As Integer, ByVal drucker As String, ByVal expl As Integer, ByVal vorschau As Boolean, ByVal label As Boolean)
        Dim pd As New PrintDocument
        pd.DocumentName = docname
        If drucker <> "" Then pd.PrinterSettings.PrinterName = drucker
        pd.PrinterSettings.Copies = expl
        If label Then pd.DefaultPageSettings.PaperSize = New PaperSize("4x6", 400, 600)
        dr_seiten = seiten
        AddHandler pd.BeginPrint, Sub() dr_seite = 0
        AddHandler pd.PrintPage, AddressOf Seite_Drucken
        If vorschau Then
            Dim vs As New PrintPreviewDialog
            vs.Document = pd
            vs.ShowDialog()
        Else
            pd.Print()
        End If
    End Sub

    Private Sub Seite_Drucken(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim mm As Single = 1 / 0.254F
        ' Page unit 1/100 inch; Mono places text on the printer (not in the preview) in points.
        If Type.GetType("Mono.Runtime") IsNot Nothing And Not CType(sender, PrintDocument).PrintController.IsPreview Then mm = 72 / 25.4F
        For feld As Integer = 0 To 14
            Feld_Drucken(e.Graphics, kt(dr_seite, feld), ksp(dr_seite, feld), kz(dr_seite, feld), kfont(dr_seite, feld), kstyle(dr_seite, feld), kbc(dr_seite, feld), mm)
        Next
        For spalte As Integer = 0 To 14
            For zeile As Integer = 0 To 50
                Feld_Drucken(e.Graphics, pt(dr_seite, spalte, zeile), psp(dr_seite, spalte, zeile), pz(dr_seite, spalte, zeile), pfont(dr_seite, spalte, zeile), pstyle(dr_seite, spalte, zeile), pbc(dr_seite, spalte, zeile), mm)
            Next
        Next
        dr_seite += 1
        e.HasMorePages = dr_seite < dr_seiten
    End Sub

    Private Sub Feld_Drucken(ByVal g As Graphics, ByVal text As String, ByVal x As Single, ByVal y As Single, ByVal groesse As Single, ByVal stil As FontStyle, ByVal bc As Boolean, ByVal mm As Single)
        If text = "" Then Exit Sub
        If bc Then
            ' module width 0.35 mm
            StartMenu.barcode.Number = text
            Using bild As Bitmap = StartMenu.barcode.Render()
                g.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
                g.DrawImage(bild, New RectangleF(x / 0.254F, y / 0.254F, bild.Width * 0.35F / 0.254F, groesse / 0.254F))
            End Using
        Else
            ' Mono's printer surface also takes a font's points for pixels at 96 dpi
            If mm = 72 / 25.4F Then groesse = groesse * 72 / 96
            Using schrift As New Font("Arial", groesse, stil)
                g.DrawString(text, schrift, Brushes.Black, x * mm, y * mm)
            End Using
        End If
    End Sub
End Module
