Imports ProcessKillerVB

Public Class ProcessKillerTests

    Public Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' The text of a process's list entry: name, " - " and id.
    ''' </summary>
    Private Shared Function Entry(ByVal proc As Process) As String
        Return proc.ProcessName & " - " & proc.Id
    End Function

    <Fact>
    Public Sub ListShowsEachProcessSortedAndUpdateReadsItAgain()
        ' The form is built before the sleeper starts, so its first list lacks the sleeper until
        ' Update reads the processes again.
        Using form As New Form1, sleeper = Process.Start("sleep", "600")
            Dim items = Part(Of ListBox)(form, "lstProcesses").Items.Cast(Of String)().ToList()
            Assert.Contains(Entry(Process.GetCurrentProcess()), items)
            ' The entries come in current-culture string order.
            Assert.Equal(items.OrderBy(Function(item) item, StringComparer.CurrentCulture), items)
            Assert.DoesNotContain(Entry(sleeper), items)
            form.Show()
            Part(Of Button)(form, "btnUpdateProcessList").PerformClick()
            Assert.Contains(Entry(sleeper), Part(Of ListBox)(form, "lstProcesses").Items.Cast(Of String)())
            sleeper.Kill()
        End Using
    End Sub

    ''' <summary>The Linux system call setresuid (x86-64), which sets the calling thread's user ids alone.</summary>
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function syscall(ByVal number As Long, ByVal real As Long, ByVal effective As Long, ByVal saved As Long) As Integer
    End Function

    <Fact>
    Public Sub KillEndsTheSelectedProcessOrReportsARefusalAndReadsTheListAgain()
        ' Here the sleeper starts before the form, so it is already in the first list.
        Using sleeper = Process.Start("sleep", "600"), form As New Form1
            form.Show()
            ' As an ordinary user (nobody, while the root id stays saved) the kill is refused and
            ' reported. Such a user reads another name for the process.
            Dim refused As String
            ' Real and effective user ids become 65534 (nobody) while the saved id stays 0, so
            ' root can be taken back in the Finally below; a result of 0 means the call succeeded,
            ' which needs the test to run as root.
            Assert.Equal(0, syscall(117, 65534, 65534, 0))
            Try
                Part(Of Button)(form, "btnUpdateProcessList").PerformClick()
                ' The name differs for this user, so the entry is found by its id alone.
                refused = Part(Of ListBox)(form, "lstProcesses").Items.Cast(Of String)().Single(Function(item) item.EndsWith(" - " & sleeper.Id))
                Part(Of ListBox)(form, "lstProcesses").SelectedItem = refused
                AnswerWith()
                Part(Of Button)(form, "btnKill").PerformClick()
            Finally
                ' Restores root even when a step above throws, so later tests do not run as
                ' nobody.
                syscall(117, 0, 0, 0)
            End Try
            ' The refusal names the process as the restricted user saw it, without the id.
            Assert.Equal({refused.Substring(0, refused.LastIndexOf(" - ")) & " could not be killed."}, Messages)
            Assert.False(sleeper.HasExited)
            Part(Of Button)(form, "btnUpdateProcessList").PerformClick()
            ' Read again as root, the entry has its usual name.
            Part(Of ListBox)(form, "lstProcesses").SelectedItem = Entry(sleeper)
            Part(Of Button)(form, "btnKill").PerformClick()
            Assert.True(sleeper.WaitForExit(5000))
            ' Killing reads the list again, so the ended process is gone.
            Assert.DoesNotContain(Entry(sleeper), Part(Of ListBox)(form, "lstProcesses").Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ListAndKillPassOverProcessesThatExitMeanwhile()
        ' A shell loop keeps starting and ending short sleep processes, so some exit while the
        ' form lists them or kills; ten rounds give that race several chances.
        Using busy = Process.Start("bash", "-c ""while true; do sleep 0.01; done""")
            Try
                For attempt = 1 To 10
                    Using sleeper = Process.Start("sleep", "600"), form As New Form1
                        form.Show()
                        Part(Of ListBox)(form, "lstProcesses").SelectedItem = Entry(sleeper)
                        Part(Of Button)(form, "btnKill").PerformClick()
                        Assert.True(sleeper.WaitForExit(5000))
                        ' The list is still filled, with the current process included.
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
