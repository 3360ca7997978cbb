Imports System.IO
Imports Gif_Animator__BETA_

Public Class GifAnimatorTests

    Public Sub New()
        Reset()
    End Sub

    Private Shared Function Started() As Form1
        ' The form shows a warning box as it starts, so an OK answer is queued before Show.
        AnswerWith()
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartWarnsAndClearEmptiesTheList()
        Using form = Started()
            Assert.Equal({"Make Sure To Clear Listbox Images Before Adding Images To Animate"}, Messages)
            ' The form starts with three entries in the list.
            Assert.Equal(3, form.lstFrames.Items.Count)
            form.Button1.PerformClick()
            Assert.Equal(0, form.lstFrames.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AddImagesAddsTheChosenFileAndSelectingShowsIt()
        Dim picture = MakeJpeg(40, 30, Color.Red)
        Using form = Started()
            AnswerFile(picture)
            form.Button2.PerformClick()
            ' The chosen file is appended after the three starting entries, at index 3.
            Assert.Equal(picture, form.lstFrames.Items(3))
            form.lstFrames.SelectedIndex = 3
            Assert.Equal(picture, form.pbFrame.ImageLocation)
        End Using
    End Sub

    <Fact>
    Public Sub AnimateWritesALoopingGifWithTheDelayAndSavesItsFrames()
        ' A fresh folder under a unique temporary name, ending in a separator because the form's
        ' output path is this text followed by the file name.
        Dim folder = Directory.CreateDirectory(TempFile("")).FullName & Path.DirectorySeparatorChar
        Using form = Started()
            ' Clears the three starting entries, so exactly two frames animate.
            form.Button1.PerformClick()
            form.lstFrames.Items.AddRange({MakeJpeg(40, 30, Color.Red), MakeJpeg(40, 30, Color.Blue)})
            form.TextBox1.Text = folder
            form.TextBox2.Text = "animation.gif"
            ' 250 milliseconds, which the GIF holds as 25 hundredths of a second.
            form.TextBox3.Text = "250"
            form.btnAnimate.PerformClick()
            Assert.Equal(folder & "animation.gif", form.pbAnimated.ImageLocation)
        End Using
        ' Only the start-up warning was recorded: animating opens no message box.
        Assert.Equal(1, Messages.Count)
        ' Code page 28591 maps each byte to the character of the same value, so byte patterns can
        ' be searched as text.
        Dim content = System.Text.Encoding.GetEncoding(28591).GetString(File.ReadAllBytes(folder & "animation.gif"))
        ' The looping extension with a count of 0, then one control block a frame, each with the
        ' delay in hundredths of a second.
        Assert.Contains("NETSCAPE2.0" & ChrW(3) & ChrW(1) & ChrW(0) & ChrW(0), content)
        ' Splits at each graphic control extension (0x21 0xF9, block size 4); Skip(1) drops what
        ' comes before the first, leaving one piece per frame.
        Dim blocks = content.Split({ChrW(&H21) & ChrW(&HF9) & ChrW(4)}, StringSplitOptions.None).Skip(1).ToArray()
        Assert.Equal(2, blocks.Length)
        ' After the packed byte, the delay is little-endian: 25 + 0 × 256 = 25.
        Assert.All(blocks, Sub(block) Assert.Equal(25, AscW(block(1)) + AscW(block(2)) * 256))
        Assert.Equal(2, Directory.GetFiles(folder, "animation.gif*.png").Length)
    End Sub

    <Fact>
    Public Sub AnimateReportsAnEmptyDelayAndEntriesThatAreNoPictures()
        Dim folder = Directory.CreateDirectory(TempFile("")).FullName & Path.DirectorySeparatorChar
        Using form = Started()
            form.lstFrames.Items.Clear()
            form.lstFrames.Items.Add(MakeJpeg(40, 30, Color.Red))
            form.TextBox1.Text = folder
            form.TextBox2.Text = "animation.gif"
            AnswerWith()
            form.btnAnimate.PerformClick()
            form.TextBox3.Text = "250"
            form.lstFrames.Items.Add("")
            AnswerWith()
            form.btnAnimate.PerformClick()
        End Using
        ' The start-up warning, the failed conversion of the empty delay, and the report on the
        ' empty entry.
        Assert.Equal(3, Messages.Count)
        Assert.Contains("Conversion from string """" to type 'Integer' is not valid.", Messages(1))
        Assert.False(File.Exists(folder & "animation.gif"))
    End Sub

End Class
