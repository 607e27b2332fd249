''' <summary>
''' Runs the updater end to end against the shared UpdateSite fixture, each test in a fresh
''' temporary folder that is made the process's current directory. A test seeds files such as
''' client.txt and starts an UpdaterRun with the buttons its message boxes should get. It may wait
''' for the window's label and post clicks or Close to the window's own thread. It then checks that
''' the program ended, which box captions appeared, and which files changed. Dispose restores the
''' directory and removes the folder.
''' </summary>
Public Class Form1Tests
    Implements IClassFixture(Of UpdateSite), IDisposable

    Private ReadOnly site As UpdateSite
    ''' <summary>
    ''' xUnit builds a new instance for each test, so the GUID gives every test its own empty folder
    ''' and nothing carries over between tests.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "updater-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the directory before it
    ''' is changed.
    ''' </summary>
    Private ReadOnly startFolder As String = Environment.CurrentDirectory

    ''' <summary>Each test runs the updater in a folder of its own, laid out with the unrar.exe stand-in.</summary>
    Public Sub New(site As UpdateSite)
        Me.site = site
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(site.Stubs, "unrar.exe"), Path.Combine(folder, "unrar.exe"))
        ' The current directory is process-wide, so relative paths here and in the updater resolve
        ' to this folder; test parallelization is disabled for the same reason.
        Environment.CurrentDirectory = folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restored first because Windows will not delete a folder that is still the process's
        ' current directory.
        Environment.CurrentDirectory = startFolder
        Directory.Delete(folder, True)
    End Sub

    Private Sub AssertInstalled()
        Assert.Equal("update 1.1: new tiles" & vbLf, File.ReadAllText("changes.txt"))
        Assert.Equal("tiles of update 1.1" & vbLf, File.ReadAllText("gfx/tiles.txt"))
        ' The recorded version must match the site's version.txt text exactly, including any line
        ' ending it has.
        Assert.Equal(site.Version, File.ReadAllText("client.txt"))
    End Sub

    <Fact>
    Public Sub Check_with_an_older_client_asks_and_Cancel_closes()
        File.WriteAllText("client.txt", "1.0" & vbLf)
        ' A leftover archive is seeded; after Cancel it is expected to be gone, and no version.txt
        ' should remain.
        File.WriteAllText("gfx.rar", "stale")
        Dim run As New UpdaterRun("Cancel")
        Assert.True(run.Ended())
        Assert.Equal({"Confirmation"}, run.Captions)
        Assert.False(File.Exists("gfx.rar"))
        Assert.False(File.Exists("version.txt"))
    End Sub

    <Fact>
    Public Sub Check_with_a_current_client_finds_no_updates()
        ' Trimmed here but written as-is in Update_Again_installs_on_a_current_client, so both
        ' forms are expected to count as current.
        File.WriteAllText("client.txt", site.Version.Trim())
        Dim run As New UpdaterRun()
        Dim form = run.WaitForLabel("No updates found!")
        Assert.False(File.Exists("version.txt"))
        ' Posted through BeginInvoke so Close runs on the form's own thread rather than the test
        ' thread.
        form.BeginInvoke(New Action(AddressOf form.Close))
        Assert.True(run.Ended())
        Assert.Empty(run.Captions)
    End Sub

    <Fact>
    Public Sub Check_and_Update_Again_with_the_site_unreachable_tell_and_change_nothing()
        File.WriteAllText("client.txt", "1.0" & vbLf)
        Dim proxy = Net.WebRequest.DefaultWebProxy
        ' Requests through this proxy, on port 1 of the loopback address, are expected to fail to
        ' connect. The original proxy is restored in Finally because the setting is process-wide.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1/")
        Try
            Dim run As New UpdaterRun()
            Dim form = run.WaitForLabel("Could not reach the update server!")
            ' The three posts run in order on the window's loop: Button1, then the label read,
            ' then Close. The read therefore sees the label after the retry.
            form.BeginInvoke(New Action(AddressOf CType(form.Controls("Button1"), Button).PerformClick))
            Dim label As String = Nothing
            form.BeginInvoke(New Action(Sub() label = form.Controls("Label1").Text))
            form.BeginInvoke(New Action(AddressOf form.Close))
            Assert.True(run.Ended())
            Assert.Empty(run.Captions)
            Assert.Equal("Could not reach the update server!", label)
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        Assert.False(File.Exists("gfx.rar"))
        Assert.Equal("1.0" & vbLf, File.ReadAllText("client.txt"))
    End Sub

    <Fact>
    Public Sub Check_without_client_txt_tells_and_closes()
        ' With no client.txt, a single box with an empty caption is expected.
        Dim run As New UpdaterRun("OK")
        Assert.True(run.Ended())
        Assert.Equal({""}, run.Captions)
    End Sub

    <Fact>
    Public Sub Update_after_OK_installs_gfx_rar_and_records_the_version()
        File.WriteAllText("client.txt", "1.0" & vbLf)
        Dim run As New UpdaterRun("OK", "OK")
        Assert.True(run.Ended())
        Assert.Equal({"Confirmation", "Confirmation"}, run.Captions)
        AssertInstalled()
    End Sub

    <Fact>
    Public Sub Update_Again_installs_on_a_current_client()
        File.WriteAllText("client.txt", site.Version)
        Dim run As New UpdaterRun("OK")
        Dim form = run.WaitForLabel("No updates found!")
        form.BeginInvoke(New Action(AddressOf CType(form.Controls("Button1"), Button).PerformClick))
        Assert.True(run.Ended())
        Assert.Equal({"Confirmation"}, run.Captions)
        AssertInstalled()
    End Sub

    <Fact>
    Public Sub Update_that_fails_to_extract_tells_and_keeps_the_old_version_both_ways()
        File.WriteAllText("client.txt", "1.0" & vbLf)
        ' A plain file named gfx sits where the archive holds a folder, so extraction fails.
        File.WriteAllText("gfx", "a file where the archive has a folder")
        Dim run As New UpdaterRun("OK", "OK", "OK", "OK", "OK")
        ' Three answered boxes means the first attempt has failed: Confirmation, Confirmation,
        ' Error.
        Dim form = run.WaitForLabel("Downloading updates!", 3)
        Assert.Equal("1.0" & vbLf, File.ReadAllText("client.txt"))
        ' Button1 starts a second attempt, which adds two more boxes, hence the wait for five.
        form.BeginInvoke(New Action(AddressOf CType(form.Controls("Button1"), Button).PerformClick))
        form = run.WaitForLabel("Downloading updates!", 5)
        form.BeginInvoke(New Action(AddressOf form.Close))
        Assert.True(run.Ended())
        Assert.Equal({"Confirmation", "Confirmation", "Error", "Confirmation", "Error"}, run.Captions)
        Assert.Equal("1.0" & vbLf, File.ReadAllText("client.txt"))
    End Sub

    <Fact>
    Public Sub Update_without_unrar_exe_tells_and_extracts_nothing()
        ' Without unrar.exe nothing can be extracted, yet the downloaded gfx.rar is expected to
        ' stay.
        File.Delete("unrar.exe")
        File.WriteAllText("client.txt", "1.0" & vbLf)
        Dim run As New UpdaterRun("OK", "OK")
        Dim form = run.WaitForLabel("Downloading updates!", 2)
        form.BeginInvoke(New Action(AddressOf form.Close))
        Assert.True(run.Ended())
        Assert.Equal({"Confirmation", "Error"}, run.Captions)
        Assert.True(File.Exists("gfx.rar"))
        Assert.False(File.Exists("changes.txt"))
        Assert.Equal("1.0" & vbLf, File.ReadAllText("client.txt"))
    End Sub
End Class
