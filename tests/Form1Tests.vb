' Drives the real Form1 under Xvfb; stubs/ must be first on PATH, so that its cmd.exe records
' what the program hands to cmd.exe in the file named by CMD_LOG.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1
    ''' <summary>
    ''' GetTempFileName creates the file empty, so a test that hands nothing to cmd.exe reads back
    ''' an empty string.
    ''' </summary>
    Private ReadOnly log As String = IO.Path.GetTempFileName()
    Private ReadOnly bat As String = Application.StartupPath & "\" & "temp.bat"

    Public Sub New()
        ' The variable is set on this process before any rebuild, so cmd.exe processes started
        ' later inherit it and know where to write their record.
        Environment.SetEnvironmentVariable("CMD_LOG", log)
        ' Showing the form creates its controls and puts it in Application.OpenForms, which
        ' Rebuild relies on to tell the main form apart from dialogs.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit builds a new instance for each test, so each test gets its own form and log file.
        form.Dispose()
        IO.File.Delete(log)
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' The search covers nested containers; indexing the first match throws if no control has
        ' that name.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' Checks the boxes, presses Rebuild and answers every dialog it shows; returns how many it showed.
    Private Function Rebuild(icon As Boolean, thumb As Boolean, answer As DialogResult) As Integer
        ' Each dialog is answered and counted only once, even though the timer keeps ticking while
        ' it closes.
        Dim seen As New HashSet(Of Form)
        ' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the modal loops
        ' that PerformClick enters, and setting DialogResult closes the dialog.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f IsNot form AndAlso f.Visible AndAlso seen.Add(f) Then f.DialogResult = answer
                                   Next
                               End Sub
        Find(Of CheckBox)("chkicon").Checked = icon
        Find(Of CheckBox)("chkthumb").Checked = thumb
        timer.Start()
        Find(Of Button)("btnre").PerformClick()
        ' PerformClick returns only after the click handler and every dialog it opened have
        ' finished.
        timer.Dispose()
        Return seen.Count
    End Function

    Private ReadOnly Property Status As String
        Get
            Return Find(Of Label)("lblstatus").Text
        End Get
    End Property

    <Fact>
    Public Sub StartShowsTheMainPageReady()
        ' Child index 0 is the front of the z-order, meaning this panel is the one on top.
        Assert.Equal(0, form.Controls.GetChildIndex(Find(Of Panel)("pnlm")))
        Assert.Equal("Ready", Status)
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutPageAndBackReturns()
        Find(Of Button)("btnabt").PerformClick()
        Assert.Equal(0, form.Controls.GetChildIndex(Find(Of Panel)("pnlabout")))
        Assert.NotEmpty(Find(Of TextBox)("TextBox1").Text)
        Find(Of Button)("Button1").PerformClick()
        Assert.Equal(0, form.Controls.GetChildIndex(Find(Of Panel)("pnlm")))
    End Sub

    <Fact>
    Public Sub IconRebuildEndsExplorerAndRunsTheIconScript()
        Dim explorer = IO.Path.Combine(IO.Path.GetTempPath(), "explorer")
        ' The copied process waits 60 seconds, so it is still running when the rebuild starts.
        IO.File.Copy("/bin/sleep", explorer, True)
        Using p = Process.Start(explorer, "60")
            Assert.Equal(2, Rebuild(True, False, DialogResult.Yes))
            Assert.True(p.HasExited)
        End Using
        Dim ran = IO.File.ReadAllText(log)
        Assert.Contains("iconcache_*.db", ran)
        Assert.Contains("ie4uinit", ran)
        Assert.DoesNotContain("thumbcache_", ran)
        ' The rebuild's batch file must not remain after it runs.
        Assert.False(IO.File.Exists(bat))
        Assert.Equal("Finished Rebuilding", Status)
    End Sub

    <Fact>
    Public Sub ThumbnailRebuildRunsTheThumbnailScript()
        Assert.Equal(2, Rebuild(False, True, DialogResult.Yes))
        Dim ran = IO.File.ReadAllText(log)
        Assert.Contains("thumbcache_*.db", ran)
        Assert.DoesNotContain("iconcache_", ran)
        Assert.Equal("Finished Rebuilding", Status)
    End Sub

    <Fact>
    Public Sub BothRebuildRunsTheBothScript()
        Assert.Equal(2, Rebuild(True, True, DialogResult.Yes))
        Dim ran = IO.File.ReadAllText(log)
        Assert.Contains("iconcache_*.db", ran)
        Assert.Contains("thumbcache_*.db", ran)
    End Sub

    <Theory>
    <InlineData(True, DialogResult.No)>
    <InlineData(False, DialogResult.OK)>
    Public Sub DeclinedOrUncheckedRebuildRunsNothing(icon As Boolean, answer As DialogResult)
        ' Here only one dialog appears, and the log stays exactly as GetTempFileName created it.
        Assert.Equal(1, Rebuild(icon, False, answer))
        Assert.Equal("", IO.File.ReadAllText(log))
        Assert.Equal("Ready", Status)
    End Sub
End Class
