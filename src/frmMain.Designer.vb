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
        Me.txtFolderInput = New System.Windows.Forms.TextBox()
        Me.btnFolderInput = New System.Windows.Forms.Button()
        Me.btnFileOutput = New System.Windows.Forms.Button()
        Me.txtFileOutput = New System.Windows.Forms.TextBox()
        Me.btnBuildTCXFile = New System.Windows.Forms.Button()
        Me.cmbActivitySport = New System.Windows.Forms.ComboBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnCheckTCXFile = New System.Windows.Forms.Button()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.grpUserProfile = New System.Windows.Forms.GroupBox()
        Me.lblHRInfo = New System.Windows.Forms.Label()
        Me.chkUseAvgHR = New System.Windows.Forms.CheckBox()
        Me.txtMaxBPMHR = New System.Windows.Forms.TextBox()
        Me.lblMaxBPMHR = New System.Windows.Forms.Label()
        Me.txtAvgBPMHR = New System.Windows.Forms.TextBox()
        Me.lblAvgBPM = New System.Windows.Forms.Label()
        Me.txtSex = New System.Windows.Forms.TextBox()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.btnSaveUserProfile = New System.Windows.Forms.Button()
        Me.txtWeightLbs = New System.Windows.Forms.TextBox()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.grpUnitProfile = New System.Windows.Forms.GroupBox()
        Me.txtUnitLapTrigger = New System.Windows.Forms.TextBox()
        Me.lblUnitLapTrigger = New System.Windows.Forms.Label()
        Me.btnSaveUnitProfile = New System.Windows.Forms.Button()
        Me.txtUnitID = New System.Windows.Forms.TextBox()
        Me.lblUnitID = New System.Windows.Forms.Label()
        Me.txtUnitModel = New System.Windows.Forms.TextBox()
        Me.lblUnitModel = New System.Windows.Forms.Label()
        Me.grpAppSettings = New System.Windows.Forms.GroupBox()
        Me.btnSaveAppSettings = New System.Windows.Forms.Button()
        Me.txtLogFile = New System.Windows.Forms.TextBox()
        Me.lblLogFile = New System.Windows.Forms.Label()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblSourceFolder = New System.Windows.Forms.Label()
        Me.lblOutputFile = New System.Windows.Forms.Label()
        Me.grpUserProfile.SuspendLayout()
        Me.grpUnitProfile.SuspendLayout()
        Me.grpAppSettings.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFolderInput
        '
        Me.txtFolderInput.Location = New System.Drawing.Point(146, 43)
        Me.txtFolderInput.Name = "txtFolderInput"
        Me.txtFolderInput.Size = New System.Drawing.Size(553, 20)
        Me.txtFolderInput.TabIndex = 0
        Me.txtFolderInput.Text = "C:\"
        '
        'btnFolderInput
        '
        Me.btnFolderInput.Location = New System.Drawing.Point(123, 43)
        Me.btnFolderInput.Name = "btnFolderInput"
        Me.btnFolderInput.Size = New System.Drawing.Size(25, 20)
        Me.btnFolderInput.TabIndex = 1
        Me.btnFolderInput.Text = "..."
        Me.btnFolderInput.UseVisualStyleBackColor = True
        '
        'btnFileOutput
        '
        Me.btnFileOutput.Location = New System.Drawing.Point(123, 85)
        Me.btnFileOutput.Name = "btnFileOutput"
        Me.btnFileOutput.Size = New System.Drawing.Size(25, 20)
        Me.btnFileOutput.TabIndex = 3
        Me.btnFileOutput.Text = "..."
        Me.btnFileOutput.UseVisualStyleBackColor = True
        '
        'txtFileOutput
        '
        Me.txtFileOutput.Location = New System.Drawing.Point(146, 86)
        Me.txtFileOutput.Name = "txtFileOutput"
        Me.txtFileOutput.Size = New System.Drawing.Size(553, 20)
        Me.txtFileOutput.TabIndex = 2
        Me.txtFileOutput.Text = "C:\MyWorkout.ctx"
        '
        'btnBuildTCXFile
        '
        Me.btnBuildTCXFile.Location = New System.Drawing.Point(51, 171)
        Me.btnBuildTCXFile.Name = "btnBuildTCXFile"
        Me.btnBuildTCXFile.Size = New System.Drawing.Size(97, 23)
        Me.btnBuildTCXFile.TabIndex = 4
        Me.btnBuildTCXFile.Text = "Build TCX File"
        Me.btnBuildTCXFile.UseVisualStyleBackColor = True
        '
        'cmbActivitySport
        '
        Me.cmbActivitySport.FormattingEnabled = True
        Me.cmbActivitySport.Items.AddRange(New Object() {"Biking", "Running"})
        Me.cmbActivitySport.Location = New System.Drawing.Point(51, 129)
        Me.cmbActivitySport.Name = "cmbActivitySport"
        Me.cmbActivitySport.Size = New System.Drawing.Size(195, 21)
        Me.cmbActivitySport.TabIndex = 5
        Me.cmbActivitySport.Text = "Activity Sport"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(51, 229)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(97, 23)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnCheckTCXFile
        '
        Me.btnCheckTCXFile.Location = New System.Drawing.Point(51, 200)
        Me.btnCheckTCXFile.Name = "btnCheckTCXFile"
        Me.btnCheckTCXFile.Size = New System.Drawing.Size(97, 23)
        Me.btnCheckTCXFile.TabIndex = 7
        Me.btnCheckTCXFile.Text = "Check TCX File"
        Me.btnCheckTCXFile.UseVisualStyleBackColor = True
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(94, 29)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(100, 20)
        Me.txtAge.TabIndex = 8
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.Location = New System.Drawing.Point(13, 32)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(29, 13)
        Me.lblAge.TabIndex = 9
        Me.lblAge.Text = "Age:"
        '
        'grpUserProfile
        '
        Me.grpUserProfile.Controls.Add(Me.lblHRInfo)
        Me.grpUserProfile.Controls.Add(Me.chkUseAvgHR)
        Me.grpUserProfile.Controls.Add(Me.txtMaxBPMHR)
        Me.grpUserProfile.Controls.Add(Me.lblMaxBPMHR)
        Me.grpUserProfile.Controls.Add(Me.txtAvgBPMHR)
        Me.grpUserProfile.Controls.Add(Me.lblAvgBPM)
        Me.grpUserProfile.Controls.Add(Me.txtSex)
        Me.grpUserProfile.Controls.Add(Me.lblSex)
        Me.grpUserProfile.Controls.Add(Me.btnSaveUserProfile)
        Me.grpUserProfile.Controls.Add(Me.txtWeightLbs)
        Me.grpUserProfile.Controls.Add(Me.lblWeight)
        Me.grpUserProfile.Controls.Add(Me.txtAge)
        Me.grpUserProfile.Controls.Add(Me.lblAge)
        Me.grpUserProfile.Location = New System.Drawing.Point(299, 129)
        Me.grpUserProfile.Name = "grpUserProfile"
        Me.grpUserProfile.Size = New System.Drawing.Size(400, 190)
        Me.grpUserProfile.TabIndex = 10
        Me.grpUserProfile.TabStop = False
        Me.grpUserProfile.Text = "User Profile"
        '
        'lblHRInfo
        '
        Me.lblHRInfo.AutoSize = True
        Me.lblHRInfo.Location = New System.Drawing.Point(209, 109)
        Me.lblHRInfo.Name = "lblHRInfo"
        Me.lblHRInfo.Size = New System.Drawing.Size(160, 65)
        Me.lblHRInfo.TabIndex = 21
        Me.lblHRInfo.Text = "Note: average and max" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "heart rate for your workout," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "not your max heart rate." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is used " & _
    "to calculate calories" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "expended." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'chkUseAvgHR
        '
        Me.chkUseAvgHR.AutoSize = True
        Me.chkUseAvgHR.Checked = True
        Me.chkUseAvgHR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseAvgHR.Location = New System.Drawing.Point(13, 113)
        Me.chkUseAvgHR.Name = "chkUseAvgHR"
        Me.chkUseAvgHR.Size = New System.Drawing.Size(154, 17)
        Me.chkUseAvgHR.TabIndex = 20
        Me.chkUseAvgHR.Text = "Use Avg HR if no HR Data"
        Me.chkUseAvgHR.UseVisualStyleBackColor = True
        '
        'txtMaxBPMHR
        '
        Me.txtMaxBPMHR.Location = New System.Drawing.Point(94, 161)
        Me.txtMaxBPMHR.Name = "txtMaxBPMHR"
        Me.txtMaxBPMHR.Size = New System.Drawing.Size(100, 20)
        Me.txtMaxBPMHR.TabIndex = 18
        '
        'lblMaxBPMHR
        '
        Me.lblMaxBPMHR.AutoSize = True
        Me.lblMaxBPMHR.Location = New System.Drawing.Point(13, 164)
        Me.lblMaxBPMHR.Name = "lblMaxBPMHR"
        Me.lblMaxBPMHR.Size = New System.Drawing.Size(75, 13)
        Me.lblMaxBPMHR.TabIndex = 19
        Me.lblMaxBPMHR.Text = "Max BPM HR:"
        '
        'txtAvgBPMHR
        '
        Me.txtAvgBPMHR.Location = New System.Drawing.Point(94, 136)
        Me.txtAvgBPMHR.Name = "txtAvgBPMHR"
        Me.txtAvgBPMHR.Size = New System.Drawing.Size(100, 20)
        Me.txtAvgBPMHR.TabIndex = 16
        '
        'lblAvgBPM
        '
        Me.lblAvgBPM.AutoSize = True
        Me.lblAvgBPM.Location = New System.Drawing.Point(12, 139)
        Me.lblAvgBPM.Name = "lblAvgBPM"
        Me.lblAvgBPM.Size = New System.Drawing.Size(74, 13)
        Me.lblAvgBPM.TabIndex = 17
        Me.lblAvgBPM.Text = "Avg BPM HR:"
        '
        'txtSex
        '
        Me.txtSex.Location = New System.Drawing.Point(94, 87)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.Size = New System.Drawing.Size(100, 20)
        Me.txtSex.TabIndex = 13
        '
        'lblSex
        '
        Me.lblSex.AutoSize = True
        Me.lblSex.Location = New System.Drawing.Point(12, 90)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(28, 13)
        Me.lblSex.TabIndex = 14
        Me.lblSex.Text = "Sex:"
        '
        'btnSaveUserProfile
        '
        Me.btnSaveUserProfile.Location = New System.Drawing.Point(209, 27)
        Me.btnSaveUserProfile.Name = "btnSaveUserProfile"
        Me.btnSaveUserProfile.Size = New System.Drawing.Size(108, 23)
        Me.btnSaveUserProfile.TabIndex = 12
        Me.btnSaveUserProfile.Text = "Save User Profile"
        Me.btnSaveUserProfile.UseVisualStyleBackColor = True
        '
        'txtWeightLbs
        '
        Me.txtWeightLbs.Location = New System.Drawing.Point(94, 58)
        Me.txtWeightLbs.Name = "txtWeightLbs"
        Me.txtWeightLbs.Size = New System.Drawing.Size(100, 20)
        Me.txtWeightLbs.TabIndex = 10
        '
        'lblWeight
        '
        Me.lblWeight.AutoSize = True
        Me.lblWeight.Location = New System.Drawing.Point(10, 61)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.Size = New System.Drawing.Size(69, 13)
        Me.lblWeight.TabIndex = 11
        Me.lblWeight.Text = "Weight (lbs) :"
        '
        'grpUnitProfile
        '
        Me.grpUnitProfile.Controls.Add(Me.txtUnitLapTrigger)
        Me.grpUnitProfile.Controls.Add(Me.lblUnitLapTrigger)
        Me.grpUnitProfile.Controls.Add(Me.btnSaveUnitProfile)
        Me.grpUnitProfile.Controls.Add(Me.txtUnitID)
        Me.grpUnitProfile.Controls.Add(Me.lblUnitID)
        Me.grpUnitProfile.Controls.Add(Me.txtUnitModel)
        Me.grpUnitProfile.Controls.Add(Me.lblUnitModel)
        Me.grpUnitProfile.Location = New System.Drawing.Point(299, 325)
        Me.grpUnitProfile.Name = "grpUnitProfile"
        Me.grpUnitProfile.Size = New System.Drawing.Size(400, 114)
        Me.grpUnitProfile.TabIndex = 11
        Me.grpUnitProfile.TabStop = False
        Me.grpUnitProfile.Text = "Unit Profile"
        '
        'txtUnitLapTrigger
        '
        Me.txtUnitLapTrigger.Location = New System.Drawing.Point(93, 84)
        Me.txtUnitLapTrigger.Name = "txtUnitLapTrigger"
        Me.txtUnitLapTrigger.Size = New System.Drawing.Size(100, 20)
        Me.txtUnitLapTrigger.TabIndex = 13
        '
        'lblUnitLapTrigger
        '
        Me.lblUnitLapTrigger.AutoSize = True
        Me.lblUnitLapTrigger.Location = New System.Drawing.Point(16, 87)
        Me.lblUnitLapTrigger.Name = "lblUnitLapTrigger"
        Me.lblUnitLapTrigger.Size = New System.Drawing.Size(64, 13)
        Me.lblUnitLapTrigger.TabIndex = 14
        Me.lblUnitLapTrigger.Text = "Lap Trigger:"
        '
        'btnSaveUnitProfile
        '
        Me.btnSaveUnitProfile.Location = New System.Drawing.Point(209, 27)
        Me.btnSaveUnitProfile.Name = "btnSaveUnitProfile"
        Me.btnSaveUnitProfile.Size = New System.Drawing.Size(108, 23)
        Me.btnSaveUnitProfile.TabIndex = 12
        Me.btnSaveUnitProfile.Text = "Save Unit Profile"
        Me.btnSaveUnitProfile.UseVisualStyleBackColor = True
        '
        'txtUnitID
        '
        Me.txtUnitID.Location = New System.Drawing.Point(93, 58)
        Me.txtUnitID.Name = "txtUnitID"
        Me.txtUnitID.Size = New System.Drawing.Size(100, 20)
        Me.txtUnitID.TabIndex = 10
        '
        'lblUnitID
        '
        Me.lblUnitID.AutoSize = True
        Me.lblUnitID.Location = New System.Drawing.Point(16, 61)
        Me.lblUnitID.Name = "lblUnitID"
        Me.lblUnitID.Size = New System.Drawing.Size(43, 13)
        Me.lblUnitID.TabIndex = 11
        Me.lblUnitID.Text = "Unit ID:"
        '
        'txtUnitModel
        '
        Me.txtUnitModel.Location = New System.Drawing.Point(93, 29)
        Me.txtUnitModel.Name = "txtUnitModel"
        Me.txtUnitModel.Size = New System.Drawing.Size(100, 20)
        Me.txtUnitModel.TabIndex = 8
        '
        'lblUnitModel
        '
        Me.lblUnitModel.AutoSize = True
        Me.lblUnitModel.Location = New System.Drawing.Point(16, 32)
        Me.lblUnitModel.Name = "lblUnitModel"
        Me.lblUnitModel.Size = New System.Drawing.Size(61, 13)
        Me.lblUnitModel.TabIndex = 9
        Me.lblUnitModel.Text = "Unit Model:"
        '
        'grpAppSettings
        '
        Me.grpAppSettings.Controls.Add(Me.btnSaveAppSettings)
        Me.grpAppSettings.Controls.Add(Me.txtLogFile)
        Me.grpAppSettings.Controls.Add(Me.lblLogFile)
        Me.grpAppSettings.Enabled = False
        Me.grpAppSettings.Location = New System.Drawing.Point(299, 463)
        Me.grpAppSettings.Name = "grpAppSettings"
        Me.grpAppSettings.Size = New System.Drawing.Size(400, 90)
        Me.grpAppSettings.TabIndex = 12
        Me.grpAppSettings.TabStop = False
        Me.grpAppSettings.Text = "App Settings"
        Me.grpAppSettings.Visible = False
        '
        'btnSaveAppSettings
        '
        Me.btnSaveAppSettings.Location = New System.Drawing.Point(209, 27)
        Me.btnSaveAppSettings.Name = "btnSaveAppSettings"
        Me.btnSaveAppSettings.Size = New System.Drawing.Size(108, 23)
        Me.btnSaveAppSettings.TabIndex = 12
        Me.btnSaveAppSettings.Text = "Save App Settings"
        Me.btnSaveAppSettings.UseVisualStyleBackColor = True
        '
        'txtLogFile
        '
        Me.txtLogFile.Location = New System.Drawing.Point(93, 29)
        Me.txtLogFile.Name = "txtLogFile"
        Me.txtLogFile.Size = New System.Drawing.Size(100, 20)
        Me.txtLogFile.TabIndex = 8
        '
        'lblLogFile
        '
        Me.lblLogFile.AutoSize = True
        Me.lblLogFile.Location = New System.Drawing.Point(16, 32)
        Me.lblLogFile.Name = "lblLogFile"
        Me.lblLogFile.Size = New System.Drawing.Size(47, 13)
        Me.lblLogFile.TabIndex = 9
        Me.lblLogFile.Text = "Log File:"
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(783, 24)
        Me.mnuMain.TabIndex = 13
        Me.mnuMain.Text = "MenuStrip1"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'lblSourceFolder
        '
        Me.lblSourceFolder.AutoSize = True
        Me.lblSourceFolder.Location = New System.Drawing.Point(48, 46)
        Me.lblSourceFolder.Name = "lblSourceFolder"
        Me.lblSourceFolder.Size = New System.Drawing.Size(73, 13)
        Me.lblSourceFolder.TabIndex = 14
        Me.lblSourceFolder.Text = "Source Folder"
        '
        'lblOutputFile
        '
        Me.lblOutputFile.AutoSize = True
        Me.lblOutputFile.Location = New System.Drawing.Point(48, 89)
        Me.lblOutputFile.Name = "lblOutputFile"
        Me.lblOutputFile.Size = New System.Drawing.Size(58, 13)
        Me.lblOutputFile.TabIndex = 15
        Me.lblOutputFile.Text = "Output File"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 565)
        Me.Controls.Add(Me.lblOutputFile)
        Me.Controls.Add(Me.lblSourceFolder)
        Me.Controls.Add(Me.grpAppSettings)
        Me.Controls.Add(Me.grpUnitProfile)
        Me.Controls.Add(Me.grpUserProfile)
        Me.Controls.Add(Me.btnCheckTCXFile)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.cmbActivitySport)
        Me.Controls.Add(Me.btnBuildTCXFile)
        Me.Controls.Add(Me.btnFileOutput)
        Me.Controls.Add(Me.txtFileOutput)
        Me.Controls.Add(Me.btnFolderInput)
        Me.Controls.Add(Me.txtFolderInput)
        Me.Controls.Add(Me.mnuMain)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "TCX Builder"
        Me.grpUserProfile.ResumeLayout(False)
        Me.grpUserProfile.PerformLayout()
        Me.grpUnitProfile.ResumeLayout(False)
        Me.grpUnitProfile.PerformLayout()
        Me.grpAppSettings.ResumeLayout(False)
        Me.grpAppSettings.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFolderInput As System.Windows.Forms.TextBox
    Friend WithEvents btnFolderInput As System.Windows.Forms.Button
    Friend WithEvents btnFileOutput As System.Windows.Forms.Button
    Friend WithEvents txtFileOutput As System.Windows.Forms.TextBox
    Friend WithEvents btnBuildTCXFile As System.Windows.Forms.Button
    Friend WithEvents cmbActivitySport As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnCheckTCXFile As System.Windows.Forms.Button
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents lblAge As System.Windows.Forms.Label
    Friend WithEvents grpUserProfile As System.Windows.Forms.GroupBox
    Friend WithEvents txtWeightLbs As System.Windows.Forms.TextBox
    Friend WithEvents lblWeight As System.Windows.Forms.Label
    Friend WithEvents btnSaveUserProfile As System.Windows.Forms.Button
    Friend WithEvents grpUnitProfile As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveUnitProfile As System.Windows.Forms.Button
    Friend WithEvents txtUnitID As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitID As System.Windows.Forms.Label
    Friend WithEvents txtUnitModel As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitModel As System.Windows.Forms.Label
    Friend WithEvents txtSex As System.Windows.Forms.TextBox
    Friend WithEvents lblSex As System.Windows.Forms.Label
    Friend WithEvents grpAppSettings As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveAppSettings As System.Windows.Forms.Button
    Friend WithEvents txtLogFile As System.Windows.Forms.TextBox
    Friend WithEvents lblLogFile As System.Windows.Forms.Label
    Friend WithEvents chkUseAvgHR As System.Windows.Forms.CheckBox
    Friend WithEvents txtMaxBPMHR As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxBPMHR As System.Windows.Forms.Label
    Friend WithEvents txtAvgBPMHR As System.Windows.Forms.TextBox
    Friend WithEvents lblAvgBPM As System.Windows.Forms.Label
    Friend WithEvents lblHRInfo As System.Windows.Forms.Label
    Friend WithEvents txtUnitLapTrigger As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitLapTrigger As System.Windows.Forms.Label
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSourceFolder As System.Windows.Forms.Label
    Friend WithEvents lblOutputFile As System.Windows.Forms.Label

End Class
