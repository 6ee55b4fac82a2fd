''' <summary>
''' Checks the main window outside of backup and restore: which backup boxes Load enables from the
''' browser folders in the working directory, the About box opening modally and closing, the link
''' starting a program named by its text, and the Exit button ending the process. The first three
''' tests use a fresh working directory and default frmMain from the Ui helpers; the last runs the
''' program in a separate process.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartEnablesTheBackupBoxOfEachBrowserWhoseFolderExists()
        NewWorkDir()
        ' Only the Firefox and Chrome folders exist, so the Opera and Safari boxes stay disabled.
        Directory.CreateDirectory(FFProfiles)
        Directory.CreateDirectory(ChromeDefault)
        Dim main = NewMain()
        Assert.Equal("Bookmarks Backup", main.Text)
        Assert.True(main.chkFF.Enabled)
        Assert.True(main.chkGC.Enabled)
        Assert.False(main.chkOpera.Enabled)
        Assert.False(main.chkSafari.Enabled)
    End Sub

    <Fact>
    Public Sub AboutOpensModallyAndOkClosesIt()
        NewWorkDir()
        Dim main = NewMain()
        Dim modal As Boolean = False
        Dim seen = Run(Sub() main.cmdAbout.PerformClick(),
                       Sub(f)
                           ' Run hands over only modal forms, so this is true only if the About
                           ' box was shown modally.
                           modal = TypeOf f Is frmAbout
                           CType(f, frmAbout).cmdOK.PerformClick()
                       End Sub)
        Assert.True(modal)
        Assert.Equal({"About Bookmarks Backup"}, seen)
        Assert.False(Application.OpenForms.OfType(Of frmAbout).Any())
    End Sub

    <Fact>
    Public Sub LinkRunsTheHandlerOfItsTextFoundOnPath()
        Dim dir = NewWorkDir()
        Dim main = NewMain()
        ' The shell script is named exactly as the link text and, with the working directory first
        ' on PATH, creates the marker file when run.
        Dim handler = Sample(dir, main.LinkLabel1.Text, "#!/bin/sh" + vbLf + "touch '" + dir + "/ran'")
        Process.Start("chmod", "+x """ + handler + """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", dir + ":" + Environment.GetEnvironmentVariable("PATH"))
        ' OnLinkClicked is protected, so reflection raises the click for the first link as a user
        ' would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(main.LinkLabel1, {New LinkLabelLinkClickedEventArgs(main.LinkLabel1.Links(0))})
        ' The handler runs in its own process, so the test waits up to 20 s for the marker.
        PumpUntil(Function() File.Exists(Path.Combine(dir, "ran")))
        Assert.True(File.Exists(Path.Combine(dir, "ran")))
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' End ends the whole process, so the program runs in a process of its own and xdotool
        ' presses its Exit button (Alt+X); this process shows no window of that title meanwhile
        ' (DoEvents sends the disposed window's end to the X server).
        Forms.frmMain = Nothing
        Application.DoEvents()
        Dim app = Process.Start("mono", """" + Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BookmarksBackup.exe") + """")
        Process.Start("xdotool", "search --sync --name ""^Bookmarks Backup$"" sleep 1 windowfocus %1 key alt+x").WaitForExit()
        ' Waits up to 20 s for the program to end, then expects exit code 0.
        Assert.True(app.WaitForExit(20000))
        Assert.Equal(0, app.ExitCode)
    End Sub
End Class
