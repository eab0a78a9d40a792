Imports ixbeDex

Public Class J15WaveformTests

    <Fact>
    Public Sub Button5DrawsTheSelectedRecording()
        Spiele(Sub()
                   Dim f As Form1 = Waehle(0)
                   f.Button5.PerformClick()
                   Dim bild As Bitmap = CType(f.picWave.Image, Bitmap)
                   Assert.Equal(f.picWave.Size, bild.Size)
                   ' The samples, +-30 % of full scale, come masked to 0 - 32639 (9830 and 22810): the
                   ' wave spans 30 to 70 % of the height above the middle line.
                   Dim mitte As Integer = bild.Height \ 2
                   Dim x As Integer = bild.Width \ 2
                   Assert.Equal(Color.GreenYellow.ToArgb(), bild.GetPixel(x, mitte - CInt(mitte * 0.5)).ToArgb())
                   Assert.NotEqual(Color.GreenYellow.ToArgb(), bild.GetPixel(x, mitte - CInt(mitte * 0.1)).ToArgb())
                   Assert.NotEqual(Color.GreenYellow.ToArgb(), bild.GetPixel(x, mitte - CInt(mitte * 0.9)).ToArgb())
               End Sub)
    End Sub

End Class
