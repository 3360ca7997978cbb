Imports System.Diagnostics

Public Class Form1

#Region " Properties and Variables "

#End Region

#Region " Subs "

	Public Sub New()
		InitializeComponent()
		UpdateProcessList()
	End Sub

	Private Sub UpdateProcessList()
		lstProcesses.Items.Clear()
		For Each proc As Process In Process.GetProcesses()
			' btnKill_Click parses this "name - id" format.
			Try
				lstProcesses.Items.Add(proc.ProcessName + " - " + proc.Id.ToString())
			Catch ex As InvalidOperationException
				' The process has exited since the list was taken: it is passed over.
			End Try
		Next

		lstProcesses.Sorted = True
		statusStrip1.Items.Clear()
		statusStrip1.Items.Add("Processes running: " + lstProcesses.Items.Count.ToString())
	End Sub

	Private Sub btnUpdateProcessList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateProcessList.Click
		UpdateProcessList()
	End Sub

	Private Sub btnKill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKill.Click
		If lstProcesses.SelectedItems.Count <= 0 Then
			MessageBox.Show("Click on a process name to select it.", "No Process Selected")
			Return
		End If

		For Each proc As Process In Process.GetProcesses()
			Dim parts As String() = lstProcesses.SelectedItem.ToString().Split(New Char() {"-"c})
			' Names may contain hyphens, so every part but the last is rejoined: "my-app - 12"
			' gives "my-app".
			Dim processName As String = String.Join("-", parts, 0, parts.Length - 1).Trim()
			Dim processID As Integer = Convert.ToInt32(parts(parts.Length - 1).Trim())

			' Name and ID must both match, so an ID since reused by another process is not killed.
			Try
				If proc.ProcessName = processName And proc.Id = processID Then
					proc.Kill()
				End If
			Catch ex As InvalidOperationException
				' The process has exited since the list was taken: Kill goes on with the rest.
			Catch ex As System.ComponentModel.Win32Exception
				' The user may not end this process, as with a system or elevated one.
				MessageBox.Show(processName + " could not be killed.", "Process Not Killed")
			End Try
		Next
		UpdateProcessList()
	End Sub

#End Region

End Class
