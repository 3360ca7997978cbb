Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows that a job opens, in the order they open, from a timer on the
''' test's own message loop. Under Mono message boxes and file dialogs are ordinary forms.
''' </summary>
Module Dialogs

    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly answered As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50}

    ''' <summary>The text of each message box, in the order they opened.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Clears what an earlier test left, and starts answering on this test's thread.</summary>
    Public Sub Reset()
        answers.Clear()
        ' A closed dialog is hidden, not disposed: a default instance may show again.
        answered.Clear()
        Messages.Clear()
        timer.Stop()
        timer.Start()
    End Sub

    ''' <summary>Hands the next modal window that opens to answer.</summary>
    Public Sub Answer(ByVal answer As Action(Of Form))
        answers.Enqueue(answer)
    End Sub

    ''' <summary>Closes the next message box (or dialog) with result.</summary>
    Public Sub AnswerWith(Optional ByVal result As DialogResult = DialogResult.OK)
        Answer(Sub(window) window.DialogResult = result)
    End Sub

    ''' <summary>Types fileName into the next file dialog and clicks its Open or Save button.</summary>
    Public Sub AnswerFile(ByVal fileName As String)
        Answer(Sub(dialog)
                   Dim controls = AllControls(dialog)
                   controls.OfType(Of ComboBox).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   controls.OfType(Of Button).First(Function(button) button.Text = "Open" OrElse button.Text = "Save").PerformClick()
               End Sub)
    End Sub

    ''' <summary>Runs the message loop until done is true, for at most the given seconds.</summary>
    Public Function PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While Not done() AndAlso DateTime.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return done()
    End Function

    ''' <summary>A new file name in the temporary folder.</summary>
    Public Function TempFile(ByVal extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & extension)
    End Function

    ''' <summary>A flat-coloured JPEG of the given size, as a picture for the jobs to read.</summary>
    Public Function MakeJpeg(ByVal width As Integer, ByVal height As Integer, ByVal colour As Color) As String
        Dim file = TempFile(".jpg")
        Using picture As New Bitmap(width, height), pen = Graphics.FromImage(picture)
            pen.Clear(colour)
            picture.Save(file, Imaging.ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    ''' <summary>What the speech stand-in writes while the action runs.</summary>
    Public Function Spoken(ByVal action As Action) As String
        Dim output As New StringWriter
        Dim standardOutput = Console.Out
        Console.SetOut(output)
        Try
            action()
        Finally
            Console.SetOut(standardOutput)
        End Try
        Return output.ToString()
    End Function

    ''' <summary>Calls a control's protected On… method, as the control does when the event comes.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>A control that the form declares Private WithEvents.</summary>
    Public Function Part(Of T)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), T)
    End Function

    Private Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(AllControls(child))
        Next
        Return found
    End Function

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each window As Form In Application.OpenForms
            If window.Modal AndAlso window.Visible AndAlso answered.Add(window) Then
                Dim text = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(window)))
                ' A window that no test expects is closed, so that its test fails instead of waiting.
                Dim handle = If(answers.Count > 0, answers.Dequeue(), Sub(unexpected As Form) unexpected.Close())
                ' Answered from the message loop, so that a window the answer opens is answered too.
                window.BeginInvoke(handle, window)
                Return
            End If
        Next
    End Sub

End Module
