' Drives playback and the record-details panel of the main form. StarteWiedergabe picks video or
' audio display, calls StringDisplay to fill the labels and size field, and then hands the full
' path to MediaPlayer1. In player mode StringDisplay reads the file or its ID3v1 tags and stops
' there. Otherwise it parses the OrgUrl name, records the file facts SecFN, SecFL, SecFW and
' SecFC, and calls XMLabfragen. XMLabfragen passes the companion .xml through AESent into
' XMLDecoder and loads the .txt note. XMLDecoder compares the stored summary against those file
' facts, so StringDisplay must capture them first. Stop, rewind and fast-forward reset or move the
' position slider.
Imports ixbeDex.Form1
Imports System.Resources
Imports System.Xml
Imports System.IO
Imports System.IO.Path
Imports System.Security.Cryptography
Imports System.Net.Dns
Imports System.Windows
Imports ixbeDex.iPlayer.iPlayer
Imports System.Runtime.InteropServices


Partial Public Class Form1
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Returns the player to idle: stops MediaPlayer1, zeroes the slider and its Dictate.TrackBar2
  ''' mirror, clears the time digits and sets PlaylistStop. Status is set to "Ready" and then
  ''' overwritten, so "Stop" is what remains. Any exception is reported through Meldung with the
  ''' error number.
  ''' </summary>
  Private Sub StopPlayer()

    Try


      VumeterClear()

      LedPlay.BackColor = Color.Gray
      GLswitch(True)
      LedPause.BackColor = Color.Gray
      Status.Text = "Ready"

      MediaPlayer1.Ctlcontrols.stop()
      Status.Text = "Stop"


      RecPosition2.Value = 0
      Dictate.TrackBar2.Value = RecPosition2.Value

      PHun.Text = "00"
      Phour.Text = "00"
      Pmin.Text = "00"
      Psec.Text = "00"
      LedPlay.BackColor = Color.Gray
      LedPause.BackColor = Color.Gray

      PlaylistStop = True
      GLswitch(True)
    Catch ex As Exception
      Meldung("Error " & Err.Number.ToString & " in Press Stop", True)
    End Try

  End Sub


  ''' <summary>
  ''' Drops the three level bars to 1 and turns the peak indicators black, while the overflow bar is
  ''' set to 100.
  ''' </summary>
  Private Sub VumeterClear()
    VerticalProgressBAR1.Value = 1
    VerticalProgressBAR2.Value = 1
    VerticalProgressBAR3.Value = 1
    Peak1.BackColor = Color.Black
    Peak2.BackColor = Color.Black
    Peak3.BackColor = Color.Black
    OverFlowBar.Value = 100
  End Sub

  ''' <summary>
  ''' Clears both Text and Tag of the five detail labels. The Tags must be cleared too, because
  ''' XMLDecoder matches XML numbers against LabCaller.Tag and LabCalled.Tag.
  ''' </summary>
  Private Sub LabClear()
    LabID.Text = ""
    LabTTA.Text = ""
    LabCalled.Text = ""
    LabCaller.Text = ""
    CreationT.Text = ""
    LabID.Tag = ""
    LabTTA.Tag = ""
    LabCalled.Tag = ""
    LabCaller.Tag = ""
    CreationT.Tag = ""

  End Sub


  ''' <summary>
  ''' Fills the detail labels and FDim for the current record. Any exception is swallowed silently,
  ''' leaving the labels as far as they got.
  ''' </summary>
  Private Sub StringDisplay()
    Dim hstring As String
    Dim count As Integer
    Dim Pos As Integer
    Dim ip As IO.FileInfo

    Dim InfoStream As MP3ID3v1

    Dim pcFile As System.IO.FileInfo
    Dim ValueString As String
    Dim KB As Double


    Try

      ' In player mode the path is BrowseDir plus OrgUrl with no separator added. This branch
      ' always ends in Exit Sub and never reaches the XML lookup.
      If JustPlayer Then

      ip = New FileInfo(BrowseDir.Text & OrgUrl.Text)
      If ip.Exists Then
        LabID.Text = ip.Name.ToString
        ' The extension test is case-sensitive, so a ".MP3" file takes the Else path and shows
        ' only its creation time.
        If ip.Extension = ".mp3" Then
          InfoStream = New MP3ID3v1(BrowseDir.Text & OrgUrl.Text)
          CreationT.Text = InfoStream(MP3ID3v1.FrameTypes.Year)

          LabCaller.Text = RTrim(InfoStream(MP3ID3v1.FrameTypes.Artist))
          LabCalled.Text = InfoStream(MP3ID3v1.FrameTypes.Album)
          LabTTA.Text = InfoStream(MP3ID3v1.FrameTypes.Track) & " - " & InfoStream(MP3ID3v1.FrameTypes.Title)

        Else
          CreationT.Text = ip.CreationTime.ToString
          LabCaller.Text = ""
          LabCalled.Text = ""
          LabTTA.Text = ""

        End If

        If My.Computer.FileSystem.FileExists(BrowseDir.Text & OrgUrl.Text) Then
          pcFile = My.Computer.FileSystem.GetFileInfo(BrowseDir.Text & OrgUrl.Text)
          SecFL = pcFile.Length
          ' The size in kB is floored, then a dot is put before the last three digits. For
          ' example, 2,500,000 bytes gives Int(2441.4) = 2441, shown as "2.441 kB".
          KB = Int(SecFL / 1024)
          ValueString = KB.ToString
          If Len(ValueString) > 3 Then
            FDim.Text = Mid(ValueString, 1, Len(ValueString) - 3) & "." & Mid(ValueString, Len(ValueString) - 2, 80) & " kB"
          Else
            FDim.Text = ValueString & " kB"
          End If

        End If
      End If

      Exit Sub

      End If

      LabClear()

      ' The marker is searched case-insensitively, ".O." first and then ".I.". If neither is
      ' found, count stays 0 and the IN images are still shown.
      count = InStr(UCase(OrgUrl.Text), ".O.")
      hstring = ""
      If count = 0 Then
        count = InStr(UCase(OrgUrl.Text), ".I.")
        PictureBox1.BackgroundImage = My.Resources.ACallerIN
        PictureBox2.BackgroundImage = My.Resources.BCallerIN
      Else
        PictureBox1.BackgroundImage = My.Resources.ACallerOUT
        PictureBox2.BackgroundImage = My.Resources.BCallerOUT
      End If

      ' The timestamp is cut from fixed positions, with year at 1–4, month at 6–7, day at 9–10,
      ' hour at 12–13 and minute at 14–15. It is displayed as day.month.year hour:minute.
      CreationT.Text = " " & Mid(OrgUrl.Text, 9, 2) & "." & Mid(OrgUrl.Text, 6, 2) & "." & Mid(OrgUrl.Text, 1, 4) & "  " & Mid(OrgUrl.Text, 12, 2) & ":" & Mid(OrgUrl.Text, 14, 2)

      If count > 0 Then
        ' Walks back from the marker to the nearest preceding underscore. The text between them is
        ' the caller, kept unpadded in Tag for matching in XMLDecoder.
        For Pos = count To 1 Step -1

          If Mid(OrgUrl.Text, Pos - 1, 1) = "_" Then
            LabCaller.Text = " " & Mid(OrgUrl.Text, Pos, count - Pos)
            LabCaller.Tag = Mid(OrgUrl.Text, Pos, count - Pos)
            Exit For
          End If

        Next
        ' After the three-character marker come underscore-separated fields: called number, the
        ' LabTTA field, then the ID up to ".wav". Each Mid keeps at most 100 characters.
        hstring = Mid(OrgUrl.Text, count + 3, 100)
        count = InStr(hstring, "_")
        If count > 0 Then
          LabCalled.Text = " " & Mid(hstring, 1, count - 1)
          LabCalled.Tag = Mid(hstring, 1, count - 1)
        End If
        ' When no underscore was found, count is 0 and Mid from position 1 keeps the whole
        ' remainder, so the next search runs on the same text again.
        hstring = Mid(hstring, count + 1, 100)
        count = InStr(hstring, "_")
        If count > 0 Then
          LabTTA.Text = " " & Mid(hstring, 1, count - 1)
        End If

        hstring = Mid(hstring, count + 1, 100)
        count = InStr(hstring, ".wav")
        If count > 0 Then
          hstring = Mid(hstring, 1, count - 1)
          LabID.Text = " " & hstring
        End If
      Else
        ' ".U." names carry no party fields, so the labels show "?" and the ID is read from
        ' position 25 onward.
        count = InStr(UCase(OrgUrl.Text), ".U.")
        If count > 0 Then
          LabTTA.Text = " ?"
          LabCaller.Text = " ?"
          LabCalled.Text = " ?"
          LabCaller.Tag = "?"
          LabCalled.Tag = "?"
          hstring = " " & Mid(OrgUrl.Text, 25, 100)
          count = InStr(hstring, ".wav")
          If count > 0 Then
            hstring = Mid(hstring, 1, count - 1)
            LabID.Text = " " & hstring
          End If
        End If
      End If

      ' Captures the file facts that XMLDecoder checks against the XML summary. If the file is
      ' missing, these fields keep the previous record's values.
      If My.Computer.FileSystem.FileExists(StoreRoot & Periode & "\" & OrgUrl.Text) Then
        pcFile = My.Computer.FileSystem.GetFileInfo(StoreRoot & Periode & "\" & OrgUrl.Text)
        SecFN = pcFile.Name
        SecFL = pcFile.Length
        SecFW = pcFile.LastWriteTime
        SecFC = pcFile.CreationTime
        KB = Int(SecFL / 1024)
        ValueString = KB.ToString
        If Len(ValueString) > 3 Then
          FDim.Text = Mid(ValueString, 1, Len(ValueString) - 3) & "." & Mid(ValueString, Len(ValueString) - 2, 80) & " kB"
        Else
          FDim.Text = ValueString & " kB"
        End If
      End If

      XMLabfragen()

    Catch ex As Exception

    End Try

  End Sub

  ''' <summary>
  ''' Builds the XML path by keeping OrgUrl up to and including the dot of ".wav" and appending
  ''' "xml", so "x.wav" becomes "x.xml". The ".wav" search is case-sensitive, and without a match
  ''' nothing is cleared.
  ''' </summary>
  Private Sub XMLabfragen()

    Dim Datei As String
    Dim Datei2 As String
    Dim Idx As Integer

    Try
      Idx = InStr(OrgUrl.Text, ".wav")

      Datei2 = ""
      If Idx > 0 Then
        Datei2 = StoreRoot & Periode & "\" & Mid(OrgUrl.Text, 1, Idx) & "xml"
      Else
        Exit Sub
      End If

      Dim MyFiles As New IO.FileInfo(Datei2)
      NoteText.Text = ""
      NoteText.Tag = ""
      NoteDatei = ""
      ' With no XML file, the list is emptied, the note reads "No note" and only the unknown
      ' indicator is lit.
      If MyFiles.Exists <> True Then
        ListView1.Items.Clear()
        NoteText.Text = "No note"
        LabOriginal.BackColor = Color.Gray
        Labunknown.BackColor = Color.OrangeRed
        LabMani.BackColor = Color.Gray
        Exit Sub
      End If

      Datei = My.Computer.FileSystem.ReadAllText(Datei2)

      ' The file text goes through AESent before parsing. An empty file skips decoding but still
      ' sets XMLFileName and loads the note.
      If Datei <> "" Then
        XMLDecoder(AESent(Datei))
      End If

      XMLFileName = Datei2
      If Datei2 <> "" Then Lesenote(Datei2)

    Catch ex As Exception
      Status.Text = "Error in XML decoding"
    End Try

  End Sub

  ''' <summary>
  ''' The note path is the XML path with ".xml" swapped for ".txt". NoteDatei is set even when that
  ''' file does not exist, and Text and Tag both receive the loaded text.
  ''' </summary>
  Private Sub Lesenote(ByVal Datei As String)
    Dim stringreader As String
    Try
      If InStr(Datei, ".xml") > 0 Then
        Datei = Mid(Datei, 1, Len(Datei) - 4) & ".txt"
        NoteDatei = Datei

        Dim MyFiles As New IO.FileInfo(Datei)

        If MyFiles.Exists Then
          stringreader = My.Computer.FileSystem.ReadAllText(Datei)
          NoteText.Text = stringreader
          NoteText.Tag = stringreader
        End If


      End If

    Catch ex As Exception
      Status.Text = "Error in Notes decoding"
    End Try
  End Sub

  ''' <summary>
  ''' Prepares and starts playback of OrgUrl. Video display is decided only in player mode; in
  ''' archive or store mode VideoSwitch stays False and the player is hidden.
  ''' </summary>
  Private Sub StarteWiedergabe()
    Dim pcFile As IO.FileInfo

    Dim endung As String

    Try


      Status.Text = "Loading..."
      VideoSwitch = False
      If JustPlayer Then

        ' The extension is taken from the last dot in the name, and the comparison is
        ' case-sensitive. Anything unmatched plays as audio with the player hidden.
        endung = IO.Path.GetExtension(OrgUrl.Text)

        Select Case endung
          Case ".avi"
            VideoSwitch = True
          Case ".wmv"
            VideoSwitch = True
          Case ".mp4"
            VideoSwitch = True
          Case ".mpg"

            VideoSwitch = True
          Case Else
            VideoSwitch = False
        End Select

      End If
      ' uiMode "none" shows the video surface without the player's own controls.
      If VideoSwitch Then
        MediaPlayer1.uiMode = "none"
        MediaPlayer1.Visible = True
      Else
        MediaPlayer1.Visible = False
      End If

      StringDisplay()
      ' Val reads the leading number of FDim, so a file under 1 kB ("0 kB") counts as empty. With
      ' more than one playlist entry, the next record is then started by clicking NextRecord.
      If Val(FDim.Text) = 0 Then
        Status.Text = "Record empty - no load"
        If Val(PlistCnt.Text) > 1 Then
          NextRecord.PerformClick()
        End If
        Exit Sub
      End If

      ' There are three path forms. Archive mode joins BrowseDir and OrgUrl with a backslash.
      ' Store mode uses the player drive, the configured store path and the period folder. Player
      ' mode joins BrowseDir and OrgUrl directly.
      If Not JustPlayer Then
        If ArchievEin Then

          ResourceURL = BrowseDir.Text & "\" & OrgUrl.Text

        Else

          ResourceURL = PlayerDrive & Konfig.PlStorePath.Text & Periode & "\" & OrgUrl.Text

        End If
      Else
        ResourceURL = BrowseDir.Text & OrgUrl.Text
      End If

      pcFile = My.Computer.FileSystem.GetFileInfo(ResourceURL)
      PlayerStart = True
      MediaPlayer1.URL = ResourceURL

    Catch ex As Exception
      Status.Text = "Error " & Err.Number.ToString
    End Try

  End Sub

  ''' <summary>
  ''' Parses the record XML into Rdata, with the row as field and the column as entry: 0 id, 1 left
  ''' party, 2 right party, 3 status, 5 direction, 6 alert duration, 7 object, 8 time, 9 call
  ''' duration. It then sets the original or manipulated indicator and rebuilds ListView1.
  ''' </summary>
  Public Sub XMLDecoder(ByVal Mystring As String)
    Dim OG, State, Record As Integer
    Dim Stringofline As String
    Dim RecTime, ThisTime As DateTime
    Dim Attribute As Double
    Dim Connected As Boolean

    Dim doc As XmlDocument
    Dim nodes As XmlNodeList
    Dim nodes1 As XmlNodeList
    Dim nodecount As Integer


    Try


      Stringofline = ""
      Attribute = 0
      ThisTime = DateAndTime.Now
      RecTime = DateAndTime.Now

      doc = New XmlDocument()
      ' With no resolver, LoadXml does not fetch external DTDs or entities.
      doc.XmlResolver = Nothing
      doc.LoadXml(Mystring)

      nodes = doc.GetElementsByTagName("record")
      nodecount = 0

      ' ReDim discards the previous record's data. Columns 1 to 99 are filled, and column 0 stays
      ' empty.
      ReDim Rdata(10, 99)

      For Each node As XmlNode In nodes
        nodecount = nodecount + 1
        If nodecount > 99 Then Exit For
        Rdata(0, nodecount) = node.SelectSingleNode("descendant::id").InnerText
        Rdata(6, nodecount) = node.SelectSingleNode("descendant::alert-duration").InnerXml
        Rdata(9, nodecount) = node.SelectSingleNode("descendant::call-duration").InnerXml
        Rdata(7, nodecount) = node.SelectSingleNode("descendant::obj").InnerText
        Rdata(8, nodecount) = node.SelectSingleNode("descendant::time").InnerXml
        Rdata(5, nodecount) = node.SelectSingleNode("descendant::dir").InnerText
        ' Only "o" becomes ">", and every other direction value becomes "<".
        If Rdata(5, nodecount) <> "o" Then
          Rdata(5, nodecount) = "<"
        Else
          Rdata(5, nodecount) = ">"
        End If

        Dim t1 As XmlNode = node.SelectSingleNode("flow")
        For Each n As XmlNode In t1

          Try

            ' Presence is tested by searching the element's markup text. If that text appears but
            ' the attribute does not, the access fails and the inner Catch abandons only this flow
            ' element.
            If InStr(n.OuterXml, "status") > 0 Then
              Rdata(3, nodecount) = n.Attributes("status").Value.ToString.Replace("""", "")
            End If
            Dim AE, AN, CN, DN As String
            AE = ""
            DN = ""
            AN = ""
            CN = ""
            If Rdata(3, nodecount) = "co" Then Connected = True
            If InStr(n.OuterXml, "ep1_number") > 0 Then
              AN = n.Attributes("ep1_number").Value.ToString.Replace("""", "")
              AE = ""
              DN = ""
              If InStr(n.OuterXml, "ep1_name") > 0 Then
                AE = n.Attributes("ep1_name").Value.ToString.Replace("""", "")
              End If
              If InStr(n.OuterXml, "ep1_dn") > 0 Then
                DN = n.Attributes("ep1_dn").Value.ToString.Replace("""", "")
              End If
              ' With both name and dn present, the party reads "name (number) dn". Otherwise the
              ' three parts are joined with spaces, so a lone number 123 becomes " 123 ".
              If DN = "" Or AE = "" Then
                Rdata(1, nodecount) = AE & " " & AN & " " & DN
              Else
                Rdata(1, nodecount) = AE & " (" & AN & ") " & DN
              End If

              If InStr(n.OuterXml, "type") > 0 Then
                ' The type tag is put in front of the left party and after the right party.
                Rdata(1, nodecount) = "<" & n.Attributes("type").Value.ToString.Replace("""", "") & ">" & Rdata(1, nodecount)
              End If

              ' Numbers parsed from the file name are stored in the Tags. When one matches here,
              ' its label is replaced with the number plus the name or dn from the XML.
              If LabCalled.Tag = AN Then
                LabCalled.Text = " " & AN & " " & DN

              End If
              If LabCaller.Tag = AN Then
                LabCaller.Text = " " & AN & " " & AE
              End If

            End If

            If InStr(n.OuterXml, "ep2_number") > 0 Then
              CN = n.Attributes("ep2_number").Value.ToString.Replace("""", "")
              AE = ""
              DN = ""
              If InStr(n.OuterXml, "ep2_name") > 0 Then
                AE = n.Attributes("ep2_name").Value.ToString.Replace("""", "")
              End If
              If InStr(n.OuterXml, "ep2_dn") > 0 Then
                DN = n.Attributes("ep2_dn").Value.ToString.Replace("""", "")
              End If
              If DN = "" Or AE = "" Then
                Rdata(2, nodecount) = AE & " " & CN & " " & DN
              Else
                Rdata(2, nodecount) = AE & " (" & CN & ") " & DN
              End If

              If InStr(n.OuterXml, "type") > 0 Then
                Rdata(2, nodecount) = Rdata(2, nodecount) & "<" & n.Attributes("type").Value.ToString.Replace("""", "") & ">"
              End If

              If LabCaller.Tag = CN Then
                LabCaller.Text = " " & CN & " " & DN
              End If
            End If
            ' Dictate's title gives the called text room within 26 characters, and OG never drops
            ' below 4. For example, a called label of 5 characters leaves 19 for the caller, plus
            ' " -", for a total of 26.
            OG = 24 - Len(LabCalled.Text)
            If OG < 5 Then OG = 4
            Dictate.Text = Mid(Mid(LabCaller.Text, 1, OG) & " -" & LabCalled.Text, 1, 26)
          Catch ex As Exception
            Status.Text = "XML Node decoding failure"
          End Try

          ' Each flow element takes its own column in Rdata, and the record id is copied forward
          ' so the next row still passes the id check at display time. Fields read once per record
          ' (time, object, durations) fill only the record's first column, so the later rows show
          ' them blank. The column left after the last flow element holds only the copied id and
          ' no status, so it is skipped. Column 99 is the last, so parsing stops there.
          If nodecount = 99 Then Exit For
          Rdata(0, nodecount + 1) = Rdata(0, nodecount)
          nodecount = nodecount + 1
        Next

      Next

      ' Any mismatch, or any missing element or attribute, sets State 3 and lights the manipulated
      ' indicator. With no summary element at all, State stays 0 and the record shows as original.
      nodes1 = doc.GetElementsByTagName("summary")
      State = 0

      Try

        For Each node As XmlNode In nodes1
          If node.SelectSingleNode("SecFN").Attributes("SecFN").Value.ToString.Replace("""", "") <> SecFN Then
            State = 3
            Exit For
          End If
          If node.SelectSingleNode("SecFL").Attributes("SecFL").Value.Replace("""", "") <> SecFL Then
            State = 3
            Exit For
          End If
          If node.SelectSingleNode("SecFW").Attributes("SecFW").Value.Replace("""", "").ToString <> Format(SecFW, "dd.MM.yyy HH:mm:ss") Then
            State = 3
            Exit For
          End If
          If node.SelectSingleNode("SecFC").Attributes("SecFC").Value.Replace("""", "").ToString <> Format(SecFC, "dd.MM.yyy HH:mm:ss") Then
            State = 3
            Exit For
          End If
        Next
      Catch ex As Exception
        State = 3
      End Try

      Select Case State
        Case 0
          LabOriginal.BackColor = Color.Green
          Labunknown.BackColor = Color.Gray
          LabMani.BackColor = Color.Gray
        Case Else
          LabOriginal.BackColor = Color.Gray
          Labunknown.BackColor = Color.Gray
          LabMani.BackColor = Color.Red
      End Select

      ListView1.Items.Clear()
      With ListView1
        .Columns.Clear()
        .Items.Clear()
        .Columns.Add("    Date", 118, HorizontalAlignment.Left)
        .Columns.Add("Object", 175, HorizontalAlignment.Left)
        .Columns.Add("Dur", 45, HorizontalAlignment.Center)
        .Columns.Add("Alert", 45, HorizontalAlignment.Center)
        .Columns.Add("Left", 195, HorizontalAlignment.Left)
        .Columns.Add("Dir", 30, HorizontalAlignment.Center)
        .Columns.Add("Stat", 40, HorizontalAlignment.Center)
        .Columns.Add("Right", 195, HorizontalAlignment.Left)

      End With

      ' Only columns 1 to 10 reach the list, and only those with both an id and a status. The
      ' trailing column that holds just a copied id is therefore dropped.
      For Record = 1 To 10
        If Rdata(0, Record) <> "" Then
          If Rdata(3, Record) <> "" Then

            ' The CDRnib order matches the eight columns added above: time, object, call duration,
            ' alert duration, left, direction, status, right.
            CDRnib(0) = Rdata(8, Record)
            CDRnib(1) = Rdata(7, Record)
            CDRnib(2) = Rdata(9, Record)
            CDRnib(3) = Rdata(6, Record)
            CDRnib(4) = Rdata(1, Record)
            CDRnib(5) = Rdata(5, Record)
            CDRnib(6) = Rdata(3, Record)
            CDRnib(7) = Rdata(2, Record)
            itm = New ListViewItem(CDRnib)
            ListView1.Items.Add(itm)
          End If
        End If
      Next


    Catch ex As Exception
      Status.Text = "XML decoding failure"
    End Try
  End Sub

  Private Sub ButREV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButREV.Click

    PressRW()

  End Sub

  ''' <summary>
  ''' Steps back by a tenth of the slider range. A step that would go below zero is ignored rather
  ''' than clamped: with Maximum 1000 and Value 50, nothing moves. Nothing moves either while RecCNT
  ''' shows "--".
  ''' </summary>
  Private Sub PressRW()
    Try

      If RecCNT.Text = "--" Then Exit Sub
      If RecPosition2.Value - (RecPosition2.Maximum / 10) < 0 Then
      Else
        RecPosition2.Value = RecPosition2.Value - (RecPosition2.Maximum / 10)
        Slidepos()
        Dictate.TrackBar2.Value = RecPosition2.Value
      End If

    Catch ex As Exception
      Meldung("Error " & Err.Number.ToString & " in Press Rewind", True)
    End Try
  End Sub

  Private Sub ButFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButFF.Click

    PressFF()

  End Sub
  ''' <summary>
  ''' Steps forward by a tenth of the range, ignoring any step that would pass Maximum. With Maximum
  ''' 1000 and Value 950, 1050 exceeds the limit, so the position stays.
  ''' </summary>
  Private Sub PressFF()
    Try
      If RecCNT.Text = "--" Then Exit Sub
      If RecPosition2.Value + (RecPosition2.Maximum / 10) > RecPosition2.Maximum Then

      Else

        RecPosition2.Value = RecPosition2.Value + (RecPosition2.Maximum / 10)
        Slidepos()

      End If
    Catch ex As Exception
      Meldung("Error " & Err.Number.ToString & " in Press FF", True)
    End Try
  End Sub




End Class
