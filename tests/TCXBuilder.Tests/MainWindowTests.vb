'****************************************************************
' Start, Help > About, and picking the source folder and the output file
'****************************************************************
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsTheSavedProfilesAndTheDesktopPaths()
        Using win As New MainWindow
            ' MainWindow points the Desktop at a new empty folder, so both default paths are
            ' derived from it, and the profile fields must show what My.Settings holds at start.
            With win.Form
                Assert.Equal(win.Desktop, .txtFolderInput.Text)
                ' The file name is joined with a literal backslash rather than Path.Combine.
                Assert.Equal(win.Desktop & "\GarminWorkout.tcx", .txtFileOutput.Text)
                Assert.Equal(My.Settings.UserAge, .txtAge.Text)
                Assert.Equal(My.Settings.UserWeight, .txtWeightLbs.Text)
                Assert.Equal(My.Settings.UserSex, .txtSex.Text)
                Assert.Equal(My.Settings.UserAvgBPMHR, .txtAvgBPMHR.Text)
                Assert.Equal(My.Settings.UserMaxBPMHR, .txtMaxBPMHR.Text)
                Assert.Equal(My.Settings.UseHRInputForCalories, .chkUseAvgHR.Checked)
                Assert.Equal(My.Settings.UnitModel, .txtUnitModel.Text)
                Assert.Equal(My.Settings.UnitID, .txtUnitID.Text)
                Assert.Equal(My.Settings.LapTrigger, .txtUnitLapTrigger.Text)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTitleAndVersionAndOKClosesIt()
        Using win As New MainWindow
            win.Form.AboutToolStripMenuItem.PerformClick()
            ' The box is still open after PerformClick returns, so it is read directly, without
            ' the timer that MainWindow.Click uses for modal dialogs.
            Dim frmAbout As AboutBox = Application.OpenForms.OfType(Of AboutBox).Single()
            Assert.True(frmAbout.Visible)
            Assert.Equal("TCX Builder", frmAbout.lblTitle.Text)
            Assert.Equal("Version " & GetType(frmMain).Assembly.GetName.Version.ToString, frmAbout.lblVersion.Text)
            frmAbout.btnOK.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of AboutBox))
        End Using
    End Sub

    <Fact>
    Public Sub BuildReadsThePickedSourceFolder()
        Using win As New MainWindow
            ' Laps go into a subfolder, not the Desktop itself, so a build finds them only by
            ' reading the picked folder.
            MainWindow.CopyLaps(Directory.CreateDirectory(Path.Combine(win.Desktop, "Laps")).FullName)
            ' Runs on the timer tick while the folder dialog is modal: expands the first root
            ' node, selects its Laps child and presses OK.
            win.Click(win.Form.btnFolderInput, Sub(frmDialog)
                                                   Dim tvFolders = frmDialog.Controls.OfType(Of TreeView).Single()
                                                   tvFolders.Nodes(0).Expand()
                                                   tvFolders.SelectedNode = tvFolders.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Laps")
                                                   frmDialog.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK").PerformClick()
                                               End Sub)
            ' The picked folder comes back with a trailing backslash.
            Assert.Equal(Path.Combine(win.Desktop, "Laps") & "\", win.Form.txtFolderInput.Text)

            win.Click(win.Form.btnBuildTCXFile)
            ' The build leaves lap 10 under its five-digit name Lap00010.dat in the picked folder.
            Assert.True(File.Exists(Path.Combine(win.Desktop, "Laps", "Lap00010.dat")))
            ' 10:11:30Z falls in lap 10, which starts at 10:10:00, and the output still goes to
            ' the default file on the Desktop.
            Assert.Contains("10:11:30Z", File.ReadAllText(Path.Combine(win.Desktop, "GarminWorkout.tcx")))
        End Using
    End Sub

    <Fact>
    Public Sub BuildWritesThePickedOutputFile()
        Using win As New MainWindow(blnWithLaps:=True)
            Dim strOutput As String = Path.Combine(win.Desktop, "Ride.tcx")
            win.Click(win.Form.btnFileOutput, Sub(frmDialog)
                                                  ' The last control whose type is exactly ComboBox,
                                                  ' not a subclass, takes the full output path before
                                                  ' Save is pressed.
                                                  frmDialog.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType Is GetType(ComboBox)).Last().Text = strOutput
                                                  frmDialog.Controls.OfType(Of Button).Single(Function(b) b.Text = "Save").PerformClick()
                                              End Sub)
            Assert.Equal(strOutput, win.Form.txtFileOutput.Text)

            win.Click(win.Form.btnBuildTCXFile)
            Assert.Contains("10:11:30Z", File.ReadAllText(strOutput))
        End Using
    End Sub

End Class
