' Works as a script editor for Batch, VBScript, JavaScript and PowerShell, with the source held in
' a rich text box. Each text change recolors the line around the caret: the line is split into
' tokens, keywords are made bold blue and comments green. The toolbar clears, opens, saves and
' runs the text through two dialogs kept as fields, and the run buttons take their path from the
' save dialog's FileName. Hovering a button speaks its purpose through a shared synthesizer whose
' volume a timer copies from a track bar. Control fills and shows an Intellisense list, Escape
' hides and empties it.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Speech.Synthesis
Imports System.Text.RegularExpressions
Public Class Form2

    ''' <summary>
    ''' Shared by all hover handlers, so the volume the timer sets applies to each spoken hint.
    ''' </summary>
    Dim synth As New SpeechSynthesizer
    Dim open As New OpenFileDialog
    ''' <summary>
    ''' Kept for the life of the form because the run handlers read its FileName, so they launch
    ''' whatever file was last saved through this dialog.
    ''' </summary>
    Dim save As New SaveFileDialog

    ''' <summary>
    ''' Rehighlights only the line holding the caret: it finds that line's bounds, resets each token
    ''' to black regular Courier New 10, marks keywords, and stops at the first comment token,
    ''' coloring from there to the line's end.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged_1(sender As Object, e As System.EventArgs) Handles RichTextBox1.TextChanged
        Try

            Dim i As Integer = 0
            Dim n As Integer
            Dim startIndex As Integer = 0
            ' Scans back from the character before the caret to the previous line feed and leaves
            ' i one past it. For "ab" & Lf & "cd" with the caret at 5, i checks 4 and 3, finds Lf
            ' at 2, and ends at 3.
            i = RichTextBox1.SelectionStart - 1
            While (i >= 1)
                If RichTextBox1.Text.Chars(i) = ControlChars.Lf Then
                    i += 1
                    Exit While
                End If
                i -= 1
            End While

            ' Leaves n at the next line feed, or at the text length when there is none; with the
            ' caret at 5 in a 5-character text the loop body never runs and n stays 5, so the
            ' substring below is "cd".
            For n = RichTextBox1.SelectionStart To RichTextBox1.Text.Length - 1
                If RichTextBox1.Text.Chars(n) = ControlChars.Lf Then Exit For
            Next

            Dim str As String = RichTextBox1.Text.Substring(i, n - i)

            Dim selectionStart As Integer = RichTextBox1.SelectionStart
            Dim selectionLength As Integer = RichTextBox1.SelectionLength

            ' The capturing group makes Split keep each delimiter as its own token, so offsets can
            ' be summed back into positions. "If (x)" gives "If", " ", "", "(", "x", ")", "",
            ' where the empty tokens add nothing to the index.
            Dim r As Regex = New Regex("([ \t{}();])")

            Dim tokens() As String = r.Split(str)

            ' Absolute position in the box of the token being colored, starting at the line's
            ' first character.
            Dim index As Integer = i
            For Each s As String In tokens

                RichTextBox1.SelectionStart = index
                RichTextBox1.SelectionLength = s.Length
                RichTextBox1.SelectionColor = Color.Black
                RichTextBox1.SelectionFont = New Font("Courier New", 10, FontStyle.Regular)

                ' A comment is colored from the first "//" in the line, taken from str, through
                ' the end of the line.
                If s = "//" OrElse s.StartsWith("//") Then

                    startIndex = str.IndexOf("//")
                    Dim strComment = str.Substring(startIndex, str.Length - startIndex)

                    ' The selection is widened over the comment to the end of the line, which is
                    ' colored without changing the text; the caret is put back and Exit For stops
                    ' coloring the rest of this line.
                    RichTextBox1.SelectionLength = strComment.Length
                    RichTextBox1.SelectionColor = Color.Green
                    RichTextBox1.SelectionFont = New Font("Courier New", 10, FontStyle.Regular)
                    RichTextBox1.SelectionStart = selectionStart
                    RichTextBox1.SelectionLength = selectionLength
                    Exit For

                ElseIf s = "'" OrElse s.StartsWith("'") Then

                    startIndex = str.IndexOf("'")
                    Dim strComment = str.Substring(startIndex, str.Length - startIndex)

                    RichTextBox1.SelectionLength = strComment.Length
                    RichTextBox1.SelectionColor = Color.DarkGreen
                    RichTextBox1.SelectionFont = New Font("Courier New", 10, FontStyle.Regular)
                    RichTextBox1.SelectionStart = selectionStart
                    RichTextBox1.SelectionLength = selectionLength
                    Exit For
                Else
                    ' Matching is exact and case-sensitive, which is why both "If" and "if" and
                    ' both spellings of the PowerShell host commands are listed.
                    Dim keywords() As String = _
                             {"public", "void", "using", _
                             "static", "class", "Dim", "For", "If", "Try", _
                             "try", "if", "End", "As", "namespace", "Imports", "@echo", "tracert", "String", "string", "Pause", "start", "Private", "Sub", "then", "Ping", "class", "Goto", "Me", "New", "End", "cls", "write-host", "Write-Host", "Read-Host", "read-host"}

                    For i1 As Integer = 0 To keywords.Length - 1
                        If keywords(i1) = s Then
                            RichTextBox1.SelectionColor = Color.Blue
                            RichTextBox1.SelectionFont = New Font("Courier New", 10, FontStyle.Bold)
                            Exit For
                        End If
                    Next
                    ' Only this branch advances the index, because the comment branches leave the
                    ' loop.
                    index += s.Length
                End If

                ' The user's caret and selection are restored after every token so typing
                ' continues where it was.
                RichTextBox1.SelectionStart = selectionStart
                RichTextBox1.SelectionLength = selectionLength
            Next
            ' The word chosen in the Intellisense list goes in at the caret, once: the list's
            ' selection is cleared first, so the TextChanged that the insert raises adds no more.
            Dim word As String = Intellisense.SelectedItems(0).ToString
            Intellisense.ClearSelected()
            RichTextBox1.SelectedText = word

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ToolStripStatusLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1.Click
        ' A fresh synthesizer is used here instead of the shared one, so this message ignores the
        ' track bar volume.
        Dim s As New SpeechSynthesizer
        s.Speak("Feature  To  Disable  Is  Coming Soon.")

    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is hidden while Form1 is shown modally; the tooltip is set only after Form1
        ' closes, because ShowDialog blocks until then.
        Me.Visible = False
        Form1.ShowDialog()
        ToolTip1.Active = True
        ToolTip1.SetToolTip(RichTextBox1, "Code Editor")

    End Sub

    Private Sub ToolStripButton7_Click_1(sender As Object, e As System.EventArgs) Handles ToolStripButton7.Click
        RichTextBox1.Clear()
    End Sub

    Private Sub ToolStripButton8_Click_1(sender As Object, e As System.EventArgs) Handles ToolStripButton8.Click
        ' The filter lists description and pattern pairs separated by bars; the file is read as
        ' plain text, so no formatting comes in until the next text change recolors the caret
        ' line.
        Try
            open.Title = "Open A Script File"
            open.Filter = "Batch File | *.bat | Visual Basic Script | *.vbs | Java Script (*.js) | *.js | Windows Powershell Script (*.ps1) | *.ps1"
            If open.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.RichTextBox1.LoadFile(open.FileName, RichTextBoxStreamType.PlainText)

            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical)

        End Try

    End Sub

    Private Sub ToolStripButton9_Click_1(sender As Object, e As System.EventArgs) Handles ToolStripButton9.Click
        ' Saving writes plain text and sets save.FileName, which both run buttons then use.
        Try
            save.Title = "Save Script"
            save.Filter = "Batch File | *.bat | Visual Basic Script | *.vbs | Java Script (*.js) | *.js |Windows Powershell Script | *.ps1"
            If save.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.RichTextBox1.SaveFile(save.FileName, RichTextBoxStreamType.PlainText)

            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical)

        End Try

    End Sub

    ''' <summary>
    ''' Process.Start opens the saved path with the program Windows associates with its extension.
    ''' If that throws, the user is asked to save, and a successful save only stores the path; the
    ''' script runs on the next click.
    ''' </summary>
    Private Sub ToolStripButton10_Click_1(sender As Object, e As System.EventArgs) Handles ToolStripButton10.Click
        Try
            Process.Start(save.FileName)
        Catch ex As Exception
            MsgBox("You Must Always Save Before Running Script; If You Didn't Save Please Click Ok To Save Script.", MsgBoxStyle.Critical)
            If True Then
                save.Title = "Save Script"
                ' Only three script types are offered here, unlike the four in the main save
                ' handler.
                save.Filter = "Batch File | *.bat | Visual Basic Script | *.vbs | Java Script (*.js) | *.js"
                If save.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.RichTextBox1.SaveFile(save.FileName, RichTextBoxStreamType.PlainText)
                    MsgBox("Save Completed; Click The Play Button To Run Script", MsgBoxStyle.Information)
                End If
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Asks before closing; only a Yes answer closes the form.
    ''' </summary>
    Private Sub ToolStripButton11_Click_1(sender As Object, e As System.EventArgs) Handles ToolStripButton11.Click

        Dim Message2 As String           ' Define message.
        Dim Style2 As MsgBoxStyle
        Dim Title2 As String
        Dim Response2 As MsgBoxResult
        Message2 = "Are you sure want to Close?"    ' Define message.
        ' vbDefaultButton2 makes No the default, so pressing Enter keeps the form open.
        Style2 = vbYesNo + vbQuestion + vbDefaultButton2    ' Define buttons.
        Title2 = "Prompt Before Closing."    ' Define title.
        ' Display message.
        Response2 = MsgBox(Message2, Style2, Title2)
        If Response2 = vbYes Then
            Me.Close()
        Else

        End If

    End Sub

    Private Sub ToolStripButton12_Click_1(sender As Object, e As System.EventArgs) Handles ToolStripButton12.Click
        Report_A_Bug.ShowDialog()

    End Sub

    Private Sub ToolStripButton7_MouseHover(sender As Object, e As System.EventArgs) Handles ToolStripButton7.MouseHover
        ' SpeechSynthesizer.Speak is synchronous, so the form waits until the phrase has been
        ' spoken.
        synth.Speak("Start A Brand New Script")

    End Sub

    Private Sub ToolStripButton8_MouseHover(sender As Object, e As System.EventArgs) Handles ToolStripButton8.MouseHover
        synth.Speak("Open A Script")

    End Sub

    Private Sub ToolStripButton9_MouseHover(sender As Object, e As System.EventArgs) Handles ToolStripButton9.MouseHover
        synth.Speak("Save Script")

    End Sub

    Private Sub ToolStripButton10_MouseHover(sender As Object, e As System.EventArgs) Handles ToolStripButton10.MouseHover
        synth.Speak("Run Script, Please Note That You Must Save Before Running")

    End Sub

    Private Sub ToolStripButton11_MouseHover(sender As Object, e As System.EventArgs) Handles ToolStripButton11.MouseHover
        synth.Speak("Close Application, Remember To Save")

    End Sub

    Private Sub ToolStripButton12_MouseHover(sender As Object, e As System.EventArgs) Handles ToolStripButton12.MouseHover
        synth.Speak("Report A Bug, Please No Spam")

    End Sub

    Private Sub ToolStripButton13_Click(sender As Object, e As EventArgs) Handles ToolStripButton13.Click
        Feedback.ShowDialog()

    End Sub

    Private Sub ToolStripButton13_MouseHover(sender As Object, e As EventArgs) Handles ToolStripButton13.MouseHover
        synth.Speak("Provide feedback, please don't spam.")

    End Sub

    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
        Try
            ' The saved path is wrapped in double quotes (Chr(34)) so a path with spaces reaches
            ' PowerShell's -File as a single argument.
            Shell("powershell.exe -File " & Chr(34) & save.FileName & Chr(34), AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox("Error: You either don't have powershell installed or you forgot to save before running script.", MsgBoxStyle.Critical)

        End Try

    End Sub

    ''' <summary>
    ''' Polling copies the track bar into the synthesizer volume on every tick, so a change takes
    ''' effect by the next hover.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        synth.Volume = TrackBar1.Value

    End Sub

    ''' <summary>
    ''' Any change to this option shows the notice and forces the choice back to FemaleVoice.
    ''' </summary>
    Private Sub MaleVoice_CheckedChanged(sender As Object, e As EventArgs) Handles MaleVoice.CheckedChanged
        MsgBox("Feature coming soon in the next release", MsgBoxStyle.Information, "Message From Program")
        MaleVoice.Checked = False
        FemaleVoice.Checked = True

    End Sub

    Private Sub FemaleVoice_CheckedChanged(sender As Object, e As EventArgs) Handles FemaleVoice.CheckedChanged


    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Each keystroke compares the whole box text with a few exact strings and shows a system-modal
    ''' definition on a match. Case, parentheses and trailing spaces must match, so "If...Then "
    ''' needs its final space.
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(sender As Object, e As EventArgs) Handles ToolStripTextBox1.TextChanged
        If ToolStripTextBox1.Text = "Msgbox()" Then
            MsgBox("A vbscript function, in which displays a message box with text. For example: Msbox(" & Chr(34) & "Hello World" & Chr(34) & ")", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definition of Msgbox Function")
        End If

        If ToolStripTextBox1.Text = "Dim" Then
            MsgBox("A vbscript statement, which declares variables.", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definition of Dim Statement")
        End If

        If ToolStripTextBox1.Text = "tracert" Then
            MsgBox("A batch file command which displays the path taken by packets in networks. For example: tracert www.youtube.com", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definiton of Tracert Command")
        End If

        ' Matches only when the text is Write-Host followed by a space and two double-quote
        ' characters.
        If ToolStripTextBox1.Text = "Write-Host " & Chr(34) & Chr(34) Then
            MsgBox("A powershell command in which writes text on the screen.  For example: Write-Host " & Chr(39) & "Hello World" & Chr(39), MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definition of Write-Host Command")
        End If

        If ToolStripTextBox1.Text = "Read-Host " & Chr(34) & Chr(34) Then
            MsgBox("A powershell command in which reads text on the host's console,   For example: Read-Host " & Chr(39) & "Press Any Key To Continue..." & Chr(39), MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definition of Read-Host Command")
        End If

        If ToolStripTextBox1.Text = "Kill" Then
            MsgBox("A batch file command that removes a process from memory. For example Kill Cmd.Exe", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definition of Kill Command")
        End If

        If ToolStripTextBox1.Text = "Echo" Then
            MsgBox("A batch file command that Echoes text on screen. For example: Echo Hello", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definiton of Echo Command")
        End If

        If ToolStripTextBox1.Text = "@echo off" Then
            MsgBox("A batch file command which turns of the echo of text", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definition of @echo off")
        End If

        If ToolStripTextBox1.Text = "Abs()" Then
            MsgBox("A vbscript function which finds the absolute value of a number, For Example Abs(" & Chr(34) & "-3" & Chr(34) & ")", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definition of Abs('Number')")
        End If

        If ToolStripTextBox1.Text = "Sqrt()" Then
            MsgBox("A vbscript function which finds the square root of a number, For example Sqrt(" & Chr(34) & "4" & Chr(34) & ")", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Defintion of Sqrt('Number')")
        End If

        If ToolStripTextBox1.Text = "Ping" Then
            MsgBox("A batch file command which is a computer network administration utility used to test whether a particular host is reachable across an Internet Protocol (IP) network and to measure the round-trip time for packets sent from the local host to a destination computer, including the local host's own interfaces. For Example ping www.youtube.com", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definiton of Ping Command")
        End If

        If ToolStripTextBox1.Text = "If...Then " Then
            MsgBox("A conditional statement used in visual basic and other scripting languages. For example: If 'this happens' then 'that happens'.", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definiton of If...Then")
        End If

        If ToolStripTextBox1.Text = "If...Then...Else " Then
            MsgBox("A conditional statement; for example If 'this happens Then 'that happens' Else 'do something'.", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "Definition of Else If")
        End If

        If ToolStripTextBox1.Text = "Sin()" Then
            MsgBox("A vbscribe function which finds the sine of a number. For example: Sin(" & Chr(34) & "0" & Chr(34) & ")", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "A definition of Sin()")
        End If

        If ToolStripTextBox1.Text = "Cos()" Then
            MsgBox("A vbscript function which finds the cosine of a number. For example: Cos(" & Chr(34) & "0" & Chr(34) & ")", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, "A definition of Cos()")
        End If

    End Sub

    Private Sub Form2_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Every Control press adds the five words again, so repeats pile up until Escape clears
        ' the list.
        If e.KeyCode = Keys.ControlKey Then
            Intellisense.Visible = True

            Intellisense.Items.Add("Dim")
            Intellisense.Items.Add("tracert")
            Intellisense.Items.Add("MsgBox")
            Intellisense.Items.Add("Ping")
            Intellisense.Items.Add("If")
        End If

        If e.KeyCode = Keys.Escape Then
            Intellisense.Visible = False
            Intellisense.Items.Clear()
        End If
    End Sub

    Private Sub ToolStripStatusLabel3_Click(sender As Object, e As EventArgs)

    End Sub
End Class
