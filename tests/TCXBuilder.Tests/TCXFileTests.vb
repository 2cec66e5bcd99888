'****************************************************************
' Build TCX File and Check TCX File
'****************************************************************
Public Class TCXFileTests

    ''' <summary>
    ''' The output's default namespace; Lap binds it to the prefix t, since XPath without a prefix
    ''' would match no element in it.
    ''' </summary>
    Private Const m_strTCX As String = "http://www.garmin.com/xmlschemas/TrainingCenterDatabase/v2"

    ' The profile that the expected calories are worked out from: 165 lbs is 75 kg.
    Private Shared Function BuildWithProfile(ByVal win As MainWindow, ByVal blnUseAvgHR As Boolean) As XmlDocument
        With win.Form
            .txtAge.Text = "35"
            .txtWeightLbs.Text = "165"
            .txtSex.Text = "Male"
            .txtAvgBPMHR.Text = "155"
            .txtMaxBPMHR.Text = "170"
            .chkUseAvgHR.Checked = blnUseAvgHR
            .txtUnitModel.Text = "EDGE705"
            .txtUnitID.Text = "3447172079"
            .txtUnitLapTrigger.Text = "Distance"
        End With
        ' The click builds to the default output, GarminWorkout.tcx on the Desktop, which is then
        ' loaded for the checks.
        win.Click(win.Form.btnBuildTCXFile)
        Dim docTCX As New XmlDocument
        docTCX.Load(Path.Combine(win.Desktop, "GarminWorkout.tcx"))
        Return docTCX
    End Function

    Private Shared Function Lap(ByVal docTCX As XmlDocument, ByVal intLap As Integer, ByVal strElement As String) As String
        Dim nsTCX As New XmlNamespaceManager(docTCX.NameTable)
        nsTCX.AddNamespace("t", m_strTCX)
        ' intLap indexes all Lap elements from zero, while strElement is a relative XPath whose
        ' positions count from one; a missing element gives Nothing.
        Dim ndValue As XmlNode = docTCX.SelectNodes("//t:Lap", nsTCX)(intLap).SelectSingleNode(strElement, nsTCX)
        Return If(ndValue Is Nothing, Nothing, ndValue.InnerText)
    End Function

    Private Shared Function Summary(ByVal docTCX As XmlDocument, ByVal intLap As Integer) As IEnumerable(Of String)
        ' The order is fixed: time, distance, maximum speed, calories, average and maximum heart
        ' rate, cadence, trigger; the expected arrays follow it.
        Return {"t:TotalTimeSeconds", "t:DistanceMeters", "t:MaximumSpeed", "t:Calories", "t:AverageHeartRateBpm/t:Value",
                "t:MaximumHeartRateBpm/t:Value", "t:Cadence", "t:TriggerMethod"}.Select(Function(x) Lap(docTCX, intLap, x))
    End Function

    <Fact>
    Public Sub BuildWritesEachLapInNameOrderWithItsSummary()
        Using win As New MainWindow(blnWithLaps:=True)
            Dim docTCX As XmlDocument = BuildWithProfile(win, True)

            Assert.Equal({"Finished writing TCX file", "Finished verifying TCX file"}, win.Messages)
            Assert.False(File.Exists(win.LogFile))
            ' Lap files are renamed to five-digit numbers, as Lap1.dat becomes Lap00001.dat, so
            ' name order is lap order: Lap00010 sorts after Lap00002.
            Assert.Equal({"Lap00001.dat", "Lap00002.dat", "Lap00010.dat"},
                         Directory.GetFiles(win.Desktop, "*.dat").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
            Assert.Equal("Biking", docTCX.DocumentElement("Activities")("Activity").GetAttribute("Sport"))
            Assert.Equal("2010-05-01T10:00:00Z", docTCX.DocumentElement("Activities")("Activity")("Id").InnerText)
            Assert.Equal({"2010-05-01T10:00:00Z", "2010-05-01T10:05:00Z", "2010-05-01T10:10:00Z"},
                         docTCX.GetElementsByTagName("Lap").Cast(Of XmlElement).Select(Function(l) l.GetAttribute("StartTime")))

            ' Lap 1: its two Track sections merged into one, heart rates and cadence from its points
            Assert.Null(Lap(docTCX, 0, "t:Track[2]"))
            ' Position 4 exists only because both sections' two points each were merged into the
            ' one Track, the fourth at 10:02:00.
            Assert.Equal("2010-05-01T10:02:00Z", Lap(docTCX, 0, "t:Track/t:Trackpoint[4]/t:Time"))
            ' Lap 1 runs 120 s over 500 m, and its trigger is the profile's lap trigger, Distance.
            Assert.Equal({"120", "500", "10", "22", "124", "131", "87", "Distance"}, Summary(docTCX, 0))
            ' Lap 2: no heart rates, so the profile's average and maximum stand in; its fastest stretch is the first
            Assert.Equal({"60", "400", "10", "15", "155", "170", "0", "Distance"}, Summary(docTCX, 1))
            ' Lap 10: its last two points fall in the same second, a pair that gives no speed
            Assert.Equal("5", Lap(docTCX, 2, "t:MaximumSpeed"))
        End Using
    End Sub

    <Fact>
    Public Sub EachTrackHoldsOnlyItsOwnTrackpoints()
        Dim docLap As New XmlDocument
        ' The fragment is wrapped in one root element so it parses; having no namespace, plain
        ' //Track matches it.
        docLap.LoadXml("<Lap>" & File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Laps", "Lap1.dat")) & "</Lap>")
        ' Each Track reads just its own child points, giving 2 and 2 rather than the points of
        ' both.
        Assert.Equal({2, 2}, docLap.SelectNodes("//Track").Cast(Of XmlNode).Select(Function(ndTrack) New Track(ndTrack).Trackpoints.Count))
    End Sub

    <Fact>
    Public Sub BuildWithoutAverageHRGivesNoCaloriesForALapWithoutHeartRates()
        Using win As New MainWindow(blnWithLaps:=True)
            Dim docTCX As XmlDocument = BuildWithProfile(win, False)

            ' Without the average-HR option, lap 2, which has no heart rates, gets 0 calories and
            ' no heart-rate elements, while lap 1 keeps the 22 it had with the option on.
            Assert.Equal("0", Lap(docTCX, 1, "t:Calories"))
            Assert.Null(Lap(docTCX, 1, "t:AverageHeartRateBpm"))
            Assert.Null(Lap(docTCX, 1, "t:MaximumHeartRateBpm"))
            Assert.Equal("22", Lap(docTCX, 0, "t:Calories"))
        End Using
    End Sub

    <Fact>
    Public Sub CheckLogsOnlyWhatTheSchemaRefuses()
        Using win As New MainWindow(blnWithLaps:=True)
            BuildWithProfile(win, True)
            win.Click(win.Form.btnCheckTCXFile)
            Assert.False(File.Exists(win.LogFile))

            Dim strOutput As String = Path.Combine(win.Desktop, "GarminWorkout.tcx")
            ' Swaps the trigger for a value the schema refuses, so only the second check has
            ' something to log.
            File.WriteAllText(strOutput, File.ReadAllText(strOutput).Replace("<TriggerMethod>Distance<", "<TriggerMethod>Sometimes<"))
            win.Click(win.Form.btnCheckTCXFile)
            Assert.Contains("Error: ", File.ReadAllText(win.LogFile))
        End Using
    End Sub

End Class
