'****************************************************************
' Save User Profile and Save Unit Profile
'****************************************************************
Public Class ProfileTests

    ' What a click puts into My.Settings reaches disk when the settings are saved, as the
    ' application does when it shuts down and on Exit; Reload then reads them back from there.
    Private Shared Sub SaveAndReload()
        My.Settings.Save()
        My.Settings.Reload()
    End Sub

    <Fact>
    Public Sub SaveUserProfileKeepsTheUserFields()
        Using win As New MainWindow
            With win.Form
                .txtAge.Text = "41"
                .txtWeightLbs.Text = "180"
                .txtSex.Text = "Female"
                .txtAvgBPMHR.Text = "140"
                .txtMaxBPMHR.Text = "160"
                .chkUseAvgHR.Checked = False
                win.Click(.btnSaveUserProfile)
            End With
            Assert.Equal({"User Profile Saved!"}, win.Messages)
            SaveAndReload()
            Assert.Equal({"41", "180", "Female", "140", "160", "False"},
                         {My.Settings.UserAge, My.Settings.UserWeight, My.Settings.UserSex, My.Settings.UserAvgBPMHR,
                          My.Settings.UserMaxBPMHR, My.Settings.UseHRInputForCalories.ToString})
        End Using
    End Sub

    <Fact>
    Public Sub SaveUnitProfileKeepsTheUnitFields()
        Using win As New MainWindow
            With win.Form
                .txtUnitModel.Text = "EDGE305"
                .txtUnitID.Text = "1234567890"
                .txtUnitLapTrigger.Text = "Manual"
                win.Click(.btnSaveUnitProfile)
            End With
            Assert.Equal({"Unit Profile Saved!"}, win.Messages)
            SaveAndReload()
            Assert.Equal({"EDGE305", "1234567890", "Manual"}, {My.Settings.UnitModel, My.Settings.UnitID, My.Settings.LapTrigger})
        End Using
    End Sub

End Class
