Imports System.Reflection
Imports System.Threading
Imports ixbeDex

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The stage every test plays on: one UI thread for all tests, as the program has one, a fresh
''' temporary working folder (the program keeps its files in the current folder) and fresh
''' default forms.
''' </summary>
Public Module Buehne
    Private uiThread As Thread
    Private bote As Control
    Private imLauf As Exception

    ''' <summary>Runs a test's steps on the UI thread in a new working folder and rethrows its failure.</summary>
    Public Sub Spiele(ByVal schritte As Action)
        If uiThread Is Nothing Then
            Dim bereit As New ManualResetEvent(False)
            uiThread = New Thread(Sub()
                                      ' An error in an event handler fails the test instead of opening
                                      ' Mono's modal error dialog. Mono still delivers some messages to
                                      ' the window of a form already disposed; those errors are not the
                                      ' program's.
                                      AddHandler Application.ThreadException, Sub(s, e)
                                                                                  If Not TypeOf e.Exception Is ObjectDisposedException Then imLauf = e.Exception
                                                                              End Sub
                                      bote = New Control()
                                      bote.CreateControl()
                                      bereit.Set()
                                      Application.Run()
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
            bereit.WaitOne()
        End If
        Dim fehler As Exception = Nothing
        bote.Invoke(New Action(Sub()
                                   Dim ordner As String = Path.Combine(Path.GetTempPath(), "ixbeDex-test-" & Guid.NewGuid().ToString("N"))
                                   Directory.CreateDirectory(ordner)
                                   Environment.CurrentDirectory = ordner
                                   Try
                                       schritte()
                                   Catch ex As Exception
                                       fehler = ex
                                   Finally
                                       Aufraeumen()
                                   End Try
                               End Sub))
        If fehler Is Nothing Then fehler = imLauf
        imLauf = Nothing
        If fehler IsNot Nothing Then Throw New Exception(fehler.Message, fehler)
    End Sub

    ''' <summary>The main window of the running test.</summary>
    Private gestartet As Form1

    ''' <summary>
    ''' Disposes the default forms, so that the next test starts the program anew. The links to the
    ''' recorder and iQM are closed first: their reader threads run while the link is connected.
    ''' </summary>
    Private Sub Aufraeumen()
        If gestartet IsNot Nothing Then
            For Each feld As String In {"client", "iQMclient"}
                CType(GetType(Form1).GetField(feld, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(gestartet), System.Net.Sockets.TcpClient).Close()
            Next
            gestartet = Nothing
        End If
        ' Form1 goes last: the recall list's Disposed handler still reads Form1.Pfad.
        With ixbeDex.My.MyProject.Forms
            .RRliste = Nothing
            .Dictate = Nothing
            .Konfig = Nothing
            .Form1 = Nothing
        End With
        Application.DoEvents()
    End Sub

    ''' <summary>The program's main window, shown so that Form1_Load runs, as My.Application does.</summary>
    Public Function Starte() As Form1
        Dim f As Form1 = ixbeDex.My.MyProject.Forms.Form1
        ' The program's link threads are foreground threads that End stops; here they must not
        ' keep the test run alive.
        For Each feld As String In {"mainthread", "t", "t2", "t3", "t4", "t5", "iQMt", "iQMt2", "iQMt3", "iQMt4", "iQMt5"}
            CType(GetType(Form1).GetField(feld, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(f), Thread).IsBackground = True
        Next
        f.Show()
        Application.DoEvents()
        gestartet = f
        Return f
    End Function

    ''' <summary>
    ''' Starts the built program in the test's working folder as a user does, in a process of its
    ''' own: the test host lets an error on another thread pass, where the program would end.
    ''' </summary>
    Public Function StarteProgramm() As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Path.GetDirectoryName(GetType(Buehne).Assembly.Location), "ixbeDex.exe") & """") With {.UseShellExecute = False})
    End Function

    ''' <summary>Lets the UI thread work until the condition holds or the time is up.</summary>
    Public Function Warte(ByVal bedingung As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim uhr As Stopwatch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If bedingung() Then Return True
            Thread.Sleep(10)
        Loop While uhr.ElapsedMilliseconds < ms
        Return bedingung()
    End Function

    ''' <summary>Waits for the condition and fails, naming the test's line, when it does not come.</summary>
    Public Sub Erwarte(ByVal bedingung As Func(Of Boolean), Optional ByVal ms As Integer = 5000, <System.Runtime.CompilerServices.CallerLineNumber> Optional ByVal zeile As Integer = 0)
        Assert.True(Warte(bedingung, ms), "still not so at line " & zeile)
    End Sub

    ''' <summary>Lets the UI thread work for the given time.</summary>
    Public Sub Pause(ByVal ms As Integer)
        Warte(Function() False, ms)
    End Sub

    ''' <summary>Calls a private member of the program by name, as its own handlers do.</summary>
    Public Function Rufe(ByVal ziel As Object, ByVal name As String, ParamArray args As Object()) As Object
        Return ziel.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(ziel, args)
    End Function
End Module

''' <summary>Answers the program's dialogs (MsgBox, InputBox, folder dialogs) as a user would.</summary>
Public Module Dialoge
    Private ReadOnly antworten As New Queue(Of Action(Of Form))
    Private WithEvents uhr As New System.Windows.Forms.Timer With {.Interval = 100}

    ''' <summary>The next dialog that opens is answered with the button of this text.</summary>
    Public Sub Antworte(ByVal beschriftung As String, Optional ByVal vorher As Action(Of Form) = Nothing)
        antworten.Enqueue(Sub(dialog)
                              If vorher IsNot Nothing Then vorher(dialog)
                              Knopf(dialog, beschriftung).PerformClick()
                          End Sub)
        uhr.Start()
    End Sub

    Public ReadOnly Property Offen As Integer
        Get
            Return antworten.Count
        End Get
    End Property

    Private Function Knopf(ByVal c As Control, ByVal text As String) As Button
        For Each kind As Control In c.Controls
            If TypeOf kind Is Button AndAlso kind.Text.Replace("&", "") = text Then Return CType(kind, Button)
            Dim b As Button = Knopf(kind, text)
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    Private Sub uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles uhr.Tick
        If antworten.Count = 0 Then uhr.Stop() : Exit Sub
        For Each dialog As Form In Application.OpenForms
            If dialog.Modal AndAlso dialog.Visible Then
                uhr.Stop()
                antworten.Dequeue()(dialog)
                uhr.Start()
                Exit Sub
            End If
        Next
    End Sub
End Module
