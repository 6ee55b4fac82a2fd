' Shows per-browser progress for a backup or restore run, driven entirely by state held on
' frmMain. On load, the form reads ProcType and the browser checkboxes to set its title and mark
' each browser as pending or not. During the run, the caller stores a step code in
' frmMain.StepCode and then calls Report, which updates one icon or label. Completed ends the run
' with a message and closes the form.
Option Explicit On 
Public Class frmProgress

    Private Sub frmProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If ProcType is neither "Backup" nor "Restore", the title set in the designer stays.
        If frmMain.ProcType = "Backup" Then
            Me.Text = "Backup Progress"
        ElseIf frmMain.ProcType = "Restore" Then
            Me.Text = "Restore Progress"
        End If
        ' Each browser has two checkboxes, and checking either one marks it as pending; "-" marks
        ' a browser that is not part of this run.
        If frmMain.chkIE.Checked Or frmMain.chkIE2.Checked Then
            Label1.Text = "Pending"
        Else
            Label1.Text = "-"
        End If
        If frmMain.chkFF.Checked Or frmMain.chkFF2.Checked Then
            Label2.Text = "Pending"
        Else
            Label2.Text = "-"
        End If
        If frmMain.chkGC.Checked Or frmMain.chkGC2.Checked Then
            Label3.Text = "Pending"
        Else
            Label3.Text = "-"
        End If
        If frmMain.chkOpera.Checked Or frmMain.chkOpera2.Checked Then
            Label4.Text = "Pending"
        Else
            Label4.Text = "-"
        End If
        If frmMain.chkSafari.Checked Or frmMain.chkSafari2.Checked Then
            Label5.Text = "Pending"
        Else
            Label5.Text = "-"
        End If
    End Sub

    Public Sub Completed()
        ' With any other ProcType, no message appears, but the form still closes.
        If frmMain.ProcType = "Backup" Then
            MsgBox("Your bookmarks has been backed up successfully!", MsgBoxStyle.Information + vbOKOnly, "Congratulations")
        ElseIf frmMain.ProcType = "Restore" Then
            MsgBox("Your bookmarks has been restored successfully!", MsgBoxStyle.Information + vbOKOnly, "Congratulations")
        End If
        ' MsgBox is modal, so the form closes only after the user dismisses the message.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the step in frmMain.StepCode. Codes 1 to 30 come in blocks of six per browser,
    ''' in the order IE, Firefox, Chrome, Opera, Safari. Each code sets only the icon or only the
    ''' text, so a caller sends both codes of a pair. Any other value changes nothing but still
    ''' repaints.
    ''' </summary>
    Public Sub Report()
        ' StepCode is read when Report is called, so the caller must set it first. For example,
        ' Firefox success is 9 then 10: the second block (7–12) at offsets three and four.
        Select Case frmMain.StepCode
            Case 1
                IEProgress.Image = My.Resources.Loading
            Case 2
                Label1.Text = "Backing Up Internet Explorer..."
            Case 3
                IEProgress.Image = My.Resources.Ready
            Case 4
                Label1.Text = "Success!"
            Case 5
                IEProgress.Image = My.Resources.Problem
            Case 6
                Label1.Text = "An Error Occured"
            Case 7
                FFProgress.Image = My.Resources.Loading
            Case 8
                Label2.Text = "Backing Up Mozilla Firefox..."
            Case 9
                FFProgress.Image = My.Resources.Ready
            Case 10
                Label2.Text = "Success!"
            Case 11
                FFProgress.Image = My.Resources.Problem
            Case 12
                Label2.Text = "An Error Occured"
            Case 13
                ChromeProgress.Image = My.Resources.Loading
            Case 14
                Label3.Text = "Backing Up Google Chrome..."
            Case 15
                ChromeProgress.Image = My.Resources.Ready
            Case 16
                Label3.Text = "Success!"
            Case 17
                ChromeProgress.Image = My.Resources.Problem
            Case 18
                Label3.Text = "An Error Occured"
            Case 19
                OperaProgress.Image = My.Resources.Loading
            Case 20
                Label4.Text = "Backing Up Opera..."
            Case 21
                OperaProgress.Image = My.Resources.Ready
            Case 22
                Label4.Text = "Success!"
            Case 23
                OperaProgress.Image = My.Resources.Problem
            Case 24
                Label4.Text = "An Error Occured"
            Case 25
                SafariProgress.Image = My.Resources.Loading
            Case 26
                Label5.Text = "Backing Up Safari..."
            Case 27
                SafariProgress.Image = My.Resources.Ready
            Case 28
                Label5.Text = "Success!"
            ' In the Safari block, the error text is code 29 and the icon is code 30, the reverse
            ' of the order in the other blocks.
            Case 29
                Label5.Text = "An Error Occured"
            Case 30
                SafariProgress.Image = My.Resources.Problem
            ' Codes 31–35 change only the text to a restore message, one per browser in block
            ' order; icons still come from codes 1–30.
            Case 31
                Label1.Text = "Restoring Internet Explorer..."
            Case 32
                Label2.Text = "Restoring Mozilla Firefox..."
            Case 33
                Label3.Text = "Restoring Google Chrome..."
            Case 34
                Label4.Text = "Restoring Opera..."
            Case 35
                Label5.Text = "Restoring Safari..."
        End Select
        ' Refresh redraws at once, so each step shows even while the calling code keeps the UI
        ' thread busy.
        Me.Refresh()
    End Sub

End Class
