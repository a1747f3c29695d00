''' <summary>
''' Converts a two-pixel image: opaque pure red must become gray 54 in each of red, green and blue,
''' and the second pixel's alpha of 200 must come through unchanged.
''' </summary>
Public Class GrayScaleConverterTests

    <Fact>
    Sub ColorImageToGrayScaleImage_WeighsRedGreenBlue_AndLeavesTheFourthByte()
        Dim image As New Bitmap(2, 1, Imaging.PixelFormat.Format32bppArgb)
        image.SetPixel(0, 0, Color.FromArgb(255, 255, 0, 0))
        image.SetPixel(1, 0, Color.FromArgb(200, 10, 100, 200))

        Dim gray = CType(OBVALIX.GrayScaleConverter.ColorImageToGrayScaleImage(image), Bitmap)

        Assert.Equal(Color.FromArgb(255, 54, 54, 54), gray.GetPixel(0, 0))
        Assert.Equal(200, gray.GetPixel(1, 0).A)
    End Sub

End Class
