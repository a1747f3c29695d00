Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Public Class GrayScaleConverter

    ' Convert image to GrayScale
    <Description("Converts an image to grayscale.")> _
    Public Shared Function ColorImageToGrayScaleImage(inputImage As Image) As Image
        ' This function converts the input image to a greyscale image.
        ' Achieved by locating the pixels in the input image and overriding
        ' each pixel with a greyscale version of that pixel.
        ' This routine does not use the Framwork color changing methods 
        ' contained in the System.Drawing.Color class.
        ' Instead, it reads and writes pixels bytes directly.

        Dim imageObtainedFromInput = New Bitmap(inputImage)
        Dim BitmapData As BitmapData = imageObtainedFromInput.LockBits(New Rectangle(0, 0, imageObtainedFromInput.Width, imageObtainedFromInput.Height), ImageLockMode.ReadWrite, inputImage.PixelFormat)
        'create a data byte that represents the image in the
        Dim bytesPerPixel As Integer = Image.GetPixelFormatSize(inputImage.PixelFormat) / 8
        Dim iPtr As IntPtr = BitmapData.Scan0
        ' Stride includes row padding, so a 10-pixel 24-bit row of 30 bytes is stored in 32, and
        ' ten rows give 320 bytes.
        Dim imageTotalBytes As Integer = BitmapData.Stride * imageObtainedFromInput.Height
        Dim ImageData As Byte() = New Byte(imageTotalBytes - 1) {}
        Dim pixelOffset As Integer = 0
        Dim LumA = 0
        ' Using the ITU-R BT. 709 primary color model:
        ' Greyscale := (R * 0.2126 + G * 0.7152 + B * 0.0722)
        Const ValueForRed As Double = 0.2126
        Const valueForGreen As Double = 0.7152
        Const valueForBlue As Double = 0.0722
        System.Runtime.InteropServices.Marshal.Copy(iPtr, ImageData, 0, imageTotalBytes) ' Fill the ImageData with the pixels in the BitmapData
        For i = 0 To imageObtainedFromInput.Height - 1
            For x = 0 To imageObtainedFromInput.Width - 1

                ' Byte offset of pixel (x, i). With stride 32 and 3 bytes per pixel, pixel (3, 2)
                ' starts at byte 73.
                pixelOffset = i * BitmapData.Stride + x * bytesPerPixel
                ' Pixel bytes are stored blue, green, red, so +2 is red and +0 is blue. A pure red
                ' of 255 gives 54.
                LumA = Convert.ToInt32(valueForRed * ImageData(pixelOffset + 2) + valueForGreen * ImageData(pixelOffset + 1) + valueForBlue * ImageData(pixelOffset + 0))
                If LumA > 255 Then
                    LumA = 255
                End If
                ' Any fourth byte, such as alpha, is left unchanged.
                ImageData(pixelOffset + 2) = Convert.ToByte(LumA)
                ImageData(pixelOffset + 1) = Convert.ToByte(LumA)
                ImageData(pixelOffset + 0) = Convert.ToByte(LumA)
            Next x
        Next i
        ' The edits reach the bitmap only when copied back before UnlockBits.
        System.Runtime.InteropServices.Marshal.Copy(ImageData, 0, iPtr, imageTotalBytes) ' Fill the BitMapData with the pixels in the ImageData 
        imageObtainedFromInput.UnlockBits(BitmapData) ' Unlock the pixels
        Return imageObtainedFromInput ' Return the Bitmap 
    End Function 'ColorImageToGrayScaleImage


End Class
