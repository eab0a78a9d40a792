Imports System.DirectoryServices

Imports System.Net.Sockets
Imports System.Threading
Imports System.IO
Imports System.Security
Imports System.Text
Imports System.Security.Cryptography

Imports System.IO.Ports
Imports System.Media
Imports System.Runtime.InteropServices
Imports CoreAudioApi



Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Decr Encrypt, Abspielliste, LogBox "

    ''' <summary>
    ''' Decrypts a Base64 string whose decoded bytes are a 16-byte IV followed by AES ciphertext,
    ''' trying a key from UserSchluessel first and then a fixed key. If both attempts fail, the
    ''' input is returned unchanged. uSchl ends True only when the user key worked. CopyUndPaste
    ''' passes sidecar XML through here before blanking its Sec attributes.
    ''' </summary>
    Function AESent(ByVal Text As String)

        ' Cleared up front, so a skipped or failed user-key attempt leaves it False.
        uSchl = False
        Try
            If UserSchluessel <> "" Then

                Dim std As RijndaelManaged = New RijndaelManaged()
                Dim blockSizeBytes As Integer = 16
                Dim hash As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()
                ' The key is the 16-byte MD5 hash of the UTF-8 key text. RijndaelManaged then runs
                ' with its default 128-bit block, mode and padding, which makes it AES-128.
                Dim keyBytes() As Byte = hash.ComputeHash(Encoding.UTF8.GetBytes(UserSchluessel))
                hash.Clear()
                ' Daten Base64 interpretieren
                Dim ch() As Byte = Convert.FromBase64String(Text)
                ' verschlüsselte Daten
                Dim ms As MemoryStream = New MemoryStream(ch)
                ' Initialisierungsvektor 
                Dim iv(15) As Byte
                ' Initialisierungsvektor auslesen
                ms.Read(iv, 0, blockSizeBytes)
                ' Initialisierungsvektor festlegen
                std.IV = iv
                ' Schlüssel festlegen
                std.Key = keyBytes
                Dim cs As CryptoStream = New CryptoStream(ms, std.CreateDecryptor(), CryptoStreamMode.Read)
                ' VB array sizes are upper bounds. For 48 decoded bytes the buffer is therefore 33
                ' bytes, enough for the 32 bytes after the IV; removing the padding makes the
                ' plain text shorter.
                Dim bytes() As Byte = New Byte(ms.Length - blockSizeBytes) {}
                ' Only bytesLength bytes are turned into text, so the unused tail of the buffer
                ' never reaches the string.
                Dim bytesLength As Integer = cs.Read(bytes, 0, bytes.Length)
                ' Rückgabewert als UTF8-string
                Text = Encoding.UTF8.GetString(bytes, 0, bytesLength)
                cs.Close()
                std.Clear()
                ' Set only after a complete decrypt with the user key.
                uSchl = True

                Return Text
            End If

        Catch ex As Exception

        End Try

        ' Reached when UserSchluessel is empty or the user-key attempt threw. The same steps then
        ' run with a fixed key string.
        Try

            Dim std As RijndaelManaged = New RijndaelManaged()

            Dim blockSizeBytes As Integer = 16
            Dim hash As MD5CryptoServiceProvider = New MD5CryptoServiceProvider()
            Dim keyBytes() As Byte = hash.ComputeHash(Encoding.UTF8.GetBytes("ENCRYPTION_KEY_PLACEHOLDER"))
            hash.Clear()
            ' Daten Base64 interpretieren
            Dim ch() As Byte = Convert.FromBase64String(Text)
            ' verschlüsselte Daten
            Dim ms As MemoryStream = New MemoryStream(ch)
            ' Initialisierungsvektor 
            Dim iv(15) As Byte
            ' Initialisierungsvektor auslesen
            ms.Read(iv, 0, blockSizeBytes)
            ' Initialisierungsvektor festlegen
            std.IV = iv
            ' Schlüssel festlegen
            std.Key = keyBytes
            Dim cs As CryptoStream = New CryptoStream(ms, std.CreateDecryptor(), CryptoStreamMode.Read)
            Dim bytes() As Byte = New Byte(ms.Length - blockSizeBytes) {}
            Dim bytesLength As Integer = cs.Read(bytes, 0, bytes.Length)
            ' Rückgabewert als UTF8-string
            Text = Encoding.UTF8.GetString(bytes, 0, bytesLength)

            cs.Close()
            std.Clear()

            Return Text
        Catch ex As Exception
            ' A failure before the decode, such as input that is not Base64, returns the caller's
            ' text unchanged, so plain input passes through.
            Return Text
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Restores the form and shows it again. There is no Handles clause, so this runs only if it is
    ''' attached with AddHandler.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Me.WindowState = FormWindowState.Normal

        Me.Show()


    End Sub

    Private Sub innoLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles innoLogo.Click

        ' Any error while building or showing the info box is ignored.
        On Error Resume Next

        Dim ftx As String
        ' Edition, Version and Build are form-level values; the assembly line shows the
        ' application's product version.
        ftx = "Recording - Player" & vbCrLf & _
                "(c) pelvovo AG Musterstadt Germany " & vbCrLf & _
                "Art.Nr. xx-yyyyyyy-zzz" & vbCrLf & _
                "Edition " & Edition & vbCrLf & _
                "Version " & Version & vbCrLf & _
                "Build " & Build & vbCrLf & _
                "Assemblies " & Application.ProductVersion.ToString

        MsgBox(ftx, , "Info - pelvovo VoiceRecorder")

    End Sub

#Region " Player "


    ''' <summary>
    ''' Owner-draw handler for the period list. It draws the default background, fills the selected
    ''' entry orange, then draws the text in the item's fore color and adds the focus rectangle.
    ''' </summary>
    Private Sub Period_DrawItem(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Period.DrawItem

        e.DrawBackground()
        ' With nothing selected or an empty list the index is -1 and there is no text to draw.
        If e.Index < 0 Then Exit Sub

        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then

            e.Graphics.FillRectangle(Brushes.Orange, e.Bounds)

        End If

        Using SolidBrush1 As New System.Drawing.SolidBrush(e.ForeColor)

            e.Graphics.DrawString(Period.GetItemText(Period.Items(e.Index)), _
            e.Font, SolidBrush1, e.Bounds)

        End Using

        e.DrawFocusRectangle()

    End Sub

    ''' <summary>
    ''' Each click rebuilds the list from disk, so folders created since the last click show up.
    ''' </summary>
    Private Sub Period_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Period.Click

        FillPeriod()

    End Sub

    ''' <summary>
    ''' Fills Period with the month-named subfolders of StoreRoot. In archive mode the list is left
    ''' untouched, because there it holds years instead of months.
    ''' </summary>
    Private Sub FillPeriod()

        Try

            If ArchievEin Then Exit Sub

            Period.Items.Clear()

            ' Checked after the clear, so an empty StoreRoot leaves an empty list.
            If StoreRoot = "" Then Exit Sub

            Dim DirectorySelected = New System.IO.DirectoryInfo(StoreRoot)

            Dim dir As System.IO.DirectoryInfo() = DirectorySelected.GetDirectories

            Dim Jahr, Monat As String
            For n = 0 To dir.Count - 1

                ' A folder "2019_03" gives Jahr "2019" and Monat "03". Names that are not numbers
                ' give Val 0 and are rejected.
                Jahr = Mid(dir(n).Name, 1, 4)
                Monat = Mid(dir(n).Name, 6, 2)
                ' Accepts years 2012 to 2098 and months 1 to 12.
                If Val(Jahr) > 2011 And Val(Monat) > 0 Then
                    If Val(Jahr) < 2099 And Val(Monat) < 13 Then
                        ' The entry is rebuilt with "_" as the separator, and BrowseRecords opens
                        ' Periode directly as a folder name. Only folders whose fifth character is
                        ' "_" can therefore be opened from their entry.
                        Period.Items.Add(Jahr & "_" & Monat)
                    End If
                End If

            Next


        Catch ex As Exception

            ' Err.Number is the VB error number of the caught exception.
            Meldung("Error in searching directory " & Err.Number.ToString, True)

        End Try


    End Sub


    ''' <summary>
    ''' Scrambles or unscrambles a file in place: up to 32000 leading bytes are XORed with 15,
    ''' swapped in pairs and written back over the same bytes. Both steps undo themselves and
    ''' commute, so a second call restores the file. For that reason AudioVerschl and AudioEntschl
    ''' both use it. Returns True on success and False after reporting an error.
    ''' </summary>
    Function CodDec(ByVal FileName As String)

        'Encodierung / Decodierung / File Engine Codierung

        ' Declared outside the Try, so that the Catch can close what is open.
        Dim Fs_In As FileStream = Nothing
        Dim fs_Out As FileStream = Nothing

        Try

            '================= File Einlesen wieder auslesen ==============

            Fs_In = New FileStream(FileName, FileMode.Open)
            Dim Br_In As New BinaryReader(Fs_In)

            Dim FileLen As Integer
            ' Longer files get their first 32000 bytes processed, shorter ones all but their last
            ' byte. A 100-byte file has its first 99 bytes changed and its last byte left alone.
            If Fs_In.Length > 32000 Then FileLen = 32000 Else FileLen = Int(Fs_In.Length - 1)


            ' Index 0 is never used; the file's bytes go into indices 1 to FileLen.
            Dim FileBy(FileLen) As Byte

            For n = 1 To FileLen

                ' XOR 15 flips the low four bits, so 82 becomes 93 and 73 becomes 70.
                FileBy(n) = Br_In.ReadByte Xor 15

            Next

            Dim tmpByte As Byte
            ' Pairs are swapped; an odd last byte has no partner and stays where it is.
            For n = 1 To FileLen - 1 Step 2

                tmpByte = FileBy(n)
                FileBy(n) = FileBy(n + 1)
                FileBy(n + 1) = tmpByte

            Next

            ' The reader is closed before the same file is opened again for writing.
            Br_In.Close()
            Fs_In.Close()

            'File Schreiben 

            fs_Out = New FileStream(FileName, FileMode.Open)
            ' Writing starts at position 0 of the existing file, so only the first FileLen bytes
            ' are overwritten and the file keeps its length.
            Dim Bw_Out As New BinaryWriter(fs_Out)

            For n = 1 To FileLen

                Bw_Out.Write(FileBy(n))

            Next
            Bw_Out.Close()
            fs_Out.Close()

            CodDec = True

        Catch ex As Exception

            ' Closing here releases the file even when the error happened halfway through.
            If Fs_In IsNot Nothing Then Fs_In.Close()
            If fs_Out IsNot Nothing Then fs_Out.Close()
            Meldung("Error" & Err.Number.ToString & " in coding/decoding file " & FileName, True)
            CodDec = False

        End Try


    End Function


    ''' <summary>
    ''' Scrambles a WAV file only while it still starts with the RIFF bytes 82 73 70 70. A file that
    ''' is already scrambled is left alone and gives False; True means it was scrambled by this
    ''' call.
    ''' </summary>
    Function AudioVerschl(ByVal FileName As String)

        Dim Fs_In As FileStream = Nothing

        'Pruefung ob File schon verschl. ist oder nicht

        Try
            Fs_In = New FileStream(FileName, FileMode.Open)
            Dim Br_In As New BinaryReader(Fs_In)
            Dim ByteRead(4) As Byte
            Dim n As Integer

            For n = 1 To 4

                ' Bytes 1 to 4 of the file go into indices 1 to 4. A file shorter than four bytes
                ' throws here, and the error is reported.
                ByteRead(n) = Br_In.ReadByte

            Next

            'wav File = 82 73 70 70

            If ByteRead(1) = 82 And ByteRead(2) = 73 And ByteRead(3) = 70 And ByteRead(4) = 70 Then

                ' Closed before CodDec opens the same file again.
                Br_In.Close()
                Fs_In.Close()

                'Start fly

                If CodDec(FileName) = True Then

                    AudioVerschl = True

                Else

                    AudioVerschl = False
                    Exit Function

                End If

            Else

                Br_In.Close()
                Fs_In.Close()

                AudioVerschl = False

            End If

        Catch ex As Exception

            If Fs_In IsNot Nothing Then Fs_In.Close()
            Meldung("Error" & Err.Number.ToString & " in coding file " & FileName, True)

            AudioVerschl = False

        End Try

    End Function


    ''' <summary>
    ''' Reverses AudioVerschl by testing for the scrambled RIFF header. CodDec turns 82 73 70 70
    ''' into 93 70 73 73 by XOR and into 70 93 73 73 by the pair swap, and these are the bytes
    ''' checked here. A plain WAV therefore returns False and stays unchanged.
    ''' </summary>
    Function AudioEntschl(ByVal FileName As String)

        Dim Fs_In As FileStream = Nothing

        'Pruefung ob File verschl. ist oder nicht

        Try

            Fs_In = New FileStream(FileName, FileMode.Open)
            Dim Br_In As New BinaryReader(Fs_In)
            Dim ByteRead(4) As Byte
            Dim n As Integer

            For n = 1 To 4

                ByteRead(n) = Br_In.ReadByte

            Next


            If ByteRead(1) = 70 And ByteRead(2) = 93 And ByteRead(3) = 73 And ByteRead(4) = 73 Then

                Br_In.Close()
                Fs_In.Close()

                'Start fly

                If CodDec(FileName) = True Then

                    AudioEntschl = True

                Else

                    AudioEntschl = False
                    Exit Function

                End If

            Else

                Br_In.Close()
                Fs_In.Close()

                AudioEntschl = False

            End If

        Catch ex As Exception

            If Fs_In IsNot Nothing Then Fs_In.Close()
            Meldung("Error" & Err.Number.ToString & " in decoding file " & FileName, True)

            AudioEntschl = False

        End Try

    End Function


    ''' <summary>
    ''' LedShow switches listing on and off. Outside archive and just-player mode, BrowseRecords
    ''' exits while the LED is gray. Switching off therefore keeps the current list, except in
    ''' archive mode, where the list is reloaded.
    ''' </summary>
    Private Sub ShowDir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowDir.Click

        If LedShow.BackColor = Color.GreenYellow Then

            LedShow.BackColor = Color.Gray
            If ArchievEin Then BrowseRecords()

        Else

            LedShow.BackColor = Color.GreenYellow
            BrowseRecords()

        End If

    End Sub

    Private Sub AbisZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AbisZ.Click

        AZex()
        BrowseRecords()

    End Sub


    ''' <summary>
    ''' AbisZ.Tag is the sort flag that BrowseRecords and BrowseTrack read: empty means ascending
    ''' and "1" means descending. In just-player mode the button instead sets the LEDs so that
    ''' BrowseRecords lists video files.
    ''' </summary>
    Private Sub AZex()

        If Not JustPlayer Then

            If AbisZ.Tag = "" Then

                AbisZ.Tag = "1"
                AbisZ.BackgroundImage = My.Resources.ZA

            Else

                AbisZ.Tag = ""
                AbisZ.BackgroundImage = My.Resources.AZ1

            End If

        Else

            LedIoIn.BackColor = Color.Gray
            LedIoOut.BackColor = Color.Gray
            LedIoIo.BackColor = Color.Gray
            LedVideo.BackColor = Color.GreenYellow

        End If


    End Sub

    ''' <summary>
    ''' Lists a single track named by the remote control. The first seven characters give the period
    ''' folder, so "2019_03_IN_..." opens "2019_03" under the store path. Periode keeps that value
    ''' for later BrowseRecords and CopyUndPaste calls.
    ''' </summary>
    Sub BrowseTrack(ByVal track As String)

        If Konfig.PlStorePath.Text = "" Then Exit Sub

        'Call From LogServer Period OutIn FromUser ToUser fromNr.. Start wav

        Try
            'Wenn es ein online Mitschnitt ist

            Periode = Mid(track, 1, 7)

            ' The store path is joined as it stands, so it must already end with a path separator.
            Dim dir As New System.IO.DirectoryInfo(Konfig.PlStorePath.Text & Periode & "\")
            Dim sch As String = "*"
            Dim zstart As String = "*"
            Dim zstop As String = "*"
            Dim tag As String = "*"

            'Filter

            tag = "*"

            If AFilter.Text = "" Then sch = "*" Else sch = AFilter.Text

            zstop = "*"
            zstart = Mid(track, 9, 2)

            ' The remote control sends the name in capitals; the name is matched regardless of case,
            ' as the Windows file system does.
            Dim files As System.IO.FileInfo() = Array.FindAll(dir.GetFiles(), Function(d) String.Equals(d.Name, track, StringComparison.OrdinalIgnoreCase))

            ' Sorted by the same AbisZ.Tag rule as BrowseRecords, although the list holds at most
            ' the one matching name.
            If AbisZ.Tag = "" Then

                Dim q2 = From f As System.IO.FileInfo In files Order By f.Name Ascending Select f.Name
                MainLog.DataSource = New List(Of String)(q2)

            Else

                Dim q2 = From f As System.IO.FileInfo In files Order By f.Name Descending Select f.Name
                MainLog.DataSource = New List(Of String)(q2)

            End If

            LabEintr.Text = MainLog.Items.Count.ToString()

            ' An empty result shows the no-files banner.
            KeinFile()

        Catch ex As Exception

            Meldung("Error in browsing records", True)

        End Try

    End Sub


    ''' <summary>
    ''' Sets DirEmpty and the NoFiles banner from the current MainLog count; every reload calls it
    ''' at the end.
    ''' </summary>
    Private Sub KeinFile()

        If Val(MainLog.Items.Count) = 0 Then

            DirEmpty = True
            NoFiles.Visible = True

        Else

            DirEmpty = False
            NoFiles.Visible = False

        End If


    End Sub

    ''' <summary>
    ''' Reloads MainLog from one of three folders: the backup folder in archive mode, the current
    ''' period under the store path in normal mode, or BrowseDir in just-player mode. Archive and
    ''' normal mode list WAV files whose names match a wildcard pattern built from the filters.
    ''' Just-player mode lists media files by extension instead.
    ''' </summary>
    Sub BrowseRecords()

        If Konfig.PlStorePath.Text = "" And Not JustPlayer Then Exit Sub

        ' Outside archive and just-player mode, listing needs a period and the show switch turned
        ' on.
        If Not ArchievEin And Not JustPlayer Then

            If Periode = "" Then Exit Sub
            If LedShow.BackColor = Color.Gray Then Exit Sub

        End If


        'Call From LogServer Period OutIn FromUser ToUser fromNr.. Start wav   LTEXT.Filename[to20][fromNr3][from20][resetFSP][Startcode2][Reset]

        Try

            Dim PlayerFolder As String

            If Not JustPlayer Then

                ' The backup path gets its separator added here, while PlStorePath must already
                ' end with one.
                If ArchievEin Then PlayerFolder = Konfig.BUPath.Text & "\" Else PlayerFolder = Konfig.PlStorePath.Text & Periode & "\"

            Else

                PlayerFolder = BrowseDir.Text

            End If

            Dim dir As New System.IO.DirectoryInfo(PlayerFolder)
            Dim sch As String = "*"
            Dim zstop As String = "*"
            Dim ioio As String = "*"
            Dim tag As String = "*"
            Dim jahr As String = "????"
            Dim monat As String = "??"


            'Filter

            If IOdir <> "" Then ioio = IOdir
            ' An empty filter box becomes "*", so each unfilled part of the pattern matches
            ' anything.
            If AFilter.Text = "" Then sch = "*" Else sch = AFilter.Text
            If BFilter.Text = "" Then zstop = "*" Else zstop = BFilter.Text
            If TagFilter.Text <> "" Then tag = TagFilter.Text

            ' Year and month filters apply only in archive mode. Elsewhere the pattern keeps
            ' "????" and "??", since the period folder already fixes year and month.
            If ArchievEin Then

                If Period.Text <> "" Then jahr = Period.Text
                If S_Monat.Text <> "" Then monat = S_Monat.Text

            End If

            ' With year "2019", month "03", IOdir "I" and every other filter empty, the pattern
            ' becomes "2019_03_*_????_*.I.**.wav".
            Dim Aufnahme As String
            'S4700+-11-123456_2019_03_IN_20190322-150225.I.71.wav
            Aufnahme = jahr & "_" & monat & "_" & tag & "_????_" & sch & "." & ioio & "." & zstop & "*.wav"


            'Normale Aufnahmen

            Dim files As System.IO.FileInfo()

            If JustPlayer Then

                ' Endungsfilter keeps paths whose last four characters equal one of seven
                ' extensions; an entry cleared below keeps that file type out.
                Dim plf As New Endungsfilter

                Dim DelPl As String = ".wav"
                Dim DelPm3 As String = ".mp3"
                Dim DelPwma As String = ".wma"
                Dim DelPavi As String = ".avi"
                Dim DelPwmv As String = ".wmv"
                Dim DelPmp4 As String = ".mp4"
                Dim DelPmpg As String = ".mpg"



                ' The green LED picks the type set: LedIoOut keeps the three audio types, LedIoIn
                ' keeps only ".wav", LedVideo keeps the four video types, and LedIoIo clears
                ' nothing, so all seven remain. The IO handlers and AZex turn exactly one of these
                ' LEDs green.
                If LedIoOut.BackColor = Color.GreenYellow Then
                    DelPavi = ""
                    DelPwmv = ""
                    DelPmp4 = ""
                    DelPmpg = ""
                End If


                If LedIoIn.BackColor = Color.GreenYellow Then
                    DelPm3 = ""
                    DelPwma = ""
                    DelPavi = ""
                    DelPwmv = ""
                    DelPmp4 = ""
                    DelPmpg = ""
                End If

                If LedVideo.BackColor = Color.GreenYellow Then
                    DelPl = ""
                    DelPm3 = ""
                    DelPwma = ""
                End If

                ' Passt reads exactly seven entries by index, so the array must keep this length.
                plf.Endungen = {DelPl, DelPm3, DelPwma, DelPavi, DelPwmv, DelPmp4, DelPmpg}


                files = dir.GetFiles("*.*")

                Dim filePaths As String() = Directory.GetFiles(PlayerFolder)

                Dim Ergeb() As String = System.Array.FindAll(Of String)(filePaths, AddressOf plf.Passt)

                ' Removes the first Len(BrowseDir.Text) characters of each full path and keeps at
                ' most 88. With BrowseDir "C:\m\", the path "C:\m\a.wav" shows as "a.wav".
                Dim laenge As Integer = Len(BrowseDir.Text) + 1

                For n = 0 To Ergeb.Count - 1

                    Ergeb(n) = Mid(Ergeb(n), laenge, 88)

                Next


                ' Just-player results keep the order GetFiles returned and ignore AbisZ; the
                ' method ends here.
                MainLog.DataSource = Ergeb
                LabEintr.Text = MainLog.Items.Count.ToString()

                KeinFile()
                Exit Sub


            Else

                files = dir.GetFiles(Aufnahme)

            End If




            ' An empty Tag sorts names from A to Z, and "1" sorts them from Z to A.
            If AbisZ.Tag = "" Then

                Dim q2 = From f As System.IO.FileInfo In files Order By f.Name Ascending Select f.Name
                MainLog.DataSource = New List(Of String)(q2)

            Else

                Dim q2 = From f As System.IO.FileInfo In files Order By f.Name Descending Select f.Name
                MainLog.DataSource = New List(Of String)(q2)


            End If

            LabEintr.Text = MainLog.Items.Count.ToString()

            KeinFile()


        Catch ex As Exception

            Meldung("Error in browsing records", True)

        End Try


    End Sub

    ''' <summary>
    ''' Its Passt method serves as the predicate for Array.FindAll. The extensions sit in a field so
    ''' that the predicate can read them.
    ''' </summary>
    Class Endungsfilter

        Public Endungen As String()

        Function Passt(ByVal buchst As String) As Boolean
            If Strings.Right(buchst, 4) = Endungen(0) Then Return True
            If Strings.Right(buchst, 4) = Endungen(1) Then Return True
            If Strings.Right(buchst, 4) = Endungen(2) Then Return True
            If Strings.Right(buchst, 4) = Endungen(3) Then Return True
            If Strings.Right(buchst, 4) = Endungen(4) Then Return True
            If Strings.Right(buchst, 4) = Endungen(5) Then Return True
            If Strings.Right(buchst, 4) = Endungen(6) Then Return True
            Return False
        End Function

    End Class


    Private Sub Period_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Period.SelectedIndexChanged

        ' In the archive the list holds years and the records lie in the backup folder itself, so
        ' the period stays empty there, as Archiv_Click sets it.
        If Not ArchievEin Then Periode = Period.Text
        ' In rescue mode BrowseInstant sets the period and lists the month itself, newest first.
        If Period.Text <> "" And InstantPlay.Tag = "" Then BrowseRecords()

    End Sub


    ''' <summary>
    ''' IOdir "*" matches both values in the direction part of the file name. In just-player mode
    ''' this LED instead allows all seven file types.
    ''' </summary>
    Private Sub IOio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IOio.Click

        LedIoIn.BackColor = Color.Gray
        LedIoOut.BackColor = Color.Gray
        LedIoIo.BackColor = Color.GreenYellow
        LedVideo.BackColor = Color.Gray
        IOdir = "*"
        BrowseRecords()

    End Sub

    ''' <summary>
    ''' Only names with ".I." in the direction part are listed. In just-player mode the same LED
    ''' limits the list to WAV files.
    ''' </summary>
    Private Sub IOin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IOin.Click

        LedIoIn.BackColor = Color.GreenYellow
        LedIoOut.BackColor = Color.Gray
        LedIoIo.BackColor = Color.Gray
        LedVideo.BackColor = Color.Gray
        IOdir = "I"
        BrowseRecords()

    End Sub

    ''' <summary>
    ''' Only names with ".O." in the direction part are listed. In just-player mode the same LED
    ''' allows the audio types only.
    ''' </summary>
    Private Sub IOout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IOout.Click

        LedIoIn.BackColor = Color.Gray
        LedIoOut.BackColor = Color.GreenYellow
        LedIoIo.BackColor = Color.Gray
        LedVideo.BackColor = Color.Gray
        IOdir = "O"
        BrowseRecords()

    End Sub


    ''' <summary>
    ''' Enter reloads the list; other keys only edit the filter text.
    ''' </summary>
    Private Sub AFilter_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AFilter.KeyDown

        If e.KeyCode = Keys.Enter Then BrowseRecords()

    End Sub

    Private Sub bFilter_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BFilter.KeyDown

        If e.KeyCode = Keys.Enter Then BrowseRecords()

    End Sub

    Private Sub TagFilter_SelectedIndexChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TagFilter.SelectedIndexChanged

        BrowseRecords()

    End Sub


    ''' <summary>
    ''' MLmall.Tag holds the toggle state: Nothing means the next click selects every entry, "1"
    ''' means it clears them all.
    ''' </summary>
    Private Sub MLmall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MLmall.Click

        Try

            If MLmall.Tag = Nothing Then

                MLmall.Tag = "1"
                For n = 0 To MainLog.Items.Count - 1
                    MainLog.SetSelected(n, True)
                Next

            Else

                MLmall.Tag = Nothing
                For n = 0 To MainLog.Items.Count - 1
                    MainLog.SetSelected(n, False)
                Next

            End If

        Catch ex As Exception

            Meldung("Error " & Err.Number.ToString & " in mark all", True)

        End Try

    End Sub

    ''' <summary>
    ''' Copies the selected MainLog names into Playlist(1..n) and keeps their count as text in
    ''' Playlist(0). PLTimer_Tick uses RecCNT as a 1-based index into Playlist. With nothing
    ''' selected, only the count is reset.
    ''' </summary>
    Sub Playdump()

        If MainLog.SelectedItems.Count = 0 Then
            Playlist(0) = "0"
            Exit Sub
        End If

        Try
            Dim n As Integer
            Dim T As Integer

            Playlist(0) = "0"

            For n = 1 To MainLog.SelectedItems.Count

                'Wenn es ein online Mitschnitt ist

                Playlist(n) = MainLog.SelectedItems(n - 1).ToString

                ' Anzahl der gewaehlten Aufnahmen
                T = Val(Playlist(0) + 1)
                ' Playlist(0) + 1 adds as numbers, so T counts 1, 2, 3, and the leading space from
                ' Str is ignored by Val. The loop leaves once the count reaches 100, with
                ' Playlist(0) left at " 99".
                If T > 99 Then Exit For
                Playlist(0) = Str(T)

            Next

            ' Shown with two digits, so three selections show "03". RecCNT "00" means nothing to
            ' play until a step sets an index.
            PlistCnt.Text = T.ToString("00")
            RecCNT.Text = "00"

        Catch ex As Exception

            Meldung("Error in Playlist " & Err.Number.ToString, True)

        End Try


    End Sub

    ''' <summary>
    ''' A one-entry playlist goes to NextIndexPlay. Otherwise a stopped player advances at once, and
    ''' a playing one advances when looping is off; with looping on, only the player is stopped.
    ''' </summary>
    Private Sub NextRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NextRecord.Click

        ' Any error is skipped and the next statement runs.
        On Error Resume Next

        If Val(PlistCnt.Text) = 1 Then

            NextIndexPlay()

            Exit Sub

        End If

        If MediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then

            NRecPlay()

        Else

            If LedLoop.BackColor = Color.Gray Then NRecPlay() Else MediaPlayer1.Ctlcontrols.stop()

        End If


    End Sub

    ''' <summary>
    ''' Advances RecCNT by one and wraps past the end, so with three records "03" becomes "01". On
    ''' its next tick PLTimer_Tick starts the clip at the new index if that clip differs from
    ''' ActualClip. The Auss settings are reset only on a forward step, not on the wrap.
    ''' </summary>
    Private Sub NRecPlay()

        On Error Resume Next

        If Val(PlistCnt.Text) = 0 Then Exit Sub

        Dim v As Integer = Val(RecCNT.Text) + 1

        If v > Val(PlistCnt.Text) Then

            v = 1

        Else

            'Ausspielungen Rücksetzen
            AussA.Tag = "0"
            AussB.Tag = "0"
            stellAussDa()

            DoAussLoop = False
            AussLed.BackColor = Color.Gray

        End If

        RecCNT.Text = v.ToString("00")

        MediaPlayer1.Ctlcontrols.stop()


    End Sub

    ''' <summary>
    ''' Steps back one record and wraps from the first to the last, so with three records "01"
    ''' becomes "03".
    ''' </summary>
    Private Sub PrevRecord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrevRecord.Click

        On Error Resume Next

        ' An empty playlist is left alone.
        If Val(PlistCnt.Text) = 0 Then Exit Sub

        If Val(PlistCnt.Text) = 1 Then

            PrevIndexPlay()

            Exit Sub

        End If

        Dim v As Integer = Val(RecCNT.Text) - 1

        If v <= 0 Then v = Val(PlistCnt.Text)
        ' With Looping on, the stop below steps RecCNT forward once more (NRecPlay).
        If LedLoop.BackColor = Color.GreenYellow And MediaPlayer1.playState <> WMPLib.WMPPlayState.wmppsStopped Then v = v - 1

        RecCNT.Text = v.ToString("00")

        MediaPlayer1.Ctlcontrols.stop()

    End Sub


#End Region


#Region " Updates online "

    ''' <summary>
    ''' Sends one line on the server link. Success turns the link LED green, and any failure goes
    ''' through ReclinkDown so that the timer reconnects.
    ''' </summary>
    Public Sub SendToServer(ByVal SendMess As String)

        Try

            streamw.WriteLine(SendMess)
            streamw.Flush()
            REClink.BackColor = Color.GreenYellow

        Catch ex As Exception

            LinkOK = False
            ReclinkDown()

        End Try


    End Sub


#End Region

#Region " iQuest "

    ''' <summary>
    ''' Same pattern for the iQM link. A failure clears iQMLinkOK, so PLTimer_Tick reconnects later.
    ''' </summary>
    Public Sub iqmSendToServer(ByVal SendMess As String)

        Try

            iQMstreamw.WriteLine(SendMess)
            iQMstreamw.Flush()
            iQMLinkLed.BackColor = Color.GreenYellow

        Catch ex As Exception

            iQMLinkOK = False
            iQMlinkDown()

        End Try


    End Sub


#End Region

#Region " reConnect "

    ''' <summary>
    ''' Connects to the address and port set in Konfig, sends the player name as the first line and
    ''' starts the next unused listener thread, in the same way as iQMConnect. When the next thread
    ''' is already stopped, it returns without starting one. After five threads have been used,
    ''' clearing RecEneabled gives up the link for good. PLTimer_Tick supplies a new TcpClient
    ''' before each call.
    ''' </summary>
    Private Sub ServerConnect()

        ' Set before the attempt; the Catch clears it again on failure.
        LinkOK = True

        Try
            client.Connect(Konfig.RECIPadr.Text, Val(Konfig.RECPort.Text))

            If client.Connected Then

                stream = client.GetStream
                streamw = New StreamWriter(stream)
                streamr = New StreamReader(stream)
                ' Records that the streams now exist, so the Catch knows it may close them.
                Warschonmal = True
                streamw.WriteLine(Konfig.PlayerName.Text)
                streamw.Flush()

                Select Case Threadcnt

                    Case 0
                        If t.ThreadState = System.Threading.ThreadState.Stopped Then Exit Sub
                        t.Start()
                        Threadcnt = 1

                    Case 1
                        If t2.ThreadState = System.Threading.ThreadState.Stopped Then Exit Sub
                        t2.Start()
                        Threadcnt = Threadcnt + 1

                    Case 2
                        If t3.ThreadState = System.Threading.ThreadState.Stopped Then Exit Sub
                        t3.Start()
                        Threadcnt = Threadcnt + 1

                    Case 3
                        If t4.ThreadState = System.Threading.ThreadState.Stopped Then Exit Sub
                        t4.Start()
                        Threadcnt = Threadcnt + 1

                    Case 4
                        If t5.ThreadState = System.Threading.ThreadState.Stopped Then Exit Sub
                        t5.Start()
                        Threadcnt = Threadcnt + 1

                    Case Else
                        ReclinkDown()
                        LinkOK = False
                        RecEneabled = False

                End Select

            Else

                ReclinkDown()

            End If

        Catch ex As Exception

            ' After a failure the next keep-alive cycle pings the host again before it tries
            ' another connect.
            PingBoolean = False

            ' The streams are closed only if an earlier connect created them and the connection is
            ' now gone.
            If Not client.Connected Then
                If Warschonmal = True Then
                    streamr.Close()
                    streamw.Flush()
                    streamw.Close()
                    stream.Close()
                    client.Close()
                    Warschonmal = False
                End If
            End If

            LinkOK = False

        End Try


    End Sub

#End Region

End Class
