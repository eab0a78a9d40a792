Partial Class Form1
    Inherits System.Windows.Forms.Form

    Public Delegate Sub SetTextCallback([text] As String)
    Public Delegate Sub SetRemote([item] As String)

    ''' <summary>
    ''' Draws the samples as a wave on a bitmap of picWave's size: each pixel column shows the
    ''' lowest and highest of its share of the samples, and the Int16 range spans the height around
    ''' the middle line.
    ''' </summary>
    Public Function DrawGraph(ByVal samples As Int16()) As Bitmap
        Dim bm As New Bitmap(picWave.Width, picWave.Height)
        Dim mitte As Single = bm.Height / 2
        Using g As Graphics = Graphics.FromImage(bm)
            g.Clear(picWave.BackColor)
            g.DrawLine(Pens.DimGray, 0, mitte, bm.Width, mitte)
            For x As Integer = 0 To bm.Width - 1
                Dim von As Integer = CInt(CLng(x) * samples.Length \ bm.Width)
                Dim bis As Integer = CInt(CLng(x + 1) * samples.Length \ bm.Width) - 1
                If von >= samples.Length Then Exit For
                Dim tief As Int16 = samples(von)
                Dim hoch As Int16 = samples(von)
                For n As Integer = von To bis
                    tief = Math.Min(tief, samples(n))
                    hoch = Math.Max(hoch, samples(n))
                Next
                g.DrawLine(Pens.GreenYellow, x, mitte - hoch * mitte / 32768, x, mitte - tief * mitte / 32768 + 1)
            Next
        End Using
        Return bm
    End Function

End Class
