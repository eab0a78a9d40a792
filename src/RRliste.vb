''' <summary>
''' Shows the MisCal list with twenty recall buttons and twenty ok buttons. Button N passes the text
''' of row N-1 to RufeRueck or okRueck, and double-clicking a row also calls RufeRueck. Both methods
''' build one string and hand it to Form1.iqmSendToServer. The string is a fixed code, a two-digit
''' length, the row text and Konfig.CN.Text. The window is moved by dragging the Ueberschrift label:
''' MouseDown stores mouseOffset and MouseMove reads it. When the form is disposed, its position is
''' written to a text file.
''' </summary>
Public Class RRliste
    ''' <summary>
    ''' Written only in Ueberschrift_MouseDown and read in Ueberschrift_MouseMove. Adding it to the
    ''' screen cursor position gives the form location that keeps the grabbed point under the
    ''' cursor.
    ''' </summary>
    Public mouseOffset As Point
    Public Sub New()
        InitializeComponent()
        ' Set before the window exists: Mono builds the window anew when it changes later.
        ShowInTaskbar = False
        ' MouseDown is attached here, while MouseMove is attached by a Handles clause. Dragging
        ' needs both, because MouseMove uses the offset that MouseDown sets.
        AddHandler Ueberschrift.MouseDown, AddressOf Ueberschrift_MouseDown
    End Sub
    ''' <summary>
    ''' Builds "71RR", then the length of rr padded to two digits, then rr, then the CN text. For
    ''' example, rr "1234" with CN "abc" gives "71RR041234abc". A text of 100 or more characters
    ''' yields three length digits.
    ''' </summary>
    Sub RufeRueck(ByVal rr As String)
        Form1.iqmSendToServer("71RR" & Len(rr).ToString("00") & rr & Konfig.CN.Text)
    End Sub
    ''' <summary>
    ''' Same layout as RufeRueck but with the prefix "72RR". For example, okr "55" gives "72RR0255"
    ''' followed by the CN text.
    ''' </summary>
    Sub okRueck(ByVal okr As String)
        Form1.iqmSendToServer("72RR" & Len(okr).ToString("00") & okr & Konfig.CN.Text)
    End Sub
#Region "Recallbuttons"
    ''' <summary>
    ''' Each recall button maps to one fixed row: button N uses index N-1. The count check makes a
    ''' click do nothing when the list has fewer rows than the button's number.
    ''' </summary>
    Private Sub Recall01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall01.Click
        If MisCal.Items.Count > 0 Then RufeRueck(MisCal.Items(0).Text)
    End Sub
    Private Sub Recall02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall02.Click
        If MisCal.Items.Count > 1 Then RufeRueck(MisCal.Items(1).Text)
    End Sub
    Private Sub Recall03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall03.Click
        If MisCal.Items.Count > 2 Then RufeRueck(MisCal.Items(2).Text)
    End Sub
    Private Sub Recall04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall04.Click
        If MisCal.Items.Count > 3 Then RufeRueck(MisCal.Items(3).Text)
    End Sub
    Private Sub Recall05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall05.Click
        If MisCal.Items.Count > 4 Then RufeRueck(MisCal.Items(4).Text)
    End Sub
    Private Sub Recall06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall06.Click
        If MisCal.Items.Count > 5 Then RufeRueck(MisCal.Items(5).Text)
    End Sub
    Private Sub Recall07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall07.Click
        If MisCal.Items.Count > 6 Then RufeRueck(MisCal.Items(6).Text)
    End Sub
    Private Sub Recall08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall08.Click
        If MisCal.Items.Count > 7 Then RufeRueck(MisCal.Items(7).Text)
    End Sub
    Private Sub Recall09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall09.Click
        If MisCal.Items.Count > 8 Then RufeRueck(MisCal.Items(8).Text)
    End Sub
    Private Sub Recall10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall10.Click
        If MisCal.Items.Count > 9 Then RufeRueck(MisCal.Items(9).Text)
    End Sub
    Private Sub Recall11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall11.Click
        If MisCal.Items.Count > 10 Then RufeRueck(MisCal.Items(10).Text)
    End Sub
    ''' <summary>
    ''' Differs from its neighbours only in name. It handles the twelfth recall button and uses row
    ''' index 11.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If MisCal.Items.Count > 11 Then RufeRueck(MisCal.Items(11).Text)
    End Sub
    Private Sub Recall13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall13.Click
        If MisCal.Items.Count > 12 Then RufeRueck(MisCal.Items(12).Text)
    End Sub
    Private Sub Recall14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall14.Click
        If MisCal.Items.Count > 13 Then RufeRueck(MisCal.Items(13).Text)
    End Sub
    Private Sub Recall15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall15.Click
        If MisCal.Items.Count > 14 Then RufeRueck(MisCal.Items(14).Text)
    End Sub
    Private Sub Recall16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall16.Click
        If MisCal.Items.Count > 15 Then RufeRueck(MisCal.Items(15).Text)
    End Sub
    Private Sub Recall17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall17.Click
        If MisCal.Items.Count > 16 Then RufeRueck(MisCal.Items(16).Text)
    End Sub
    Private Sub Recall18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall18.Click
        If MisCal.Items.Count > 17 Then RufeRueck(MisCal.Items(17).Text)
    End Sub
    Private Sub Recall19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall19.Click
        If MisCal.Items.Count > 18 Then RufeRueck(MisCal.Items(18).Text)
    End Sub
    Private Sub Recall20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Recall20.Click
        If MisCal.Items.Count > 19 Then RufeRueck(MisCal.Items(19).Text)
    End Sub
#End Region
#Region "OKButtons"
    ''' <summary>
    ''' The ok buttons use the same button-to-row mapping as the recall buttons, but send through
    ''' okRueck.
    ''' </summary>
    Private Sub ok01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok01.Click
        If MisCal.Items.Count > 0 Then okRueck(MisCal.Items(0).Text)
    End Sub
    Private Sub ok02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok02.Click
        If MisCal.Items.Count > 1 Then okRueck(MisCal.Items(1).Text)
    End Sub
    Private Sub ok03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok03.Click
        If MisCal.Items.Count > 2 Then okRueck(MisCal.Items(2).Text)
    End Sub
    Private Sub ok04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok04.Click
        If MisCal.Items.Count > 3 Then okRueck(MisCal.Items(3).Text)
    End Sub
    Private Sub ok05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok05.Click
        If MisCal.Items.Count > 4 Then okRueck(MisCal.Items(4).Text)
    End Sub
    Private Sub ok06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok06.Click
        If MisCal.Items.Count > 5 Then okRueck(MisCal.Items(5).Text)
    End Sub
    Private Sub ok07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok07.Click
        If MisCal.Items.Count > 6 Then okRueck(MisCal.Items(6).Text)
    End Sub
    Private Sub ok08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok08.Click
        If MisCal.Items.Count > 7 Then okRueck(MisCal.Items(7).Text)
    End Sub
    Private Sub ok09_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok09.Click
        If MisCal.Items.Count > 8 Then okRueck(MisCal.Items(8).Text)
    End Sub
    Private Sub ok10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok10.Click
        If MisCal.Items.Count > 9 Then okRueck(MisCal.Items(9).Text)
    End Sub
    Private Sub ok11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok11.Click
        If MisCal.Items.Count > 10 Then okRueck(MisCal.Items(10).Text)
    End Sub
    Private Sub ok12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok12.Click
        If MisCal.Items.Count > 11 Then okRueck(MisCal.Items(11).Text)
    End Sub
    Private Sub ok13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok13.Click
        If MisCal.Items.Count > 12 Then okRueck(MisCal.Items(12).Text)
    End Sub
    Private Sub ok14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok14.Click
        If MisCal.Items.Count > 13 Then okRueck(MisCal.Items(13).Text)
    End Sub
    Private Sub ok15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok15.Click
        If MisCal.Items.Count > 14 Then okRueck(MisCal.Items(14).Text)
    End Sub
    Private Sub ok16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok16.Click
        If MisCal.Items.Count > 15 Then okRueck(MisCal.Items(15).Text)
    End Sub
    Private Sub ok17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok17.Click
        If MisCal.Items.Count > 16 Then okRueck(MisCal.Items(16).Text)
    End Sub
    Private Sub ok18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok18.Click
        If MisCal.Items.Count > 17 Then okRueck(MisCal.Items(17).Text)
    End Sub
    Private Sub ok19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok19.Click
        If MisCal.Items.Count > 18 Then okRueck(MisCal.Items(18).Text)
    End Sub
    Private Sub ok20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok20.Click
        If MisCal.Items.Count > 19 Then okRueck(MisCal.Items(19).Text)
    End Sub
#End Region
    Private Sub RRliste_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'Auf mehrfach schließen achten! Daher FileClose!
        FileClose(88)
        ' OpenMode.Output truncates the file. Afterwards it holds just two lines, X then Y, in
        ' screen coordinates from the last dispose.
        FileOpen(88, Form1.Pfad & "iQMRRliste.txt", OpenMode.Output)
        PrintLine(88, Me.Location.X)
        PrintLine(88, Me.Location.Y)
        FileClose(88)
    End Sub
    Private Sub MisCal_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MisCal.DoubleClick
        ' If no row has focus, FocusedItem is Nothing and item.Text raises an error. Resume Next
        ' then skips the send.
        On Error Resume Next
        Dim item As ListViewItem = CType(sender, ListView).FocusedItem
        ' Unlike the buttons, a double-click sends only when both the row text and Konfig.CN.Text
        ' are non-empty. VB's And evaluates both sides.
        If item.Text <> "" And Konfig.CN.Text <> "" Then RufeRueck(item.Text)
    End Sub
    Private Sub RRliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' After this reparenting, Ueberschrift.Left and Top are measured inside
        ' RRlisteUeberschrift. The MouseDown offset uses these values.
        Ueberschrift.Parent = RRlisteUeberschrift
    End Sub
    ''' <summary>
    ''' Keeps minus the point where the window was grabbed, for Ueberschrift_MouseMove.
    ''' </summary>
    Private Sub Ueberschrift_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' For example, a click at e.X = 10 on a label with Left = 5 stores X = -15. With the
        ' cursor later at screen X 400, MouseMove places the form at X 385.
        mouseOffset = New Point(-e.X - Ueberschrift.Left, -e.Y - Ueberschrift.Top)
    End Sub
    Private Sub Ueberschrift_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ueberschrift.MouseMove
        ' The form follows the cursor only while the left button is held. Moves without a button,
        ' or with another button, leave the form where it is.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Control.MousePosition is in screen coordinates, unlike e.X and e.Y. That is why the
            ' stored offset, not e, is applied here.
            Dim newLocation As Point = Control.MousePosition
            newLocation.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = newLocation
        End If
    End Sub
End Class
