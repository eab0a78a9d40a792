Imports ixbeDex

Public Class WaveformTests

    <Fact>
    Public Sub Button5DrawsTheSelectedRecording()
        Spiele(Sub()
                   Dim store As String = Ablage()
                   ' A chunk holding a "d" between the format and data chunks, and three more data bytes: 64003 in all.
                   Dim wav As New List(Of Byte)(File.ReadAllBytes(store & "2026_11/" & Aufnahmen(0)))
                   wav.AddRange({0, 0, 0})
                   wav(40) = 3
                   wav.InsertRange(36, System.Text.Encoding.ASCII.GetBytes("junk" & ChrW(2) & ChrW(0) & ChrW(0) & ChrW(0) & "ad"))
                   File.WriteAllBytes(store & "2026_11/" & Aufnahmen(0), wav.ToArray())
                   Einrichten(store)
                   Dim f As Form1 = Starte()
                   ' Nothing selected, nothing drawn.
                   f.Button5.PerformClick()
                   Assert.Null(f.picWave.Image)
                   ZeigeMonat(f)
                   Klicke(f.MainLog, 0)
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
