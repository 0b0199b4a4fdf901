Imports System.Diagnostics
Imports System.IO

''' <summary>
''' Starts the stand-in feed server from stubs/ once for the whole test run, on the port the
''' config resource names, and pumps the UI thread while the program's own task threads work.
''' </summary>
Public Module StandIns
    Private feed_server As Process

    Public ReadOnly Property RepoRoot As String
        Get
            Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
            While Not File.Exists(Path.Combine(dir, "stubs", "feed_server.py"))
                dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
            End While
            Return dir
        End Get
    End Property

    Public Sub StartFeedServer()
        If feed_server IsNot Nothing Then Return
        feed_server = Process.Start(New ProcessStartInfo("python3", """" & Path.Combine(RepoRoot, "stubs", "feed_server.py") & """ 8931") With {.UseShellExecute = False, .RedirectStandardError = True})
        AddHandler feed_server.ErrorDataReceived, Sub(s, e) Return
        feed_server.BeginErrorReadLine()
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub(s, e) feed_server.Kill()
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do
            Try
                Using wc As New Net.WebClient
                    wc.DownloadString("http://127.0.0.1:8931/version.xml")
                    Return
                End Using
            Catch ex As Net.WebException
                If DateTime.Now > deadline Then Throw
                Threading.Thread.Sleep(200)
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' Text of a sample feed with its clock placeholders filled, as the feed server serves it.
    ''' </summary>
    Public Function Feed(ByVal url_path As String) As String
        StartFeedServer()
        Using wc As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
            Return wc.DownloadString("http://127.0.0.1:8931/" & url_path)
        End Using
    End Function

    ''' <summary>
    ''' The main form the tasks marshal onto, created as MainForm_Load would set it, without its
    ''' start-up pauses.
    ''' </summary>
    Public Function MainFormForTasks() As MainForm
        If Common.main_form Is Nothing Then
            Common.main_form = New MainForm
            Dim handle = Common.main_form.Handle
        End If
        Return Common.main_form
    End Function

    Public Function PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        While Not done()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function
End Module
