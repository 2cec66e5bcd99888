'****************************************************************
' The main window on a Desktop folder of the test's own, with its buttons clicked as a person
' would: each message box that a click shows is read and closed, and each dialog is answered.
'****************************************************************
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Class MainWindow
    Implements IDisposable

    Friend ReadOnly Desktop As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Friend ReadOnly Form As frmMain
    Friend ReadOnly Messages As New List(Of String)

    Friend Sub New(Optional ByVal blnWithLaps As Boolean = False)
        Directory.CreateDirectory(Desktop)
        If blnWithLaps Then CopyLaps(Desktop)
        ' Mono takes the Desktop folder from XDG_DESKTOP_DIR.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Desktop)
        Form = New frmMain
        Form.Show()
    End Sub

    Friend ReadOnly Property LogFile As String
        Get
            Return Path.Combine(Desktop, "GarminTCXBuilderLog.txt")
        End Get
    End Property

    Friend Shared Sub CopyLaps(ByVal strFolder As String)
        For Each strLap In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Laps"))
            File.Copy(strLap, Path.Combine(strFolder, Path.GetFileName(strLap)))
        Next
    End Sub

    ' Clicks the button; answer gets each dialog that the click opens.
    Friend Sub Click(ByVal btnClicked As Button, Optional ByVal answer As Action(Of Form) = Nothing)
        Using tmrAnswer As New Timer With {.Interval = 50}
            AddHandler tmrAnswer.Tick, Sub() AnswerOpenForms(answer)
            tmrAnswer.Start()
            btnClicked.PerformClick()
        End Using
    End Sub

    Private Sub AnswerOpenForms(ByVal answer As Action(Of Form))
        For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frmOpen.GetType.Name = "MessageBoxForm" Then
                Messages.Add(CStr(frmOpen.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or _
                                                           Reflection.BindingFlags.Instance).GetValue(frmOpen)))
                frmOpen.Close()
            ElseIf frmOpen.Modal Then
                answer(frmOpen)
            End If
        Next
    End Sub

    Friend Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Directory.Delete(Desktop, True)
    End Sub

End Class
