''' <summary>
''' Backup, restore and the progress window, driven from the main window's buttons against
''' stand-in browser folders in a temporary working directory.
''' </summary>
Public Class BackupRestoreTests

    ''' <summary>
    ''' The progress window's title, then its row texts and whether each row has an icon, from IE
    ''' to Safari.
    ''' </summary>
    Private Shared Function Rows(p As frmProgress) As String()
        ' Reads the rows in fixed order IE, Firefox, Chrome, Opera, Safari and turns each icon
        ' check into "True" or "False", so a whole snapshot compares as one string array of eleven
        ' items.
        Return {p.Text, p.Label1.Text, p.Label2.Text, p.Label3.Text, p.Label4.Text, p.Label5.Text,
                CStr(p.IEProgress.Image IsNot Nothing), CStr(p.FFProgress.Image IsNot Nothing), CStr(p.ChromeProgress.Image IsNot Nothing),
                CStr(p.OperaProgress.Image IsNot Nothing), CStr(p.SafariProgress.Image IsNot Nothing)}
    End Function

    ''' <summary>
    ''' Clicks button, answers the warning with answer and every other message box with OK, and
    ''' pumps until the run is over. Returns the captions seen, then the progress rows when the
    ''' window opened and at the completion message.
    ''' </summary>
    Private Shared Function Click(main As frmMain, button As Button, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        ' Both snapshots stay Nothing when no progress window or completion message appears, so
        ' the list then holds only captions, as in the error-only cases.
        Dim atStart As String() = Nothing
        Dim atEnd As String() = Nothing
        Dim seen = Run(Sub() button.PerformClick(),
                       Sub(f)
                           ' The completion message is modal over the still open progress window,
                           ' so the end rows are read here, before answering OK lets the run close
                           ' that window.
                           If f.Text = "Congratulations" Then atEnd = Rows(Application.OpenForms.OfType(Of frmProgress).Single())
                           ' Only the "Confirm" box gets the caller's answer; every other box,
                           ' errors included, is answered OK.
                           f.DialogResult = If(f.Text = "Confirm", answer, DialogResult.OK)
                       End Sub,
                       Function()
                           Dim p = Application.OpenForms.OfType(Of frmProgress).SingleOrDefault()
                           ' The first snapshot is taken on the first tick that finds the progress
                           ' window, so it shows the rows before any browser is processed.
                           If atStart Is Nothing AndAlso p IsNot Nothing Then atStart = Rows(p)
                           ' All three conditions are required, so the assertions and the next
                           ' test do not begin while any part of the run is still live.
                           Return p Is Nothing AndAlso Not main.Progress.Enabled AndAlso Not main.BackgroundWorker1.IsBusy
                       End Function)
        ' Captions come first, then start rows, then end rows, which is the order the expected
        ' arrays list.
        If atStart IsNot Nothing Then seen.AddRange(atStart)
        If atEnd IsNot Nothing Then seen.AddRange(atEnd)
        Return seen
    End Function

    <Fact>
    Public Sub BackupCopiesEachTickedBrowserAndAFailedOneShowsItsErrorRow()
        Dim dir = NewWorkDir()
        ' Firefox, Chrome and Opera get sample files; IE is ticked with no source of its own,
        ' which gives its error row, and Safari stays unticked.
        Sample(Path.Combine(FFProfiles, "a1.default"), "bookmarks.html", "ff")
        Sample(ChromeDefault, "Bookmarks", "gc")
        Sample(OperaFolder, "bookmarks.adr", "op")
        Dim main = NewMain()
        main.chkIE.Checked = True
        main.chkFF.Checked = True
        main.chkGC.Checked = True
        main.chkOpera.Checked = True
        main.txtSavePath.Text = Path.Combine(dir, "out")
        ' Backup clicked again while the run is busy starts nothing.
        AddHandler main.BackgroundWorker1.ProgressChanged, Sub() main.cmdBackup.PerformClick()
        ' The captions list holds one run's worth of boxes, which is how the repeated click on the
        ' busy worker is shown to start nothing.
        Dim seen = Click(main, main.cmdBackup)

        ' Slashes in the short date become dashes, so the date can form part of a folder name.
        Dim saved = Path.Combine(dir, "out") + "\Bookmarks Backup " + CStr(Today).Replace("/", "-")
        ' The profile folder a1.default keeps its name under Profiles in the backup.
        Assert.Equal("ff", File.ReadAllText(Path.Combine(saved + "\Mozilla Firefox\Profiles", "a1.default", "bookmarks.html")))
        Assert.Equal("gc", File.ReadAllText(Path.Combine(saved + "\Google Chrome\Default", "Bookmarks")))
        Assert.Equal("op", File.ReadAllText(Path.Combine(saved + "\Opera", "bookmarks.adr")))
        ' At the start every ticked row reads Pending with no icon and Safari reads "-"; at the
        ' end the four ticked rows have icons, including the failed IE row.
        Assert.Equal({"BookmarksBackup", "Congratulations",
                      "Backup Progress", "Pending", "Pending", "Pending", "Pending", "-", "False", "False", "False", "False", "False",
                      "Backup Progress", "An Error Occured", "Success!", "Success!", "Success!", "-", "True", "True", "True", "True", "False"}, seen)
    End Sub

    <Fact>
    Public Sub BackupAndRestoreStartNothingWithoutABrowserOrAFolder()
        NewWorkDir()
        ' The Opera folder exists so its box can be ticked, but both path boxes stay empty.
        Directory.CreateDirectory(OperaFolder)
        Dim main = NewMain()
        ' With no box ticked, only an error box appears and no progress window opens.
        Assert.Equal({"Error"}, Click(main, main.cmdBackup))
        main.chkOpera.Checked = True
        ' A ticked box without a save folder still gives only the error.
        Assert.Equal({"Error"}, Click(main, main.cmdBackup))
        ' Restore has its own boxes, so ticking the backup Opera box does not count here.
        Assert.Equal({"Error"}, Click(main, main.cmdRestore))
        main.chkOpera2.Checked = True
        Assert.Equal({"Error"}, Click(main, main.cmdRestore))
        ' ProcType stays Nothing, showing that none of the four clicks started a run.
        Assert.Null(main.ProcType)
    End Sub

    <Fact>
    Public Sub RestoreCopiesTheBackupBackOnlyAfterYes()
        Dim dir = NewWorkDir()
        Dim current = Sample(Path.Combine(FFProfiles, "now.default"), "bookmarks.html", "current")
        Dim opera = Sample(OperaFolder, "bookmarks.adr", "current")
        Dim backup = Path.Combine(dir, "backup")
        ' The backup's profile is named old.default while the current one is now.default, so the
        ' last assertions show the saved file going into the existing profile rather than a new
        ' folder.
        Sample(Path.Combine(backup + "\Mozilla Firefox\Profiles", "old.default"), "bookmarks.html", "saved")
        Sample(backup + "\Opera", "bookmarks.adr", "saved")
        Dim main = NewMain()
        main.chkFF2.Checked = True
        main.chkOpera2.Checked = True
        main.txtRestorePath.Text = backup

        ' Answering No shows only the confirmation, opens no progress window and leaves the Opera
        ' file unchanged.
        Assert.Equal({"Confirm"}, Click(main, main.cmdRestore, DialogResult.No))
        Assert.Equal("current", File.ReadAllText(opera))

        Dim seen = Click(main, main.cmdRestore, DialogResult.Yes)
        ' Unticked browsers show "-" in both snapshots; only the Firefox and Opera rows reach
        ' Success! and gain icons.
        Assert.Equal({"Confirm", "BookmarksBackup", "Congratulations",
                      "Restore Progress", "-", "Pending", "-", "Pending", "-", "False", "False", "False", "False", "False",
                      "Restore Progress", "-", "Success!", "-", "Success!", "-", "False", "True", "False", "True", "False"}, seen)
        Assert.Equal("saved", File.ReadAllText(opera))
        Assert.Equal({Path.Combine(FFProfiles, "now.default")}, Directory.GetDirectories(FFProfiles))
        Assert.Equal("saved", File.ReadAllText(current))
    End Sub

    <Fact>
    Public Sub BrowseAndLocatePutTheChosenFolderInTheirBoxes()
        Dim dir = NewWorkDir()
        Dim main = NewMain()
        ' Each button is paired with the text box it should fill.
        For Each pair In {Tuple.Create(main.cmdBrowse, main.txtSavePath), Tuple.Create(main.cmdLocate, main.txtRestorePath)}
            Dim chosen = Directory.CreateDirectory(Path.Combine(dir, pair.Item1.Name)).FullName
            ' Both buttons share the Browse dialog, so preselecting the folder makes its OK return
            ' that path.
            main.Browse.SelectedPath = chosen
            Run(Sub() pair.Item1.PerformClick(),
                Sub(f) f.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick())
            Assert.Equal(chosen, pair.Item2.Text)
        Next
    End Sub
End Class
