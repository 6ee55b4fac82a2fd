' Backs up and restores browser bookmark and profile folders for Internet Explorer, Firefox,
' Chrome, Opera and Safari by copying whole directories between each browser's per-user location
' and a folder the user picks. A button click checks the choices, records the mode in ProcType,
' shows frmProgress and starts the Progress timer. The timer's first tick stops it and starts
' BackgroundWorker1, whose DoWork copies each checked browser in a fixed order. DoWork reports
' numbered step codes instead of percentages; ProgressChanged stores each one in StepCode and
' hands it to frmProgress. RunWorkerCompleted then either shows an error or tells frmProgress the
' run is done. Failures for a single browser are caught inside DoWork, so they do not stop the
' other browsers.
Imports System.ComponentModel
Imports System.IO.Directory
Imports System.IO.File
Public Class frmMain
    ''' <summary>
    ''' Set to "Backup" or "Restore" on the UI thread just before Progress starts. DoWork runs the
    ''' backup branch only for "Backup" and treats any other value, Nothing included, as a restore.
    ''' </summary>
    Public ProcType As String
    ''' <summary>
    ''' Holds only the most recent step code; each progress report overwrites the one before.
    ''' </summary>
    Public StepCode As Integer

    ''' <summary>
    ''' Browse is the same dialog that cmdLocate uses. SelectedPath is copied however the dialog was
    ''' closed, so cancelling keeps whatever path the dialog last held.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Browse.ShowNewFolderButton = True
        Browse.ShowDialog()
        txtSavePath.Text = Browse.SelectedPath
    End Sub
    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        ' A run that is pending or still busy is left to finish; starting a second one would make
        ' RunWorkerAsync throw.
        If Progress.Enabled Or BackgroundWorker1.IsBusy Then Exit Sub
        ' The checks run in order: at least one browser, then a destination. Each failed check
        ' shows its own message and starts nothing. The path is not tested for existence here; a
        ' folder that cannot be created makes DoWork throw before any browser is copied.
        If chkIE.Checked = True Or chkFF.Checked = True Or chkGC.Checked = True Or chkOpera.Checked = True Or chkSafari.Checked = True Then
            If txtSavePath.Text <> "" Then
                MsgBox("The backup process will now start, it may take a while to be completed." + vbNewLine + vbNewLine + "Close all browsers, click OK and wait until finishes", MsgBoxStyle.Information)
                ProcType = "Backup"
                ' The progress form is shown first. The timer moves RunWorkerAsync into its Tick
                ' handler, so DoWork begins only on a later pass of the message loop.
                frmProgress.Show()
                Progress.Start()
            Else
                MsgBox("Select Backup Destination", MsgBoxStyle.Exclamation, "Error")
            End If
        Else
            MsgBox("Select one or more browsers to backup", MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub
    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        If Progress.Enabled Or BackgroundWorker1.IsBusy Then Exit Sub
        If chkIE2.Checked = True Or chkFF2.Checked = True Or chkGC2.Checked = True Or chkOpera2.Checked = True Or chkSafari2.Checked = True Then
            ' This must be a dated backup folder itself, because DoWork appends browser subfolders
            ' such as "\Opera" directly to this path.
            If txtRestorePath.Text <> "" Then
                ' Answering No leaves ProcType and the timer untouched, so nothing runs.
                If MsgBox("WARNING: Your Current bookmarks will be replaced, do you proceed?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                    MsgBox("The restore process will now start, it may take a while to be completed." + vbNewLine + vbNewLine + "Close all browsers, click OK and wait until finishes", MsgBoxStyle.Information)
                    ProcType = "Restore"
                    frmProgress.Show()
                    Progress.Start()
                End If
            Else
                MsgBox("Select Restore Folder", MsgBoxStyle.Exclamation, "Error")
            End If
        Else
            MsgBox("Select one or more browsers to restore", MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub
    Private Sub Progress_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Progress.Tick
        ' Stopping first makes the timer fire only once per click; a second tick would call
        ' RunWorkerAsync while the worker is busy, which throws.
        Progress.Stop()
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub cmdLocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLocate.Click
        ' Unlike cmdBrowse, the new-folder button is off here, because the restore source has to
        ' exist already.
        Browse.ShowNewFolderButton = False
        Browse.ShowDialog()
        txtRestorePath.Text = Browse.SelectedPath
    End Sub
    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        frmAbout.ShowDialog()
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start passes the label's text to the shell, which opens it with the default
        ' handler for that kind of link.
        Process.Start(LinkLabel1.Text)
    End Sub
    ''' <summary>
    ''' End stops the whole process at once, without form closing events, even while DoWork is
    ''' copying.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        End
    End Sub
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mid keeps only the first three characters, the drive root: "C:\Windows\system32"
        ' gives "C:\"; an empty system directory, as under Mono, gives "". Only the Safari path
        ' depends on the Windows version; the others always use the Documents and Settings layout.
        Dim FFPath As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Mozilla\Firefox\Profiles"
        ' A browser's backup box is enabled only when that browser's data folder exists. The IE
        ' box and all restore boxes are not touched here and keep their designer settings.
        If System.IO.Directory.Exists(FFPath) = True Then
            chkFF.Enabled = True
        Else
            chkFF.Enabled = False
        End If
        Dim GCPath As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Local Settings\Application Data\Google\Chrome\User Data\Default"
        If System.IO.Directory.Exists(GCPath) = True Then
            chkGC.Enabled = True
        Else
            chkGC.Enabled = False
        End If
        Dim OperaPath As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Opera\Opera"
        If System.IO.Directory.Exists(OperaPath) = True Then
            chkOpera.Enabled = True
        Else
            chkOpera.Enabled = False
        End If
        Dim SafariPath As String
        ' DoWork repeats this same version test, so the Safari path it copies matches the one
        ' checked here.
        If Environment.OSVersion.Version.Major < 6 Then
            SafariPath = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Apple Computer\Safari"
        Else
            SafariPath = Mid(Environment.SystemDirectory, 1, 3) + "Users\" + Environment.UserName + "\AppData\Roaming\Apple Computer\Safari"
        End If
        If System.IO.Directory.Exists(SafariPath) = True Then
            chkSafari.Enabled = True
        Else
            chkSafari.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs on a worker thread. Each browser block sends a start pair of step codes, then either a
    ''' success pair or, if its Try catches an exception, a failure pair. IE uses 1 to 6, Firefox 7
    ''' to 12, Chrome 13 to 18, Opera 19 to 24 and Safari 25 to 30. A restore keeps the first code
    ''' of each start pair but replaces the second with 31 to 35.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If ProcType = "Backup" Then
            ' Today is turned into a string in the current culture's short date format. Slashes
            ' are path separators, so they are swapped for dashes: a pattern like m/d/yyyy becomes
            ' m-d-yyyy in the folder name. Other separators, such as dots, are left as they are.
            Dim DateCurrent As String = Today
            DateCurrent = DateCurrent.Replace("/", "-")
            ' This call sits outside any Try, so a failure here ends DoWork and reaches
            ' RunWorkerCompleted as e.Error. Two backups on the same day share this folder.
            My.Computer.FileSystem.CreateDirectory(txtSavePath.Text + "\Bookmarks Backup " + DateCurrent)
            If chkIE.Checked = True Then
                BackgroundWorker1.ReportProgress(1)
                BackgroundWorker1.ReportProgress(2)
                Try
                    Dim IEFavorites As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Favorites"
                    My.Computer.FileSystem.CreateDirectory(txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Internet Explorer\Favorites")
                    ' Overwrite is True, so files from an earlier backup on the same day are
                    ' replaced. The whole folder tree is copied, not only bookmark files.
                    My.Computer.FileSystem.CopyDirectory(IEFavorites, txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Internet Explorer\Favorites", True)
                    BackgroundWorker1.ReportProgress(3)
                    BackgroundWorker1.ReportProgress(4)
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(5)
                    BackgroundWorker1.ReportProgress(6)
                End Try
            End If
            If chkFF.Checked = True Then
                BackgroundWorker1.ReportProgress(7)
                BackgroundWorker1.ReportProgress(8)
                Try
                    Dim FFProfiles As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Mozilla\Firefox\Profiles"
                    My.Computer.FileSystem.CreateDirectory(txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Mozilla Firefox\Profiles")
                    ' Every profile folder under Profiles is copied. The Firefox restore relies on
                    ' this whole tree.
                    My.Computer.FileSystem.CopyDirectory(FFProfiles, txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Mozilla Firefox\Profiles", True)
                    BackgroundWorker1.ReportProgress(9)
                    BackgroundWorker1.ReportProgress(10)
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(11)
                    BackgroundWorker1.ReportProgress(12)
                End Try
            End If
            If chkGC.Checked = True Then
                BackgroundWorker1.ReportProgress(13)
                BackgroundWorker1.ReportProgress(14)
                Try
                    Dim GoogleChrome As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Local Settings\Application Data\Google\Chrome\User Data\Default"
                    My.Computer.FileSystem.CreateDirectory(txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Google Chrome\Default")
                    My.Computer.FileSystem.CopyDirectory(GoogleChrome, txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Google Chrome\Default", True)
                    BackgroundWorker1.ReportProgress(15)
                    BackgroundWorker1.ReportProgress(16)
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(17)
                    BackgroundWorker1.ReportProgress(18)
                End Try
            End If
            If chkOpera.Checked = True Then
                BackgroundWorker1.ReportProgress(19)
                BackgroundWorker1.ReportProgress(20)
                Try
                    Dim Opera As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Opera\Opera"
                    My.Computer.FileSystem.CreateDirectory(txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Opera")
                    My.Computer.FileSystem.CopyDirectory(Opera, txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Opera", True)
                    BackgroundWorker1.ReportProgress(21)
                    BackgroundWorker1.ReportProgress(22)
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(23)
                    BackgroundWorker1.ReportProgress(24)
                End Try
            End If
            If chkSafari.Checked = True Then
                BackgroundWorker1.ReportProgress(25)
                BackgroundWorker1.ReportProgress(26)
                Try
                    ' Both branches write to the same backup subfolder, so a restore on either
                    ' Windows layout finds it under "\Apple Safari\Safari".
                    If Environment.OSVersion.Version.Major < 6 Then
                        Dim Safari As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Apple Computer\Safari"
                        My.Computer.FileSystem.CreateDirectory(txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Apple Safari\Safari")
                        My.Computer.FileSystem.CopyDirectory(Safari, txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Apple Safari\Safari", True)
                        BackgroundWorker1.ReportProgress(27)
                        BackgroundWorker1.ReportProgress(28)
                    Else
                        Dim Safari As String = Mid(Environment.SystemDirectory, 1, 3) + "Users\" + Environment.UserName + "\AppData\Roaming\Apple Computer\Safari"
                        My.Computer.FileSystem.CreateDirectory(txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Apple Safari\Safari")
                        My.Computer.FileSystem.CopyDirectory(Safari, txtSavePath.Text + "\Bookmarks Backup " + DateCurrent + "\Apple Safari\Safari", True)
                        BackgroundWorker1.ReportProgress(27)
                        BackgroundWorker1.ReportProgress(28)
                    End If
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(29)
                    BackgroundWorker1.ReportProgress(30)
                End Try
            End If
        Else
            ' A restore copies each backed-up folder over the live one with overwrite on. Files
            ' that exist only in the live folder are kept, except in the Firefox block, which
            ' deletes a profile first.
            If chkIE2.Checked = True Then
                BackgroundWorker1.ReportProgress(1)
                BackgroundWorker1.ReportProgress(31)
                Dim IEFavorites As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Favorites\"
                Try
                    My.Computer.FileSystem.CopyDirectory(txtRestorePath.Text + "\Internet Explorer\Favorites", IEFavorites, True)
                    BackgroundWorker1.ReportProgress(3)
                    BackgroundWorker1.ReportProgress(4)
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(5)
                    BackgroundWorker1.ReportProgress(6)
                End Try
            End If
            If chkFF2.Checked = True Then
                BackgroundWorker1.ReportProgress(7)
                BackgroundWorker1.ReportProgress(32)
                Try
                    Dim FFProfiles As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Mozilla\Firefox\Profiles"
                    ' The name of the first profile folder is saved; that folder is then deleted
                    ' with all its contents, the backed-up Profiles tree is copied in, and the
                    ' first listed folder is renamed to the saved name. If Profiles has no
                    ' subfolders, index 0 throws before anything is deleted, and the failure pair
                    ' 11 and 12 is reported.
                    Dim FFProfileDir As String = My.Computer.FileSystem.GetDirectories(FFProfiles)(0)
                    Dim FFProfileName As String = My.Computer.FileSystem.GetDirectoryInfo(FFProfileDir).Name
                    ' The folder deleted is whichever entry GetDirectories lists first at this
                    ' call.
                    My.Computer.FileSystem.DeleteDirectory(My.Computer.FileSystem.GetDirectories(FFProfiles)(0), FileIO.DeleteDirectoryOption.DeleteAllContents)
                    My.Computer.FileSystem.CopyDirectory(txtRestorePath.Text + "\Mozilla Firefox\Profiles", FFProfiles, True)
                    ' After the copy, the first listed folder may be a restored one; renaming it
                    ' gives it the deleted profile's name. Any exception from the rename is
                    ' discarded, and the step still reports success with 9 and 10.
                    Try
                        My.Computer.FileSystem.RenameDirectory(My.Computer.FileSystem.GetDirectories(FFProfiles)(0), FFProfileName)
                    Catch
                    End Try
                    BackgroundWorker1.ReportProgress(9)
                    BackgroundWorker1.ReportProgress(10)
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(11)
                    BackgroundWorker1.ReportProgress(12)
                End Try
            End If
            If chkGC2.Checked = True Then
                BackgroundWorker1.ReportProgress(13)
                BackgroundWorker1.ReportProgress(33)
                Try
                    Dim GoogleChrome As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Local Settings\Application Data\Google\Chrome\User Data\Default"
                    ' Backup and restore use the same Chrome Default path. Nothing is deleted
                    ' first, so the copy merges into the existing folder.
                    My.Computer.FileSystem.CopyDirectory(txtRestorePath.Text + "\Google Chrome\Default", GoogleChrome, True)
                    BackgroundWorker1.ReportProgress(15)
                    BackgroundWorker1.ReportProgress(16)
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(17)
                    BackgroundWorker1.ReportProgress(18)
                End Try
            End If
            If chkOpera2.Checked = True Then
                BackgroundWorker1.ReportProgress(19)
                BackgroundWorker1.ReportProgress(34)
                Try
                    Dim Opera As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Opera\Opera"
                    My.Computer.FileSystem.CopyDirectory(txtRestorePath.Text + "\Opera", Opera, True)
                    BackgroundWorker1.ReportProgress(21)
                    BackgroundWorker1.ReportProgress(22)
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(23)
                    BackgroundWorker1.ReportProgress(24)
                End Try
            End If
            If chkSafari2.Checked = True Then
                BackgroundWorker1.ReportProgress(25)
                BackgroundWorker1.ReportProgress(35)
                Try
                    ' The same version test as in the backup branch picks the live Safari folder;
                    ' the source subfolder is the same for both layouts.
                    If Environment.OSVersion.Version.Major < 6 Then
                        Dim Safari As String = Mid(Environment.SystemDirectory, 1, 3) + "Documents and Settings\" + Environment.UserName + "\Application Data\Apple Computer\Safari"
                        My.Computer.FileSystem.CopyDirectory(txtRestorePath.Text + "\Apple Safari\Safari", Safari, True)
                        BackgroundWorker1.ReportProgress(27)
                        BackgroundWorker1.ReportProgress(28)
                    Else
                        Dim Safari As String = Mid(Environment.SystemDirectory, 1, 3) + "Users\" + Environment.UserName + "\AppData\Roaming\Apple Computer\Safari"
                        My.Computer.FileSystem.CopyDirectory(txtRestorePath.Text + "\Apple Safari\Safari", Safari, True)
                        BackgroundWorker1.ReportProgress(27)
                        BackgroundWorker1.ReportProgress(28)
                    End If
                Catch Er As Exception
                    BackgroundWorker1.ReportProgress(29)
                    BackgroundWorker1.ReportProgress(30)
                End Try
            End If
        End If
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' ProgressPercentage carries a step code, not a percent. It is stored before
        ' frmProgress.Report is called. This handler runs on the UI thread.
        StepCode = e.ProgressPercentage
        frmProgress.Report()
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs after DoWork ends, whether it finished or threw. A throw, such as a backup folder that
        ' cannot be created, is shown as an error instead of the completion message.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation, "Error")
            frmProgress.Close()
        Else
            ' Failures for single browsers are caught in DoWork, so a run where some browsers
            ' failed still ends here. Those failures show only through the step codes already
            ' reported.
            frmProgress.Completed()
        End If
    End Sub
End Class
