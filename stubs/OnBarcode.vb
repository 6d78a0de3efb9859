' Stand-in for the OnBarcode.Barcode library, which is not served here. It draws a real linear
' barcode through ZXing.Net: bars of X pixels a module and Y pixels high, with the data written
' under them when ShowText is True, returned as the bytes of a PNG picture.
Imports System.Drawing

Namespace Global.OnBarcode.Barcode

    Public Enum BarcodeType
        CODE39 = 4
        CODE39EX = 5
    End Enum

    Public Class Linear
        Public Type As BarcodeType = BarcodeType.CODE39
        Public Data As String = ""
        Public SupData As String = ""
        Public X As Single = 1
        Public Y As Single = 60
        Public AutoResize As Boolean = True
        Public ShowText As Boolean = True

        Public Function drawBarcodeAsBytes() As Byte()
            If Type <> BarcodeType.CODE39 And Type <> BarcodeType.CODE39EX Then
                Throw New NotSupportedException("Barcode type " & CInt(Type) & " is not drawn here.")
            End If
            Dim bars As ZXing.Common.BitMatrix = New ZXing.OneD.Code39Writer().encode(Data, ZXing.BarcodeFormat.CODE_39, 0, 1)
            Dim moduleWidth As Integer = Math.Max(1, CInt(X))
            Dim barHeight As Integer = Math.Max(1, CInt(Y))
            Dim textHeight As Integer = If(ShowText, 14, 0)
            Using picture As New Bitmap(bars.Width * moduleWidth, barHeight + textHeight)
                Using g As Graphics = Graphics.FromImage(picture)
                    g.Clear(Color.White)
                    For column As Integer = 0 To bars.Width - 1
                        If bars(column, 0) Then g.FillRectangle(Brushes.Black, column * moduleWidth, 0, moduleWidth, barHeight)
                    Next
                    If ShowText Then
                        Using font As New Font(FontFamily.GenericSansSerif, 8)
                            g.DrawString(Data, font, Brushes.Black, New RectangleF(0, barHeight, picture.Width, textHeight),
                                         New StringFormat With {.Alignment = StringAlignment.Center})
                        End Using
                    End If
                End Using
                Using stream As New IO.MemoryStream()
                    picture.Save(stream, Imaging.ImageFormat.Png)
                    Return stream.ToArray()
                End Using
            End Using
        End Function
    End Class

End Namespace
