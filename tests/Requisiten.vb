Imports System.Text
Imports ixbeDex

''' <summary>What the tests set up as a user's files would be: setup, recordings, call records.</summary>
Public Module Requisiten

    ''' <summary>A store folder with the month folder 2026_11 of four recordings, in and out, two days, two callers.</summary>
    Public Function Ablage(Optional ByVal sekunden As Double = 2) As String
        Dim store As String = Path.Combine(Environment.CurrentDirectory, "store") & "/"
        For Each name As String In Aufnahmen
            Aufnahme(store & "2026_11/" & name, sekunden)
        Next
        Return store
    End Function

    Public ReadOnly Aufnahmen As String() = {
        "2026_11_03_0930_201.I.0301111_05_A1.wav",
        "2026_11_03_1015_202.O.0892222_00_A2.wav",
        "2026_11_04_1100_201.O.0713333_00_A3.wav",
        "2026_11_04_1200_202.I.0304444_03_A4.wav"}

    ''' <summary>
    ''' A 16-bit stereo PCM WAV at 8 kHz; each channel's level (0 to 1) may change halfway, so a
    ''' file can speak left first, then right.
    ''' </summary>
    Public Sub Aufnahme(ByVal datei As String, ByVal sekunden As Double, Optional ByVal links As Double = 0.3, Optional ByVal rechts As Double = 0.3, Optional ByVal links2 As Double = -1, Optional ByVal rechts2 As Double = -1)
        Directory.CreateDirectory(Path.GetDirectoryName(datei))
        Dim rate As Integer = 8000
        Dim n As Integer = CInt(rate * sekunden)
        Using w As New BinaryWriter(File.Create(datei))
            w.Write(Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + n * 4) : w.Write(Encoding.ASCII.GetBytes("WAVEfmt "))
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(2)) : w.Write(rate) : w.Write(rate * 4) : w.Write(CShort(4)) : w.Write(CShort(16))
            w.Write(Encoding.ASCII.GetBytes("data")) : w.Write(n * 4)
            For i As Integer = 0 To n - 1
                Dim zweite As Boolean = i >= n \ 2
                Dim l As Double = If(zweite AndAlso links2 >= 0, links2, links)
                Dim r As Double = If(zweite AndAlso rechts2 >= 0, rechts2, rechts)
                Dim welle As Double = If(i Mod 8 < 4, 1, -1)
                w.Write(CShort(welle * l * 32767)) : w.Write(CShort(welle * r * 32767))
            Next
        End Using
    End Sub

    ''' <summary>Saves a setup through Konfig's own save, as Setup does.</summary>
    Public Sub Einrichten(ByVal store As String, Optional ByVal mehr As Action(Of Konfig) = Nothing)
        Dim k As Konfig = ixbeDex.My.MyProject.Forms.Konfig
        k.PlayerName.Text = "Desk 1"
        k.PlStorePath.Text = store
        If mehr IsNot Nothing Then mehr(k)
        k.setup_speichern()
    End Sub

    ''' <summary>The encrypted call records beside a recording, as the recorder writes them.</summary>
    Public Sub Gespraechsdaten(ByVal f As Form1, ByVal wav As String, Optional ByVal echt As Boolean = True)
        Dim fi As New FileInfo(wav)
        Dim xml As String = "<records><record><id>1</id><alert-duration>5</alert-duration><call-duration>30</call-duration>" &
            "<obj>Line 1</obj><time>03.11.2026 09:30</time><dir>i</dir><flow>" &
            "<a status=""co"" ep1_number=""201"" ep1_name=""Anna"" ep2_number=""0301111"" /></flow></record><summary>" &
            "<SecFN SecFN=""" & fi.Name & """ /><SecFL SecFL=""" & If(echt, fi.Length, fi.Length + 1) & """ />" &
            "<SecFW SecFW=""" & Format(fi.LastWriteTime, "dd.MM.yyy HH:mm:ss") & """ /><SecFC SecFC=""" & Format(fi.CreationTime, "dd.MM.yyy HH:mm:ss") & """ /></summary></records>"
        File.WriteAllText(Path.ChangeExtension(wav, "xml"), f.AESver(xml))
    End Sub

    ''' <summary>Picks the month folder from the Period list, as a user does after pressing ShowDir.</summary>
    Public Sub ZeigeMonat(ByVal f As Form1, Optional ByVal monat As String = "2026_11")
        Rufe(f, "Period_Click", f.Period, EventArgs.Empty)
        If f.LedShow.BackColor <> Color.GreenYellow Then f.ShowDir.PerformClick()
        f.Period.SelectedItem = monat
    End Sub

    ''' <summary>Starts the program on the store of recordings and selects one of the month's list.</summary>
    Public Function Waehle(ByVal index As Integer, Optional ByVal sekunden As Double = 2) As Form1
        Einrichten(Ablage(sekunden))
        Dim f As Form1 = Starte()
        ZeigeMonat(f)
        Klicke(f.MainLog, index)
        Return f
    End Function

    Public Function Liste(ByVal f As Form1) As String()
        Dim namen As New List(Of String)
        For Each item As Object In f.MainLog.Items
            namen.Add(item.ToString())
        Next
        Return namen.ToArray()
    End Function

End Module

''' <summary>Clicks a recording in the list as the mouse does, so that it alone is selected.</summary>
Public Module Maus
    Public Sub Klicke(ByVal liste As ListBox, ByVal index As Integer)
        Dim r As Rectangle = liste.GetItemRectangle(index)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + r.Height \ 2, 0)
        Rufe(liste, "OnMouseDown", e)
        Rufe(liste, "OnMouseUp", e)
        Application.DoEvents()
    End Sub
End Module

''' <summary>A line-based TCP peer on this machine, standing in for the recorder or the iQM server.</summary>
Public Class Gegenstelle
    Implements IDisposable
    Private ReadOnly horcher As System.Net.Sockets.TcpListener
    Private verbindung As System.Net.Sockets.TcpClient
    Private schreiber As StreamWriter
    Private ReadOnly zeilen As New System.Collections.Concurrent.ConcurrentQueue(Of String)
    Public ReadOnly Port As Integer

    Public Sub New(Optional ByVal stelle As Integer = 0)
        horcher = New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, stelle)
        horcher.Start()
        Port = CType(horcher.LocalEndpoint, System.Net.IPEndPoint).Port
        horcher.BeginAcceptTcpClient(Sub(ar)
                                         verbindung = horcher.EndAcceptTcpClient(ar)
                                         schreiber = New StreamWriter(verbindung.GetStream()) With {.AutoFlush = True}
                                         Dim leser As New StreamReader(verbindung.GetStream())
                                         Try
                                             Do
                                                 Dim zeile As String = leser.ReadLine()
                                                 If zeile Is Nothing Then Exit Do
                                                 zeilen.Enqueue(zeile)
                                             Loop
                                         Catch
                                         End Try
                                     End Sub, Nothing)
    End Sub

    ''' <summary>Waits, letting the program work, for the next line it sends, passing over the lines named.</summary>
    Public Function Lies(Optional ByVal ms As Integer = 15000, Optional ByVal ohne As String = Nothing) As String
        Dim zeile As String = Nothing
        Warte(Function() zeilen.TryDequeue(zeile) AndAlso zeile <> ohne, ms)
        Return zeile
    End Function

    Public Sub Sende(ByVal zeile As String)
        schreiber.WriteLine(zeile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If verbindung IsNot Nothing Then verbindung.Close()
        horcher.Stop()
    End Sub
End Class
