<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkGC = New System.Windows.Forms.CheckBox
        Me.chkIE = New System.Windows.Forms.CheckBox
        Me.chkFF = New System.Windows.Forms.CheckBox
        Me.chkSafari = New System.Windows.Forms.CheckBox
        Me.chkOpera = New System.Windows.Forms.CheckBox
        Me.cmdBackup = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.txtSavePath = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdRestore = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkGC2 = New System.Windows.Forms.CheckBox
        Me.chkIE2 = New System.Windows.Forms.CheckBox
        Me.chkSafari2 = New System.Windows.Forms.CheckBox
        Me.chkOpera2 = New System.Windows.Forms.CheckBox
        Me.chkFF2 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmdLocate = New System.Windows.Forms.Button
        Me.txtRestorePath = New System.Windows.Forms.TextBox
        Me.Browse = New System.Windows.Forms.FolderBrowserDialog
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Progress = New System.Windows.Forms.Timer(Me.components)
        Me.IEBS = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.cmdBackup)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 194)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Backup"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkGC)
        Me.GroupBox5.Controls.Add(Me.chkIE)
        Me.GroupBox5.Controls.Add(Me.chkFF)
        Me.GroupBox5.Controls.Add(Me.chkSafari)
        Me.GroupBox5.Controls.Add(Me.chkOpera)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(437, 49)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Select Browser(s)"
        '
        'chkGC
        '
        Me.chkGC.AutoSize = True
        Me.chkGC.Location = New System.Drawing.Point(213, 19)
        Me.chkGC.Name = "chkGC"
        Me.chkGC.Size = New System.Drawing.Size(99, 17)
        Me.chkGC.TabIndex = 2
        Me.chkGC.Text = "Google Chrome"
        Me.chkGC.UseVisualStyleBackColor = True
        '
        'chkIE
        '
        Me.chkIE.AutoSize = True
        Me.chkIE.Location = New System.Drawing.Point(6, 19)
        Me.chkIE.Name = "chkIE"
        Me.chkIE.Size = New System.Drawing.Size(103, 17)
        Me.chkIE.TabIndex = 0
        Me.chkIE.Text = "Internet Explorer"
        Me.chkIE.UseVisualStyleBackColor = True
        '
        'chkFF
        '
        Me.chkFF.AutoSize = True
        Me.chkFF.Location = New System.Drawing.Point(115, 19)
        Me.chkFF.Name = "chkFF"
        Me.chkFF.Size = New System.Drawing.Size(92, 17)
        Me.chkFF.TabIndex = 1
        Me.chkFF.Text = "Mozilla Firefox"
        Me.chkFF.UseVisualStyleBackColor = True
        '
        'chkSafari
        '
        Me.chkSafari.AutoSize = True
        Me.chkSafari.Location = New System.Drawing.Point(379, 19)
        Me.chkSafari.Name = "chkSafari"
        Me.chkSafari.Size = New System.Drawing.Size(53, 17)
        Me.chkSafari.TabIndex = 4
        Me.chkSafari.Text = "Safari"
        Me.chkSafari.UseVisualStyleBackColor = True
        '
        'chkOpera
        '
        Me.chkOpera.AutoSize = True
        Me.chkOpera.Location = New System.Drawing.Point(318, 19)
        Me.chkOpera.Name = "chkOpera"
        Me.chkOpera.Size = New System.Drawing.Size(55, 17)
        Me.chkOpera.TabIndex = 3
        Me.chkOpera.Text = "Opera"
        Me.chkOpera.UseVisualStyleBackColor = True
        '
        'cmdBackup
        '
        Me.cmdBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdBackup.Location = New System.Drawing.Point(6, 131)
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.Size = New System.Drawing.Size(437, 55)
        Me.cmdBackup.TabIndex = 2
        Me.cmdBackup.Text = "Backup"
        Me.cmdBackup.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdBrowse)
        Me.GroupBox2.Controls.Add(Me.txtSavePath)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 74)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(437, 51)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Select Backup Folder"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(355, 18)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(75, 23)
        Me.cmdBrowse.TabIndex = 2
        Me.cmdBrowse.Text = "&Browse..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'txtSavePath
        '
        Me.txtSavePath.Location = New System.Drawing.Point(6, 20)
        Me.txtSavePath.Name = "txtSavePath"
        Me.txtSavePath.Size = New System.Drawing.Size(344, 20)
        Me.txtSavePath.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdRestore)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 212)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(448, 189)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Restore"
        '
        'cmdRestore
        '
        Me.cmdRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdRestore.Location = New System.Drawing.Point(6, 126)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(436, 55)
        Me.cmdRestore.TabIndex = 2
        Me.cmdRestore.Text = "Restore"
        Me.cmdRestore.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkGC2)
        Me.GroupBox6.Controls.Add(Me.chkIE2)
        Me.GroupBox6.Controls.Add(Me.chkSafari2)
        Me.GroupBox6.Controls.Add(Me.chkOpera2)
        Me.GroupBox6.Controls.Add(Me.chkFF2)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(430, 44)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Select Browser(s)"
        '
        'chkGC2
        '
        Me.chkGC2.AutoSize = True
        Me.chkGC2.Location = New System.Drawing.Point(205, 19)
        Me.chkGC2.Name = "chkGC2"
        Me.chkGC2.Size = New System.Drawing.Size(99, 17)
        Me.chkGC2.TabIndex = 2
        Me.chkGC2.Text = "Google Chrome"
        Me.chkGC2.UseVisualStyleBackColor = True
        '
        'chkIE2
        '
        Me.chkIE2.AutoSize = True
        Me.chkIE2.Location = New System.Drawing.Point(6, 19)
        Me.chkIE2.Name = "chkIE2"
        Me.chkIE2.Size = New System.Drawing.Size(103, 17)
        Me.chkIE2.TabIndex = 0
        Me.chkIE2.Text = "Internet Explorer"
        Me.chkIE2.UseVisualStyleBackColor = True
        '
        'chkSafari2
        '
        Me.chkSafari2.AutoSize = True
        Me.chkSafari2.Location = New System.Drawing.Point(371, 19)
        Me.chkSafari2.Name = "chkSafari2"
        Me.chkSafari2.Size = New System.Drawing.Size(53, 17)
        Me.chkSafari2.TabIndex = 4
        Me.chkSafari2.Text = "Safari"
        Me.chkSafari2.UseVisualStyleBackColor = True
        '
        'chkOpera2
        '
        Me.chkOpera2.AutoSize = True
        Me.chkOpera2.Location = New System.Drawing.Point(310, 19)
        Me.chkOpera2.Name = "chkOpera2"
        Me.chkOpera2.Size = New System.Drawing.Size(55, 17)
        Me.chkOpera2.TabIndex = 3
        Me.chkOpera2.Text = "Opera"
        Me.chkOpera2.UseVisualStyleBackColor = True
        '
        'chkFF2
        '
        Me.chkFF2.AutoSize = True
        Me.chkFF2.Location = New System.Drawing.Point(114, 19)
        Me.chkFF2.Name = "chkFF2"
        Me.chkFF2.Size = New System.Drawing.Size(92, 17)
        Me.chkFF2.TabIndex = 1
        Me.chkFF2.Text = "Mozilla Firefox"
        Me.chkFF2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmdLocate)
        Me.GroupBox4.Controls.Add(Me.txtRestorePath)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 69)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(436, 51)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Select Restore Folder"
        '
        'cmdLocate
        '
        Me.cmdLocate.Location = New System.Drawing.Point(355, 17)
        Me.cmdLocate.Name = "cmdLocate"
        Me.cmdLocate.Size = New System.Drawing.Size(75, 23)
        Me.cmdLocate.TabIndex = 2
        Me.cmdLocate.Text = "&Locate..."
        Me.cmdLocate.UseVisualStyleBackColor = True
        '
        'txtRestorePath
        '
        Me.txtRestorePath.Location = New System.Drawing.Point(6, 19)
        Me.txtRestorePath.Name = "txtRestorePath"
        Me.txtRestorePath.Size = New System.Drawing.Size(343, 20)
        Me.txtRestorePath.TabIndex = 1
        '
        'cmdAbout
        '
        Me.cmdAbout.Location = New System.Drawing.Point(303, 407)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(75, 40)
        Me.cmdAbout.TabIndex = 3
        Me.cmdAbout.Text = "&About"
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(384, 407)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 40)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 434)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(92, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.toolmaker.example"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 458)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bookmarks Backup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIE As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents txtSavePath As System.Windows.Forms.TextBox
    Friend WithEvents chkSafari As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpera As System.Windows.Forms.CheckBox
    Friend WithEvents chkFF As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRestorePath As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSafari2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdLocate As System.Windows.Forms.Button
    Friend WithEvents chkFF2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpera2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIE2 As System.Windows.Forms.CheckBox
    Friend WithEvents Browse As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBackup As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdRestore As System.Windows.Forms.Button
    Friend WithEvents chkGC As System.Windows.Forms.CheckBox
    Friend WithEvents chkGC2 As System.Windows.Forms.CheckBox
    Friend WithEvents Progress As System.Windows.Forms.Timer
    Friend WithEvents IEBS As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

End Class
