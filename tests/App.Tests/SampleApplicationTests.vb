''' <summary>
''' Builds the program's form, checks that TextBox1 has text and PictureBox1 an image, then paints
''' each of the four barcode controls into a bitmap of its own size and decodes it with ZXing.
''' Extended Code 39 mode lets lower-case "test" read back, and a barcode that fails to decode adds
''' Nothing, so the ordered comparison fails. The final 1 of the last value is the GS1 mod-10 digit
''' of the thirteen before it: weights 3,1,… from the right sum to 109, and (10 − 9) mod 10 = 1.
''' </summary>
Public Class SampleApplicationTests
    'The form as the program starts it: its resources load, and each barcode reads back as its data.
    <Fact>
    Public Sub ShowsItsTextPictureAndFourReadableBarcodes()
        Using form As New SampleApplication.SampleApplication()
            Assert.NotEmpty(form.Controls.Find("TextBox1", True)(0).Text)
            Assert.NotNull(CType(form.Controls.Find("PictureBox1", True)(0), PictureBox).Image)
            Dim reader As New ZXing.BarcodeReader()
            reader.Options.UseCode39ExtendedMode = True
            Dim read As New List(Of String)
            For Each name As String In {"BarcodeControl1", "BarcodeControl2", "BarcodeControl3", "BarcodeControl4"}
                Dim barcode As Control = form.Controls.Find(name, True)(0)
                Using bitmap As New Bitmap(barcode.Width, barcode.Height)
                    barcode.DrawToBitmap(bitmap, New Rectangle(Point.Empty, barcode.Size))
                    read.Add(reader.Decode(bitmap)?.Text)
                End Using
            Next
            Assert.Equal({"123456", "test", "123456", "12345678901231"}, read)
        End Using
    End Sub
End Class
