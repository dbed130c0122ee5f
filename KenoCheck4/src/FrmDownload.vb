' Downloads an update installer in the background when the form loads, shows its progress in a bar
' and a byte label, and closes once the download ends. WebClient events are wired before the
' asynchronous download starts, and only a successful finish sets the shared UpdateReadyToInstall
' flag.
Imports System.ComponentModel
Imports System.Net

Public Class FrmDownload

    Private Sub FrmDownload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim client As New WebClient

        ' From here on, errors are skipped, so a download that fails to start leaves the form open
        ' with no progress shown.
        On Error Resume Next

        Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)

        ' The setup lands where FrmMain_FormClosing looks for it.
        AddHandler client.DownloadProgressChanged, AddressOf client_ProgressChanged
        AddHandler client.DownloadFileCompleted, AddressOf client_DownloadFileCompleted
        client.DownloadFileAsync(New Uri("http://updates.example/CMW/KC4Status/setup.exe"), KenoUserFolder & "\setup.exe")

    End Sub


    Public Sub client_ProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        On Error Resume Next

        Dim mBytesIn As Double
        Dim mTotalBytes As Double

        mBytesIn = e.BytesReceived
        mTotalBytes = e.TotalBytesToReceive

        ' Example: 512 of 2048 bytes gives 25; a result outside the bar's range raises an error
        ' that Resume Next skips, so only the label updates.
        Dim aktProzent = (mBytesIn / mTotalBytes) * 100

        ProgressBar1.Value = CInt(Math.Truncate(aktProzent))

        lblBytes.Text = e.BytesReceived.ToString() & " / " & e.TotalBytesToReceive.ToString() & " Bytes"

    End Sub

    Private Sub client_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs)
        CPro1.Visible = False
        ' The load handler keeps no reference to the client, so it is disposed here.
        CType(sender, WebClient).Dispose()

        ' A failed download leaves no update to install.
        If e.Error IsNot Nothing Then
            MsgBox("Download des Updates fehlgeschlagen!" + vbLf + e.Error.Message)
            Me.Close()
            Exit Sub
        End If

        MsgBox("Beenden Sie Kenocheck um das Update durchzuführen!")

        ' Set only after a successful download.
        UpdateReadyToInstall = True

        Me.Close()

    End Sub

End Class
