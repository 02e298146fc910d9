' Stand-in for the barcode library Lesnikowski.Barcode (BarcodeFactory, BaseBarcode, Symbology): only the
' members the print code calls. The bars are drawn by ZXing.Net.
Imports System.Drawing
Imports ZXing

Namespace Lesnikowski.Barcode
    Public Enum Symbology
        Code128
    End Enum

    Public Class BarcodeFactory
        Public Shared Function GetBarcode(ByVal symbology As Symbology) As BaseBarcode
            Return New BaseBarcode()
        End Function
    End Class

    Public Class BaseBarcode
        Public Property Number As String

        ''' <summary>
        ''' Code 128 of Number, one pixel per module, no quiet zone, no text.
        ''' </summary>
        Public Function Render() As Bitmap
            Dim writer As New BarcodeWriter()
            writer.Format = BarcodeFormat.CODE_128
            writer.Options = New Common.EncodingOptions() With {.Height = 1, .Margin = 0, .PureBarcode = True}
            Return writer.Write(Number)
        End Function
    End Class
End Namespace
