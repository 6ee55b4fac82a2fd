Public Class MainWindowTests

    <Fact>
    Public Sub StartEnablesTheBackupBoxOfEachBrowserWhoseFolderExists()
        NewWorkDir()
        Dim user As String = Environment.UserName
        Directory.CreateDirectory("Documents and Settings\" + user + "\Application Data\Mozilla\Firefox\Profiles")
        Directory.CreateDirectory("Documents and Settings\" + user + "\Local Settings\Application Data\Google\Chrome\User Data\Default")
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
                           modal = TypeOf f Is Bookmarks_Backup.frmAbout
                           CType(f, Bookmarks_Backup.frmAbout).cmdOK.PerformClick()
                       End Sub)
        Assert.True(modal)
        Assert.Equal({"About Bookmarks Backup"}, seen)
        Assert.False(Application.OpenForms.OfType(Of Bookmarks_Backup.frmAbout).Any())
    End Sub
End Class
