<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own default forms as a user does: answers the modal forms that a click
''' opens and pumps messages until the job is done.
''' </summary>
Friend Module Ui

    Public ReadOnly Property Forms As Bookmarks_Backup.My.MyProject.MyForms
        Get
            Return Bookmarks_Backup.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' A new empty working directory, where frmMain looks for the browser folders under Mono.
    ''' </summary>
    Public Function NewWorkDir() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Environment.CurrentDirectory = dir
        Return dir
    End Function

    Public ReadOnly Property Home As String = "Documents and Settings\" + Environment.UserName
    Public ReadOnly Property FFProfiles As String = Home + "\Application Data\Mozilla\Firefox\Profiles"
    Public ReadOnly Property ChromeDefault As String = Home + "\Local Settings\Application Data\Google\Chrome\User Data\Default"
    Public ReadOnly Property OperaFolder As String = Home + "\Application Data\Opera\Opera"

    ''' <summary>
    ''' Creates folder, relative to the working directory, holding one file with text; returns
    ''' that file's path.
    ''' </summary>
    Public Function Sample(folder As String, file As String, text As String) As String
        Directory.CreateDirectory(folder)
        IO.File.WriteAllText(Path.Combine(folder, file), text)
        Return Path.Combine(folder, file)
    End Function

    ''' <summary>
    ''' Shows a fresh default frmMain, so that its Load reads the current working directory.
    ''' </summary>
    Public Function NewMain() As frmMain
        Forms.frmMain = Nothing
        Forms.frmMain.Show()
        Return Forms.frmMain
    End Function

    ''' <summary>
    ''' Runs click, hands each modal form that opens to answer once, and pumps until done holds.
    ''' Returns the captions of the modal forms in the order they opened. A form still open 5 s
    ''' after its answer is cancelled and listed as "stuck: caption".
    ''' </summary>
    Public Function Run(click As Action, answer As Action(Of Form), Optional done As Func(Of Boolean) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New Dictionary(Of Form, Date)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not f.Modal Then Continue For
                    If Not answered.ContainsKey(f) Then
                        answered(f) = Now
                        seen.Add(f.Text)
                        answer(f)
                    ElseIf Now - answered(f) > TimeSpan.FromSeconds(5) Then
                        answered(f) = Date.MaxValue.AddDays(-1)
                        seen.Add("stuck: " + f.Text)
                        f.DialogResult = DialogResult.Cancel
                    End If
                Next
            End Sub
        timer.Start()
        click()
        If done IsNot Nothing Then PumpUntil(done)
        timer.Stop()
        Return seen
    End Function

    ''' <summary>
    ''' Pumps messages until done holds, for 20 s at most.
    ''' </summary>
    Public Sub PumpUntil(done As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(20)
        While Not done() AndAlso Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Module
