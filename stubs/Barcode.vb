' Stand-in for the MessagingToolkit.Barcode library, which no package registry serves. It gives only
' the members that the barcode prints in BarcodePrint, StaffMoreInfo and PrintSticker call. The
' bars are drawn by ZXing.Net, whose BarcodeWriter returns a System.Drawing.Bitmap.

Namespace Global.MessagingToolkit.Barcode

    ''' <summary>
    ''' The symbologies the program asks for. The numbers are this stand-in's own; PrintSticker
    ''' asks for format 30, which is Code 128 here.
    ''' </summary>
    Public Enum BarcodeFormat
        Code39 = 10
        Code93_Extended = 20
        Code128 = 30
    End Enum

    Public Class BarcodeEncoder

        ''' <summary>
        ''' Draws the text as a barcode of the given format, 50 pixels high with quiet zones at
        ''' the sides and no text under the bars (the callers draw their own).
        ''' </summary>
        Public Function Encode(format As BarcodeFormat, content As String) As Image
            Dim Writer As New ZXing.BarcodeWriter
            Select Case format
                Case BarcodeFormat.Code39
                    Writer.Format = ZXing.BarcodeFormat.CODE_39
                Case BarcodeFormat.Code93_Extended
                    Writer.Format = ZXing.BarcodeFormat.CODE_93
                Case BarcodeFormat.Code128
                    Writer.Format = ZXing.BarcodeFormat.CODE_128
            End Select
            Writer.Options.Height = 50
            Writer.Options.PureBarcode = True
            Return Writer.Write(content)
        End Function

    End Class

End Namespace
