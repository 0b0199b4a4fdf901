Imports System.IO
Imports System.Net
Imports System.Xml

Public Class UpdateForm
    ''' <summary>
    ''' Must be set through Init before the form loads, because Load reads Version/download_path and
    ''' Version/setup_name from it.
    ''' </summary>
    Dim doc As XmlDocument
    Dim wc As WebClient
    Dim local_file As String

    Public Sub Init(ByVal doc As XmlDocument)
        Me.doc = doc
    End Sub


    Private Sub UpdateForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lbl_msg_update.Text = Translate.translate("lbl_msg_update")
        wc = New WebClient()
        Me.Text = Translate.translate("lbl_msg_update")
        Me.Icon = My.Resources.dorteto_online
        Me.ShowIcon = True
        Dim download_path As String = doc.SelectSingleNode("Version/download_path").InnerText
        Dim setup_name As String = doc.SelectSingleNode("Version/setup_name").InnerText
        ' Path.GetFileName keeps only the last segment of setup_name, so the installer always
        ' lands in the update folder under Common.local_path.
        Me.local_file = Common.local_path & "update\" & Path.GetFileName(setup_name)

        ' DownloadFileAsync writes straight into this folder, so it has to exist before the
        ' download starts.
        If Not Directory.Exists(Common.local_path & "update\") Then Directory.CreateDirectory(Common.local_path & "update\")
        ' Both handlers are attached before the download begins, so no progress or completion
        ' event can arrive unheard.
        AddHandler wc.DownloadProgressChanged, AddressOf wc_DownloadProgressChanged
        AddHandler wc.DownloadFileCompleted, AddressOf wc_DownloadFileCompleted
        wc.DownloadFileAsync(New Uri(download_path), Me.local_file)
    End Sub

    Private Sub wc_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)
        ' ProgressPercentage is already 0 to 100; for example, 512 of 1024 bytes received gives
        ' 50.
        progress_download.Value = e.ProgressPercentage
    End Sub

    ' The installer starts only once the whole file has arrived; a failed download says so and
    ' closes the form.
    Private Sub wc_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)
        If e.Error Is Nothing AndAlso Not e.Cancelled Then
            If Not tmr_wait.Enabled Then tmr_wait.Start()
        Else
            MessageBox.Show(Translate.translate("connection_error"))
            Me.Close()
        End If
    End Sub

    Private Sub tmr_wait_Tick(sender As Object, e As EventArgs) Handles tmr_wait.Tick
        ' Stopping at once makes this tick run only one time.
        tmr_wait.Stop()

        Dim proc = New System.Diagnostics.Process()
        proc.StartInfo.FileName = Me.local_file
        proc.StartInfo.Arguments = String.Empty
        proc.StartInfo.WorkingDirectory = Path.GetDirectoryName(Me.local_file)
        proc.Start()
        ' Environment.Exit then ends this process outright, leaving the started installer running
        ' on its own.
        Application.Exit()
        Environment.Exit(0)

    End Sub
End Class
