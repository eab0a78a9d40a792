''' <summary>
''' Mirrors controls of Form1 in a separate window: its play, fast-forward and reverse buttons
''' forward each click to Form1's matching button, and its two trackbars copy their values into
''' Form1's controls. Closing the window clicks Form1's ButDic when that button's Tag is non-empty,
''' and Button1 when TransS is true. Dragging the header with the left button moves the window by
''' the cursor plus mouseOffset.
''' </summary>
Public Class Dictate
    Public mouseOffset As System.Drawing.Point
    Private Sub RHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub DHeader_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim mousePos As System.Drawing.Point
            mousePos = System.Windows.Forms.Control.MousePosition
            ' The cursor position is shifted by mouseOffset to get the new top-left corner. For
            ' example, a cursor at (500,300) with an offset of (-20,-10) puts the window at
            ' (480,290). With a zero offset, the corner snaps to the cursor.
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub
    Private Sub ExitBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form1.ButDic.PerformClick()
    End Sub
    Private Sub ButFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButFF.Click
        Form1.ButFF.PerformClick()
    End Sub
    Private Sub ButREV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButREV.Click
        Form1.ButREV.PerformClick()
    End Sub
    Private Sub ButPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButPlay.Click
        Form1.ButPlay.PerformClick()
    End Sub
    Private Sub Dictate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Form1.ButDic.Tag <> "" Then
            Form1.ButDic.PerformClick()
        End If
        If Form1.TransS Then
            Form1.Button1.PerformClick()
        End If
    End Sub
    Private Sub Dictate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Form1.TransSW.Value = TrackBar1.Value
        ' The progress bar is set from TransSW after the assignment, so both show the same value.
        ' A value outside either control's range makes WinForms throw ArgumentOutOfRangeException.
        Form1.TransProgressBAR.Value = Form1.TransSW.Value
    End Sub
    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        Form1.RecPosition2.Value = TrackBar2.Value
        ' Slidepos runs after RecPosition2 is updated, so it sees the new position.
        Form1.Slidepos()
    End Sub
End Class
