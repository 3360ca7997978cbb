Imports ProcessKillerVB

Public Class ProcessKillerTests

    Public Sub New()
        Reset()
    End Sub

    Private Shared Function Entry(ByVal proc As Process) As String
        Return proc.ProcessName & " - " & proc.Id
    End Function

    <Fact>
    Public Sub ListShowsEachProcessSortedAndUpdateReadsItAgain()
        Using form As New Form1, sleeper = Process.Start("sleep", "600")
            Dim items = Part(Of ListBox)(form, "lstProcesses").Items.Cast(Of String)().ToList()
            Assert.Contains(Entry(Process.GetCurrentProcess()), items)
            Assert.Equal(items.OrderBy(Function(item) item, StringComparer.CurrentCulture), items)
            Assert.DoesNotContain(Entry(sleeper), items)
            form.Show()
            Part(Of Button)(form, "btnUpdateProcessList").PerformClick()
            Assert.Contains(Entry(sleeper), Part(Of ListBox)(form, "lstProcesses").Items.Cast(Of String)())
            sleeper.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub KillEndsTheSelectedProcessAndReadsTheListAgain()
        Using sleeper = Process.Start("sleep", "600"), form As New Form1
            form.Show()
            Part(Of ListBox)(form, "lstProcesses").SelectedItem = Entry(sleeper)
            Part(Of Button)(form, "btnKill").PerformClick()
            Assert.True(sleeper.WaitForExit(5000))
            Assert.DoesNotContain(Entry(sleeper), Part(Of ListBox)(form, "lstProcesses").Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ListAndKillPassOverProcessesThatExitMeanwhile()
        Using busy = Process.Start("bash", "-c ""while true; do sleep 0.01; done""")
            Try
                For attempt = 1 To 10
                    Using sleeper = Process.Start("sleep", "600"), form As New Form1
                        form.Show()
                        Part(Of ListBox)(form, "lstProcesses").SelectedItem = Entry(sleeper)
                        Part(Of Button)(form, "btnKill").PerformClick()
                        Assert.True(sleeper.WaitForExit(5000))
                        Assert.Contains(Entry(Process.GetCurrentProcess()), Part(Of ListBox)(form, "lstProcesses").Items.Cast(Of String)())
                    End Using
                Next
            Finally
                busy.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub KillWithNothingSelectedAsksForASelection()
        Using form As New Form1
            form.Show()
            AnswerWith()
            Part(Of Button)(form, "btnKill").PerformClick()
            Assert.Equal({"Click on a process name to select it."}, Messages)
        End Using
    End Sub

End Class
