' Builds a TCX training file from a folder of lap .dat XML files, and keeps user and device
' details in application settings. The build handler first renames each lap file with a
' zero-padded number so the files sort in lap order. Then, in that order, it rewraps each file's
' Track tags and writes a Lap element with totals worked out from its trackpoints, followed by the
' file's own content. All output goes through WriteToFile, which appends to the path in
' m_strTCXOutputFileName, so the old file is deleted first and elements must be written strictly
' in document order. Schema problems, found after a build or on request, go to a log file rather
' than to the screen.
Imports System.IO
Imports System.IO.File
Imports System.Xml
Imports System.Environment


Public Class frmMain

    ''' <summary>
    ''' Full path of the TCX file being built. WriteToFile appends to it, the build deletes it
    ''' first, and both validation routines load it.
    ''' </summary>
    Private m_strTCXOutputFileName As String
    ''' <summary>
    ''' Folder scanned for .dat lap files. It is only set from the dialog or at load, and it may or
    ''' may not end in a backslash.
    ''' </summary>
    Private m_strInputFolderName As String
    ''' <summary>
    ''' Counts the laps written in the current build. The build handler resets it to zero, and
    ''' WriteLap uses it to write the Id element only for the first lap.
    ''' </summary>
    Private m_intCountofTracksProcessed As Integer
    ''' <summary>
    ''' Log file that receives lap-file processing errors and schema validation messages. Lines are
    ''' always appended and never cleared.
    ''' </summary>
    Private m_strLogFileName As String

    '*********************************
    ' Initialization
    '*********************************
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Defaults put both the output and the log on the current user's desktop until the user
        ' picks other paths.
        m_strTCXOutputFileName = GetFolderPath(Environment.SpecialFolder.Desktop) & "\GarminWorkout.tcx"
        m_strInputFolderName = GetFolderPath(Environment.SpecialFolder.Desktop)
        m_intCountofTracksProcessed = 0
        m_strLogFileName = GetFolderPath(Environment.SpecialFolder.Desktop) & "\GarminTCXBuilderLog.txt"
        txtFolderInput.Text = m_strInputFolderName
        txtFileOutput.Text = m_strTCXOutputFileName

        ' Restores the profile saved by the two save buttons, so the calorie and device fields
        ' survive between runs.
        txtAge.Text = My.Settings.UserAge
        txtWeightLbs.Text = My.Settings.UserWeight
        txtSex.Text = My.Settings.UserSex
        txtAvgBPMHR.Text = My.Settings.UserAvgBPMHR
        txtMaxBPMHR.Text = My.Settings.UserMaxBPMHR
        chkUseAvgHR.Checked = My.Settings.UseHRInputForCalories
        txtUnitModel.Text = My.Settings.UnitModel
        txtUnitID.Text = My.Settings.UnitID
        txtUnitLapTrigger.Text = My.Settings.LapTrigger

    End Sub

    '*********************************
    ' Select source folder
    '*********************************
    Private Sub btnFolderInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnFolderInput.Click

        Dim fdlgNewInputFolder As New FolderBrowserDialog


        With fdlgNewInputFolder
            .RootFolder = Environment.SpecialFolder.Desktop
            .Description = "Select the source directory"

            If .ShowDialog = DialogResult.OK Then
                ' A trailing backslash is added here, while the default set at load has none;
                ' Directory.EnumerateFiles accepts either form.
                txtFolderInput.Text = .SelectedPath & "\"
                m_strInputFolderName = .SelectedPath & "\"
            End If
        End With

    End Sub

    '*********************************
    ' Write out TCX file
    '*********************************
    Private Sub btnBuildTCXFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildTCXFile.Click
        Dim strDirectoryFile As String
        Dim fiDatFileName As FileInfo
        Dim strLapNumber As String
        Dim strNewLapName As String


        ' Reset so that WriteLap treats the first file of this build as the first lap and writes
        ' the Id element.
        m_intCountofTracksProcessed = 0

        ' Start a fresh output file
        If File.Exists(m_strTCXOutputFileName) Then
            ' WriteToFile only appends, so without this delete a second build would add a second
            ' document after the first.
            File.Delete(m_strTCXOutputFileName)
        End If

        WriteToFile("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & _
        Chr(34) & " standalone=" & Chr(34) & "no" & Chr(34) & " ?>")

        WriteToFile("<TrainingCenterDatabase xmlns=" & Chr(34) & _
        "http://www.garmin.com/xmlschemas/TrainingCenterDatabase/v2" & Chr(34) & _
        " xmlns:xsi=" & Chr(34) & "http://www.w3.org/2001/XMLSchema-instance" & Chr(34) & _
        " xsi:schemaLocation=" & Chr(34) & _
        "http://www.garmin.com/xmlschemas/TrainingCenterDatabase/v2" & _
        " http://www.garmin.com/xmlschemas/TrainingCenterDatabasev2.xsd" & Chr(34) & ">")

        WriteToFile("<Activities>")
        ' If the combo still shows its placeholder text, the sport is written as Biking.
        WriteToFile("<Activity Sport=" & Chr(34) & IIf(cmbActivitySport.Text = "Activity Sport", "Biking", cmbActivitySport.Text) & Chr(34) & ">")

        For Each strDirectoryFile In Directory.EnumerateFiles(m_strInputFolderName, "*.dat", SearchOption.TopDirectoryOnly)

            fiDatFileName = New FileInfo(strDirectoryFile)

            ' A file named data.dat is deleted outright and never becomes a lap.
            If fiDatFileName.Name = "data.dat" Then
                ' Delete a file 
                Delete(strDirectoryFile)
            Else

                ' for each I want to strip out Lap
                strLapNumber = ""
                ' Removes every "Lap" in the name, so Lap7.dat becomes 7.dat, which is padded to
                ' 00007.dat and renamed Lap00007.dat. A name without "Lap", such as track.dat,
                ' already has nine characters, so it is only given the prefix and becomes
                ' Laptrack.dat.
                strLapNumber = fiDatFileName.Name.Replace("Lap", "")
                ' add padding to make data sortable
                strLapNumber = strLapNumber.PadLeft(9, "0")
                strNewLapName = "Lap" & strLapNumber
                ' Rename the file to replace LapX.dat with Lap0000X.dat
                File.Move(fiDatFileName.FullName, fiDatFileName.DirectoryName & "\" & strNewLapName)

            End If


        Next

        ' The files are listed again after renaming and sorted by full path. The padding makes
        ' Lap00007 come before Lap00012, which is the order the laps are written in.
        For Each strDirectoryFile In Directory.EnumerateFiles(m_strInputFolderName, "*.dat", SearchOption.TopDirectoryOnly).OrderBy(Function(strFile) strFile)
            ' Must run before WriteLap, because WriteLap loads the file as an XmlDocument. Merging
            ' the Track tags leaves a single root element for that load.
            FixTrackXMLTag(strDirectoryFile)
            WriteLap(strDirectoryFile)
        Next

        ' Creator and Author are written after all laps, with fixed version numbers. Only the name
        ' and unit id come from the form.
        WriteToFile("<Creator xsi:type=" & Chr(34) & "Device_t" & Chr(34) & ">")
        WriteToFile(" <Name>" & txtUnitModel.Text & "</Name>")
        WriteToFile(" <UnitId>" & txtUnitID.Text & "</UnitId>")
        WriteToFile(" <ProductID>625</ProductID>")
        WriteToFile("<Version>")
        WriteToFile(" <VersionMajor>3</VersionMajor>")
        WriteToFile(" <VersionMinor>20</VersionMinor>")
        WriteToFile(" <BuildMajor>0</BuildMajor>")
        WriteToFile(" <BuildMinor>0</BuildMinor>")
        WriteToFile(" </Version>")
        WriteToFile(" </Creator>")
        WriteToFile(" </Activity>")
        WriteToFile(" </Activities>")
        WriteToFile("<Author xsi:type=" & Chr(34) & "Application_t" & Chr(34) & ">")
        WriteToFile(" <Name>" & txtUnitModel.Text & "</Name>")
        WriteToFile("<Build>")
        WriteToFile("<Version>")
        WriteToFile(" <VersionMajor>3</VersionMajor>")
        WriteToFile(" <VersionMinor>20</VersionMinor>")
        WriteToFile(" <BuildMajor>0</BuildMajor>")
        WriteToFile(" <BuildMinor>0</BuildMinor>")
        WriteToFile(" </Version>")
        WriteToFile(" <Type>Release</Type>")
        WriteToFile(" </Build>")
        WriteToFile(" <LangID>EN</LangID>")
        WriteToFile(" <PartNumber>006-B0625-00</PartNumber>")
        WriteToFile(" </Author>")
        WriteToFile(" </TrainingCenterDatabase>")

        MessageBox.Show("Finished writing TCX file")

        'Validate
        Dim doc As XmlDocument = New XmlDocument()
        ' With no resolver, loading does not fetch any external resources referenced by the file.
        doc.XmlResolver = Nothing
        doc.Load(m_strTCXOutputFileName)
        doc.Schemas.Add("http://www.garmin.com/xmlschemas/TrainingCenterDatabase/v2", _
            "http://www.garmin.com/xmlschemas/TrainingCenterDatabasev2.xsd")
        ' Because a handler is passed, each schema problem is reported through
        ' ValidationEventHandler and written to the log. The message that follows appears whether
        ' or not problems were found.
        doc.Validate(AddressOf ValidationEventHandler)

        MessageBox.Show("Finished verifying TCX file")


    End Sub

    '*********************************
    ' Select output file
    '*********************************
    Private Sub btnFileOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileOutput.Click
        Dim fdlgNewOutputFile As New SaveFileDialog
        With fdlgNewOutputFile
            .InitialDirectory = GetFolderPath(SpecialFolder.Desktop)
            .Filter = "TCX files (*.tcx)|*.tcx|Text files (*.txt)|*.txt|All files (*.*)|*.*"
            .Title = "Select the destination file"

            If .ShowDialog = DialogResult.OK Then
                m_strTCXOutputFileName = .FileName

                txtFileOutput.Text = .FileName
            End If
        End With
    End Sub

    '*********************************
    ' Write to a file
    '*********************************
    Private Sub WriteToFile(ByVal strText As String)
        ' Opens, writes and closes the file for each call. Nothing stays open between calls, so a
        ' failed build leaves a partial file on disk.
        Dim w As StreamWriter = AppendText(m_strTCXOutputFileName)
        w.WriteLine(strText)
        w.Close()

    End Sub

    '*********************************
    ' Write to a log file
    '*********************************
    Private Sub WriteToLog(ByVal strText As String)
        Dim w As StreamWriter = AppendText(m_strLogFileName)
        w.WriteLine(strText)
        w.Close()

    End Sub

    '*********************************
    ' Write a lap section
    '*********************************
    Private Sub WriteLap(ByVal strLapFileName As String)
        Dim docLapFile As XmlDocument
        Dim strLapContent As String
        Dim ltLap As Track
        ' Incremented before anything is written, so the first lap of a build sees 1.
        m_intCountofTracksProcessed += 1

        docLapFile = New XmlDocument
        docLapFile.XmlResolver = Nothing
        docLapFile.Load(strLapFileName)

        ' The lap file must yield at least one trackpoint, since index 0 and the last index are
        ' both read below.
        ltLap = New Track(docLapFile)


        ' Lap code goes here
        If m_intCountofTracksProcessed = 1 Then
            WriteToFile("<Id>" & ltLap.Trackpoints(0).Time & "</Id>")
        End If

        WriteToFile("<Lap StartTime=" & Chr(34) & ltLap.Trackpoints(0).Time & Chr(34) & ">")

        Dim dateStartTime As Date
        Dim dateEndTime As Date
        Dim lngTotalTime As Long
        dateStartTime = ltLap.Trackpoints(0).Time
        dateEndTime = ltLap.Trackpoints(ltLap.Trackpoints.Count - 1).Time
        ' Whole seconds between the first and the last trackpoint. This value also scales the
        ' calorie figure.
        lngTotalTime = DateDiff(DateInterval.Second, dateStartTime, dateEndTime)

        WriteToFile("<TotalTimeSeconds>" & lngTotalTime & "</TotalTimeSeconds>")

        ' Lap distance is the last cumulative distance minus the first. For example, 1200.5 and
        ' 3400.5 give 2200.0.
        WriteToFile("<DistanceMeters>" & CDec(ltLap.Trackpoints(ltLap.Trackpoints.Count - 1).DistanceMeters) - _
                    CDec(ltLap.Trackpoints(0).DistanceMeters) & "</DistanceMeters>")


        Dim decMaxSpeed As Decimal
        Dim decCalculatedTrackpointSpeed As Decimal
        Dim lngTrackpointSeconds As Long
        decMaxSpeed = 0
        decCalculatedTrackpointSpeed = 0

        ' Speed is taken between trackpoint i and i+1, starting at the first. Two trackpoints with
        ' the same whole-second time give no speed, so that pair is passed over.
        For intTrackpointCounter = 0 To ltLap.Trackpoints.Count - 2
            ' Two trackpoints 5 s apart at 100 m and 130 m give (130 - 100) / 5 = 6 in metres per
            ' second.
            lngTrackpointSeconds = DateDiff(DateInterval.Second, CDate(ltLap.Trackpoints(intTrackpointCounter).Time), _
                                            CDate(ltLap.Trackpoints(intTrackpointCounter + 1).Time))
            If lngTrackpointSeconds <> 0 Then
                decCalculatedTrackpointSpeed = (CDec(ltLap.Trackpoints(intTrackpointCounter + 1).DistanceMeters) - _
                            CDec(ltLap.Trackpoints(intTrackpointCounter).DistanceMeters)) / lngTrackpointSeconds
            End If


            If decCalculatedTrackpointSpeed > decMaxSpeed Then
                decMaxSpeed = decCalculatedTrackpointSpeed
            End If
        Next

        WriteToFile("<MaximumSpeed>" & decMaxSpeed & "</MaximumSpeed>")

        Dim intBPMCount As Integer
        Dim lngCalories As Long
        Dim dblCaloriesPerMinute As Double
        Dim lngAvgBPM As Long
        Dim lngMaxBPM As Long
        Dim lngMetKG As Long

        intBPMCount = 0
        lngCalories = 0
        lngAvgBPM = 0
        lngMaxBPM = 0
        ' get avg and max bpm
        For Each objTrackpoint As Trackpoint In ltLap.Trackpoints
            ' Trackpoints without a heart rate are left out of both the count and the sum, so they
            ' do not lower the average.
            If Not IsNothing(objTrackpoint.HeartRateBpm) Then
                intBPMCount += 1
                lngAvgBPM += CLng(objTrackpoint.HeartRateBpm)
                If (CLng(objTrackpoint.HeartRateBpm) > lngMaxBPM) Then
                    lngMaxBPM = CLng(objTrackpoint.HeartRateBpm)
                End If
            End If
        Next

        If intBPMCount <> 0 Then
            ' Long divided by Integer gives a Double, which is rounded back to a Long. Readings of
            ' 120, 121 and 123 give 364 / 3 = 121.33, stored as 121.
            lngAvgBPM = lngAvgBPM / intBPMCount
        End If
        ' Assigning the Double product to a Long rounds it. For example, 180 lb gives 81.65 kg,
        ' which is stored as 82.
        lngMetKG = 0

        lngMetKG = CLng(txtWeightLbs.Text) * 0.45359237

        ' A zero average means no trackpoint had a heart rate. Calories then fall back to the
        ' user's entered rates, or to zero.
        If lngAvgBPM <> 0 Then
            If txtSex.Text.ToLower = "male" Then
                ' The bracket is energy per minute in kilojoules, and dividing by 4.184 turns it
                ' into kilocalories. This per-minute value keeps its fraction until it is scaled
                ' by time. For example, male, 140 bpm, 82 kg, age 40: 57.5987 / 4.184 = 13.77, and
                ' a 1800 s lap gives 13.77 * 30 = 413.
                dblCaloriesPerMinute = (((-55.0969 + (0.6309 * lngAvgBPM) + (0.1988 * lngMetKG) + _
                                        (0.2017 * CInt(txtAge.Text))) / 4.184))
            Else
                ' Same shape as the male formula with other coefficients. For a female at 140 bpm,
                ' 82 kg and age 40: 55.5224 / 4.184 = 13.27 per minute, and a 1800 s lap gives
                ' 398.
                dblCaloriesPerMinute = (((-20.4022 + (0.4472 * lngAvgBPM) + (0.1263 * lngMetKG) + _
                                        (0.074 * CInt(txtAge.Text))) / 4.184))
            End If

            ' The Double result is rounded to a whole number of calories when it is stored in the
            ' Long.
            lngCalories = dblCaloriesPerMinute * (lngTotalTime / 60)
            WriteToFile("<Calories>" & lngCalories & "</Calories>")
            WriteToFile("<AverageHeartRateBpm><Value>" & lngAvgBPM & "</Value></AverageHeartRateBpm>")
            WriteToFile("<MaximumHeartRateBpm><Value>" & lngMaxBPM & "</Value></MaximumHeartRateBpm>")
            WriteToFile("<Intensity>Active</Intensity>")
        Else
            ' Used only when the lap file has no heart-rate readings. The entered average and
            ' maximum are written as if they had been measured.
            If chkUseAvgHR.Checked = True Then
                ' use average HR user entered
                lngAvgBPM = CInt(txtAvgBPMHR.Text)
                lngMaxBPM = CInt(txtMaxBPMHR.Text)

                ' use lngAvgBPM, lngMetKG, within this if statement
                If txtSex.Text.ToLower = "male" Then
                    dblCaloriesPerMinute = (((-55.0969 + (0.6309 * lngAvgBPM) + (0.1988 * lngMetKG) + _
                                            (0.2017 * CInt(txtAge.Text))) / 4.184))
                Else
                    dblCaloriesPerMinute = (((-20.4022 + (0.4472 * lngAvgBPM) + (0.1263 * lngMetKG) + _
                                            (0.074 * CInt(txtAge.Text))) / 4.184))
                End If

                lngCalories = dblCaloriesPerMinute * (lngTotalTime / 60)
                WriteToFile("<Calories>" & lngCalories & "</Calories>")
                WriteToFile("<AverageHeartRateBpm><Value>" & lngAvgBPM & "</Value></AverageHeartRateBpm>")
                WriteToFile("<MaximumHeartRateBpm><Value>" & lngMaxBPM & "</Value></MaximumHeartRateBpm>")
                WriteToFile("<Intensity>Active</Intensity>")
            Else
                ' Without readings or entered rates, calories are written as 0 and the heart-rate
                ' elements are left out.
                WriteToFile("<Calories>" & 0 & "</Calories>")
                WriteToFile("<Intensity>Active</Intensity>")
            End If
        End If

        Dim intCadenceCount As Integer
        Dim lngCadence As Long
        intCadenceCount = 0
        lngCadence = 0
        For Each objTrackpoint As Trackpoint In ltLap.Trackpoints
            If Not IsNothing(objTrackpoint.Cadence) Then
                intCadenceCount += 1
                lngCadence += CLng(objTrackpoint.Cadence)
            End If
        Next
        If intCadenceCount <> 0 Then
            ' The average is rounded to a Long using banker's rounding. For example, cadences 80
            ' and 85 give 82.5, which is stored as 82.
            lngCadence = lngCadence / intCadenceCount
        End If
        ' Written as 0 when no trackpoint has a cadence.
        WriteToFile("<Cadence>" & lngCadence & "</Cadence>")

        WriteToFile("<TriggerMethod>" & txtUnitLapTrigger.Text & "</TriggerMethod>")

        ' The file is read again as raw text after FixTrackXMLTag has rewritten it, so its single
        ' Track element is copied into the Lap unchanged.
        strLapContent = System.IO.File.ReadAllText(strLapFileName)

        WriteToFile(strLapContent)

        WriteToFile("</Lap>")
    End Sub

    '*********************************
    ' Exit from app
    '*********************************
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Clicking both save buttons copies every field into the settings, showing their two
        ' messages, before Save writes the settings to disk.
        btnSaveUserProfile.PerformClick()
        btnSaveUnitProfile.PerformClick()
        My.Settings.Save()
        End
    End Sub

    '*********************************
    ' Remove old track section
    '*********************************
    Private Sub FixTrackXMLTag(ByVal strFileName As String)

        Const strOldTrackXMLTag = "<Track>"
        Const strNewTrackXMLTag = ""

        Dim fiFileName As FileInfo

        fiFileName = New FileInfo(strFileName)


        Try
            If strOldTrackXMLTag Is Nothing Then
                Exit Sub
            Else
                ' Load the text file data into a string variable
                Dim strFileContent As String = File.ReadAllText(fiFileName.FullName)
                ' Check to see whether the text in the data has the old string
                If strFileContent.Contains(strOldTrackXMLTag) Then
                    ' If the old string is found - change that value to the new value
                    strFileContent = strFileContent.Replace("<Track>", "")
                    ' Every opening and closing Track tag is removed, and the whole content is
                    ' wrapped in one pair. Several track segments in a lap file therefore become
                    ' one Track element.
                    strFileContent = strFileContent.Replace("</Track>", "")
                    ' Content that contains no opening Track tag is left untouched on disk.
                    strFileContent = "<Track>" & strFileContent & "</Track>"

                    If strNewTrackXMLTag IsNot Nothing Then
                        ' Write the string back to the file
                        File.WriteAllText(fiFileName.FullName, strFileContent)
                    End If
                End If
            End If
        Catch ex As Exception
            ' The error is logged and shown, but the build still goes on to WriteLap for this
            ' file.
            WriteToLog("Error processing file " & fiFileName.FullName & vbCrLf & ex.Message)
            MessageBox.Show("Check Log -> Error processing file " & fiFileName.FullName & vbCrLf & ex.Message)
        End Try


    End Sub

    '*********************************
    ' Test TCX file
    '*********************************
    Private Sub btnCheckTCXFile_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) Handles btnCheckTCXFile.Click




        'Validate
        Dim doc As XmlDocument = New XmlDocument()
        ' Validates the current output file without rebuilding it. Results appear only in the log.
        doc.XmlResolver = Nothing
        doc.Load(m_strTCXOutputFileName)
        doc.Schemas.Add("http://www.garmin.com/xmlschemas/TrainingCenterDatabase/v2", _
            "http://www.garmin.com/xmlschemas/TrainingCenterDatabasev2.xsd")
        doc.Validate(AddressOf ValidationEventHandler)

    End Sub

    ''' <summary>
    ''' Errors and warnings are both logged with the same "Error:" prefix, so the log does not tell
    ''' them apart.
    ''' </summary>
    Private Sub ValidationEventHandler(ByVal sender As Object, ByVal e As System.Xml.Schema.ValidationEventArgs)
        Select Case e.Severity
            Case System.Xml.Schema.XmlSeverityType.Error
                WriteToLog("Error: " & e.Message)
            Case System.Xml.Schema.XmlSeverityType.Warning
                WriteToLog("Error: " & e.Message)
        End Select
    End Sub

    ''' <summary>
    ''' These values take effect in the calorie formulas right away, because WriteLap reads the text
    ''' boxes directly. The button only stores them for the next start.
    ''' </summary>
    Private Sub btnSaveUserProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUserProfile.Click

        My.Settings.UserAge = txtAge.Text
        My.Settings.UserWeight = txtWeightLbs.Text
        My.Settings.UserSex = txtSex.Text
        My.Settings.UserAvgBPMHR = txtAvgBPMHR.Text
        My.Settings.UserMaxBPMHR = txtMaxBPMHR.Text
        My.Settings.UseHRInputForCalories = chkUseAvgHR.Checked
        MsgBox("User Profile Saved!")

    End Sub

    ''' <summary>
    ''' The model and unit id feed the Creator and Author elements, and the lap trigger feeds each
    ''' lap's TriggerMethod.
    ''' </summary>
    Private Sub btnSaveUnitProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUnitProfile.Click

        My.Settings.UnitModel = txtUnitModel.Text
        My.Settings.UnitID = txtUnitID.Text
        My.Settings.LapTrigger = txtUnitLapTrigger.Text
        MsgBox("Unit Profile Saved!")

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.Show()
    End Sub
End Class
