' Builds an animated GIF from a list of image paths and previews it. Paths added through the
' dialog are encoded in list order as frames. The written GIF is then decoded again and each frame
' is saved as a PNG. Selecting a list entry previews that file in pbFrame.
Imports System.Drawing.Image
Imports Gif.Components

Public Class Form1

    Private open As New OpenFileDialog
    Public csProjectPath As String


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            MsgBox("Make Sure To Clear Listbox Images Before Adding Images To Animate", vbInformation)

            ' Each of the three entries added below equals the dialog's current FileName, since no
            ' dialog has been shown yet at load; the message above asks the user to clear them.
            Dim s As String() = {open.FileName, open.FileName, open.FileName}

            csProjectPath = Application.StartupPath
            ' Removes a Debug or Release build folder suffix so the path points at the project
            ' folder.
            csProjectPath = Replace(csProjectPath, "\bin\Debug", "")
            csProjectPath = Replace(csProjectPath, "\bin\Release", "")
            For Each i As String In s
                lstFrames.Items.Add(open.FileName)
            Next
            If lstFrames.Items.Count > 0 Then
                lstFrames.SelectedIndex = 0
                pbFrame.ImageLocation = lstFrames.Items.Item(0).ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

 
    Private Sub btnAnimate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnimate.Click
        Try
            Dim i As Integer
            ' Folder and file name are joined with no separator added, so one of the boxes must
            ' supply the backslash.
            Dim file As String = TextBox1.Text & TextBox2.Text
            Dim encoder As AnimatedGifEncoder = New AnimatedGifEncoder
            encoder.Start(file)
            ' A non-numeric delay makes CInt throw, which the Catch below reports.
            encoder.SetDelay(CInt(TextBox3.Text))
            encoder.SetRepeat(0)
            For i = 0 To lstFrames.Items.Count - 1
                ' Using disposes each source image once it is encoded, releasing its file.
                Using frame As Image = Image.FromFile(CStr(lstFrames.Items.Item(i)))
                    encoder.AddFrame(frame)
                End Using
            Next i
            encoder.Finish()

            Dim decoder As GifDecoder = New GifDecoder
            decoder.Read(file)
            For i = 0 To decoder.GetFrameCount() - 1
                Dim frame As Image = decoder.GetFrame(i)
                ' Each PNG name is the GIF path plus a new GUID, so repeated runs do not overwrite
                ' earlier frames.
                frame.Save(file & Guid.NewGuid.ToString & ".png", System.Drawing.Imaging.ImageFormat.Png)
            Next i

            pbAnimated.ImageLocation = file

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        lstFrames.Items.Clear()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            open.Title = "Add Images"
            ' Only .jpg files are offered, and one path is appended per confirmed dialog.
            open.Filter = "Images |*.jpg"
            If open.ShowDialog() = DialogResult.OK Then
                lstFrames.Items.Add(open.FileName)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub lstFrames_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFrames.SelectedIndexChanged
        pbFrame.ImageLocation = CStr(lstFrames.SelectedItem)
    End Sub

      
End Class
