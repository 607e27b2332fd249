Imports System.Net
Imports System
Imports System.IO
''' <summary>
''' Startup checks a server version file against the local client.txt, and on confirmation downloads
''' gfx.rar, extracts it with unrar.exe beside the program, then records the server version as the
''' new client version.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Used for the archive download, while wc2 fetches version.txt; both calls are synchronous
    ''' DownloadFile, so the form waits on each transfer.
    ''' </summary>
    Private WithEvents wc As New WebClient
    Private WithEvents wc2 As New WebClient
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears any archive left by an earlier run before a new download writes the same name.
        If My.Computer.FileSystem.FileExists("gfx.rar") Then
            My.Computer.FileSystem.DeleteFile("gfx.rar")
        End If
        
        Label1.Text = "Checking for updates.."
        Try
            wc2.DownloadFile("http://www.game-updates.example/version.txt", "version.txt")
        Catch ex As WebException
            Label1.Text = "Could not reach the update server!"
            Exit Sub
        End Try
        ' client.txt holds the installed version text; without it there is nothing to compare, so
        ' the form closes.
        If My.Computer.FileSystem.FileExists("client.txt") Then
            Else
            MessageBox.Show("Your client.txt is missing! please create the file client.txt in your DALBEVEL folder.")
            Me.Close()
            Exit Sub
        End If
        Dim verText As String = My.Computer.FileSystem.ReadAllText("version.txt")
        Dim verIN As String = My.Computer.FileSystem.ReadAllText("client.txt")
        Dim server As Version = Nothing, client As Version = Nothing
        ' When both texts parse as Version the comparison is numeric, otherwise it falls back to
        ' string order; for server "1.10" and client "1.9", Version says newer (10 > 9) while
        ' string order would say older, since "1" sorts before "9".
        If If(Version.TryParse(verText, server) AndAlso Version.TryParse(verIN, client), server > client, verText > verIN) Then
            ' The downloaded version file is only needed for this comparison.
            My.Computer.FileSystem.DeleteFile("version.txt")
            Dim Msg As MsgBoxResult 
            Msg = MsgBox("Updates found would you like to download them? downloads will run in the background.", MsgBoxStyle.OkCancel, "Confirmation")
            If Msg = MsgBoxResult.Ok Then
            
            Label1.Text = "Downloading updates!"
            wc.DownloadFile("http://www.game-updates.example/gfx.rar", "gfx.rar")
            If My.Computer.FileSystem.FileExists("unrar.exe") Then
                    MessageBox.Show("Press ok to install updates, Please make sure DALBEVEL is closed.", "Confirmation")
                Dim rar As String = "gfx.rar"
                Dim info As New ProcessStartInfo
                info.FileName = "unrar.exe"
                ' unrar switches: x extracts with folder paths, -o+ overwrites existing files, -p-
                ' skips any password prompt; quotes keep the archive name one argument.
                info.Arguments = "x -o+ -p- " & ControlChars.Quote & rar & ControlChars.Quote
                Dim unrar As Process = Process.Start(info)
                ' Waiting is required before reading ExitCode; a nonzero code stops before
                ' client.txt is updated, so the next start still finds the update.
                unrar.WaitForExit()
                If unrar.ExitCode <> 0 Then
                    MessageBox.Show("Updates could not be installed! please make sure DALBEVEL is closed and try again.", "Error")
                    Exit Sub
                End If
            ' Saving the server version as client.txt makes the next startup compare equal and
            ' report no updates.
            wc2.DownloadFile("http://www.game-updates.example/version.txt", "client.txt")
            Me.Close()
            Exit Sub
                Else
                MessageBox.Show("unrar.exe not found! please make sure unrar.exe is in your directory!", "Error")
                End If
            
            else
            Me.Close()
            Exit Sub
            End If
        Else

            My.Computer.FileSystem.DeleteFile("version.txt")
            Label1.Text = "No updates found!"
        End If

    End Sub

    ''' <summary>
    ''' Manual install: skips the version check and always downloads and extracts the archive,
    ''' following the same steps as the startup path.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label1.Text = "Downloading updates!"
        Try
            wc.DownloadFile("http://www.game-updates.example/gfx.rar", "gfx.rar")
        Catch ex As WebException
            Label1.Text = "Could not reach the update server!"
            Exit Sub
        End Try
        If My.Computer.FileSystem.FileExists("unrar.exe") Then
            MessageBox.Show("Press ok to install updates, Please make sure DALBEVEL is closed.", "Confirmation")
            Dim rar As String = "gfx.rar"
            Dim info As New ProcessStartInfo
            info.FileName = "unrar.exe"
            info.Arguments = "x -o+ -p- " & ControlChars.Quote & rar & ControlChars.Quote
            Dim unrar As Process = Process.Start(info)
            unrar.WaitForExit()
            If unrar.ExitCode <> 0 Then
                MessageBox.Show("Updates could not be installed! please make sure DALBEVEL is closed and try again.", "Error")
                Exit Sub
            End If
            wc2.DownloadFile("http://www.game-updates.example/version.txt", "client.txt")
            Me.Close()
            Exit Sub
        Else
            MessageBox.Show("unrar.exe not found! please make sure unrar.exe is in your directory!", "Error")
        End If
    End Sub
End Class
