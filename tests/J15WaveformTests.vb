Imports ixbeDex

Public Class J15WaveformTests

    <Fact>
    Public Sub Button5DrawsTheSelectedRecording()
        Spiele(Sub()
                   Dim f As Form1 = Waehle(0)
                   f.Button5.PerformClick()
                   Dim bild As Bitmap = CType(f.picWave.Image, Bitmap)
                   Assert.Equal(f.picWave.Size, bild.Size)
                   ' The samples, +-30 % of full scale, span 30 % of the height on both sides of the middle line.
                   Dim mitte As Integer = bild.Height \ 2
                   Dim x As Integer = bild.Width \ 2
                   Assert.Equal(Color.GreenYellow.ToArgb(), bild.GetPixel(x, mitte - CInt(mitte * 0.2)).ToArgb())
                   Assert.Equal(Color.GreenYellow.ToArgb(), bild.GetPixel(x, mitte + CInt(mitte * 0.2)).ToArgb())
                   Assert.NotEqual(Color.GreenYellow.ToArgb(), bild.GetPixel(x, mitte - CInt(mitte * 0.5)).ToArgb())
               End Sub)
    End Sub

End Class
