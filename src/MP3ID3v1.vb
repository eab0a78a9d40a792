Imports System.IO

Namespace iPlayer.iPlayer

    ''' <summary>
    ''' The ID3v1 tag of an mp3 file: the last 128 bytes, starting "TAG", hold the title (30),
    ''' artist (30), album (30), year (4), comment (30, whose byte 29 is the track number when byte
    ''' 28 is 0) and genre (1). A file without a tag gives empty fields.
    ''' </summary>
    Public Class MP3ID3v1

        Public Enum FrameTypes
            Title
            Artist
            Album
            Year
            Track
        End Enum

        Private Felder As New Dictionary(Of FrameTypes, String)

        Public Sub New(ByVal Datei As String)
            For Each f As FrameTypes In [Enum].GetValues(GetType(FrameTypes))
                Felder(f) = ""
            Next
            Dim Tag(127) As Byte
            Using fs As New FileStream(Datei, FileMode.Open, FileAccess.Read)
                If fs.Length < 128 Then Exit Sub
                fs.Seek(-128, SeekOrigin.End)
                fs.Read(Tag, 0, 128)
            End Using
            If System.Text.Encoding.ASCII.GetString(Tag, 0, 3) <> "TAG" Then Exit Sub
            Felder(FrameTypes.Title) = Feld(Tag, 3, 30)
            Felder(FrameTypes.Artist) = Feld(Tag, 33, 30)
            Felder(FrameTypes.Album) = Feld(Tag, 63, 30)
            Felder(FrameTypes.Year) = Feld(Tag, 93, 4)
            If Tag(125) = 0 And Tag(126) <> 0 Then Felder(FrameTypes.Track) = Tag(126).ToString
        End Sub

        ''' <summary>The text of a field, cut at its first zero byte and its trailing spaces.</summary>
        Private Shared Function Feld(ByVal Tag As Byte(), ByVal Start As Integer, ByVal Laenge As Integer) As String
            Dim Text As String = System.Text.Encoding.GetEncoding(28591).GetString(Tag, Start, Laenge)
            If InStr(Text, Chr(0)) > 0 Then Text = Mid(Text, 1, InStr(Text, Chr(0)) - 1)
            Return Text.Trim()
        End Function

        Default Public ReadOnly Property Item(ByVal Typ As FrameTypes) As String
            Get
                Return Felder(Typ)
            End Get
        End Property

    End Class

End Namespace
