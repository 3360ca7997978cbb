Imports System.IO
Imports Visual_Script_Studio_2010_Beta

Public Class ScriptStudioTests

    Public Sub New()
        Reset()
    End Sub

    ''' <summary>Starts the editor as the program does, closing the start-up window.</summary>
    Private Shared Function Editor() As Form2
        ' Form2 opens the start-up Form1 modally as it is shown; this answer presses the start-up
        ' window's button to close it.
        Answer(Sub(window) DirectCast(window, Form1).Button1.PerformClick())
        Dim form As New Form2
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub TheStartUpWindowShowsBeforeTheEditor()
        ' Starts True so that the assert fails if the answer never runs.
        Dim editorShown = True
        Using form As New Form2
            Answer(Sub(window)
                       ' Read while the start-up window is open: False means that window opened
                       ' before the editor showed.
                       editorShown = form.Visible
                       DirectCast(window, Form1).Button1.PerformClick()
                   End Sub)
            form.Show()
            Assert.False(editorShown)
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TypingColoursKeywordsBlueAndCommentsGreen()
        Using form = Editor()
            Dim editor = form.RichTextBox1
            For Each character In "Dim x" & vbLf & "If y // note" & vbLf & "' said"
                ' Inserted as single characters, like keystrokes, rather than by one assignment of
                ' the whole text.
                editor.SelectedText = character
            Next
            Assert.Equal("Dim x" & vbLf & "If y // note" & vbLf & "' said", editor.Text)
            ' Start, length and colour: Dim at 0 and If at 6 in blue, x at 4 in black, // note at
            ' 11 in green, and ' said at 19 in dark green.
            For Each span In {Tuple.Create(0, 3, Color.Blue), Tuple.Create(4, 1, Color.Black), Tuple.Create(6, 2, Color.Blue),
                              Tuple.Create(11, 7, Color.Green), Tuple.Create(19, 6, Color.DarkGreen)}
                editor.Select(span.Item1, span.Item2)
                Assert.Equal(span.Item3, editor.SelectionColor)
                ' Only the blue keywords are bold.
                Assert.Equal(span.Item3 = Color.Blue, editor.SelectionFont.Bold)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub NewOpenAndSaveWorkOnPlainText()
        Dim script = TempFile(".ps1")
        Using form = Editor()
            form.RichTextBox1.Text = "Write-Host hello"
            AnswerFile(script)
            ' ToolStripButton9 saves through the file answer, 7 clears the editor, and 8 opens the
            ' file back.
            form.ToolStripButton9.PerformClick()
            Assert.Equal("Write-Host hello", File.ReadAllText(script))
            form.ToolStripButton7.PerformClick()
            Assert.Equal("", form.RichTextBox1.Text)
            AnswerFile(script)
            form.ToolStripButton8.PerformClick()
            Assert.Equal("Write-Host hello", form.RichTextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RunScriptBeforeSavingAsksToSave()
        Dim script = TempFile(".bat")
        Using form = Editor()
            ' Running unsaved opens three windows in turn: the advice box, the save dialog and the
            ' confirmation box; the answers are queued in that order.
            AnswerWith()
            AnswerFile(script)
            AnswerWith()
            form.ToolStripButton10.PerformClick()
        End Using
        Assert.Equal({"You Must Always Save Before Running Script; If You Didn't Save Please Click Ok To Save Script.",
                      "Save Completed; Click The Play Button To Run Script"}, Messages)
        ' The save writes the file even though the editor is empty.
        Assert.True(File.Exists(script))
    End Sub

    <Fact>
    Public Sub RunPowershellScriptRunsTheSavedScript()
        Dim script = TempFile(".ps1"), written = TempFile(".txt")
        Using form = Editor()
            ' The script writes a file whose existence proves it ran; the path is quoted for
            ' PowerShell.
            form.RichTextBox1.Text = "Set-Content -Path """ & written & """ -Value ran"
            AnswerFile(script)
            form.ToolStripButton9.PerformClick()
            ' ToolStripButton14 runs the saved script through powershell; up to 60 seconds are
            ' allowed for the file to appear.
            form.ToolStripButton14.PerformClick()
            Assert.True(PumpUntil(Function() File.Exists(written), 60))
        End Using
        ' Running a saved script opens no message box.
        Assert.Empty(Messages)
        Assert.Equal("ran", File.ReadAllText(written).Trim())
    End Sub

    <Fact>
    Public Sub CloseAsksAndClosesOnlyOnYes()
        Using form = Editor()
            ' No keeps the editor; Yes closes and disposes it.
            AnswerWith(DialogResult.No)
            form.ToolStripButton11.PerformClick()
            Assert.False(form.IsDisposed)
            AnswerWith(DialogResult.Yes)
            form.ToolStripButton11.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
        Assert.Equal({"Are you sure want to Close?", "Are you sure want to Close?"}, Messages)
    End Sub

    <Fact>
    Public Sub ReportABugAndProvideFeedbackSaveTheirText()
        Dim saved As New List(Of String)
        Using form = Editor()
            ' The bug-report and feedback buttons each open a Report_A_Bug window; Feedback is a
            ' subclass with its own title.
            For Each button In {form.ToolStripButton12, form.ToolStripButton13}
                ' The window is answered from the message loop, so the save dialog that its button
                ' opens is answered next, by the file answer queued after it.
                Answer(Sub(window)
                           Dim dialog = DirectCast(window, Report_A_Bug)
                           ' The window's title goes into the text, so each saved file shows which
                           ' window wrote it.
                           dialog.TextBox1.Text = dialog.Text
                           dialog.Button1.PerformClick()
                       End Sub)
                saved.Add(TempFile(".txt"))
                AnswerFile(saved.Last())
                button.PerformClick()
            Next
        End Using
        Assert.Equal({"Report A Bug", "Provide Feedback"}, saved.Select(Function(file) System.IO.File.ReadAllText(file)))
    End Sub

    <Fact>
    Public Sub HoveringAButtonSpeaksItsHintAtTheChosenVolume()
        Using form = Editor()
            ' The trackbar sets the volume that the hover is spoken at.
            form.TrackBar1.Value = 40
            PumpUntil(Function() False, 1)
            Assert.Equal("Speak (volume 40): Start A Brand New Script" & Environment.NewLine,
                         Spoken(Sub() Raise(form.ToolStripButton7, "OnMouseHover", EventArgs.Empty)))
        End Using
    End Sub

    <Fact>
    Public Sub ClickingTheStatusBarLabelSaysDisablingIsComingSoon()
        Using form = Editor()
            form.TrackBar1.Value = 40
            ' The status-strip item at 10, 10.
            Dim label = form.StatusStrip1.GetItemAt(10, 10)
            ' This item speaks at volume 100 although the trackbar is at 40.
            Assert.Equal("Speak (volume 100): Feature  To  Disable  Is  Coming Soon." & Environment.NewLine,
                         Spoken(Sub() label.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub ScriptingDictionaryDefinesAnExactEntry()
        Using form = Editor()
            ' "Di" matches no entry and opens nothing; "Dim" matches exactly and opens one box
            ' with its definition.
            form.ToolStripTextBox1.Text = "Di"
            AnswerWith()
            form.ToolStripTextBox1.Text = "Dim"
        End Using
        Assert.Equal({"A vbscript statement, which declares variables."}, Messages)
    End Sub

    <Fact>
    Public Sub CtrlShowsTheIntellisenseListWhoseChosenWordGoesInAndEscapeHidesIt()
        Using form = Editor()
            ' Pressing the Ctrl key on the form fills the list and shows it.
            Raise(form, "OnKeyDown", New KeyEventArgs(Keys.ControlKey))
            Assert.True(form.Intellisense.Visible)
            Assert.Equal({"Dim", "tracert", "MsgBox", "Ping", "If"}, form.Intellisense.Items.Cast(Of String)())
            ' The word chosen in the list goes in at the caret with the next keystroke, once.
            form.RichTextBox1.SelectedText = "Dim x"
            ' Index 3 is Ping; after two typed spaces the text is "Dim x Ping ", so the word went
            ' in only once.
            form.Intellisense.SelectedIndex = 3
            For Each character In "  "
                form.RichTextBox1.SelectedText = character
            Next
            Assert.Equal("Dim x Ping ", form.RichTextBox1.Text)
            Raise(form, "OnKeyDown", New KeyEventArgs(Keys.Escape))
            Assert.False(form.Intellisense.Visible)
            ' Escape also empties the list.
            Assert.Equal(0, form.Intellisense.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MaleVoiceIsComingSoonAndFemaleVoiceStays()
        Using form = Editor()
            AnswerWith()
            ' Checking MaleVoice shows the coming-soon message and falls back to FemaleVoice; more
            ' than one box may open, and Dialogs closes any past the first while still recording
            ' its text.
            form.MaleVoice.Checked = True
            Assert.False(form.MaleVoice.Checked)
            Assert.True(form.FemaleVoice.Checked)
        End Using
        Assert.NotEmpty(Messages)
        Assert.All(Messages, Sub(message) Assert.Equal("Feature coming soon in the next release", message))
    End Sub

End Class
