Imports System.Windows.Forms
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Public Class Form2


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim pdfStream As IO.FileStream = Nothing
        Try

            'Set Save Dialog
            Dim Save_Dialog As New SaveFileDialog
            Save_Dialog.Title = "Convert Image To As Portable Document Format."
            Save_Dialog.Filter = "Portable Document Format | *.pdf"
            ' Leave before any file is created, so cancelling writes nothing.
            If Save_Dialog.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If

            'Set PDF Variables
            Dim pdfDoc As New Document
            Dim imageFileLocation As String
            Dim pdfImage As iTextSharp.text.Image

            ' FileMode.Create empties any existing file at this path as soon as the writer is
            ' made.
            pdfStream = New IO.FileStream(Save_Dialog.FileName, IO.FileMode.Create)
            Dim pdfwriter As PdfWriter = PdfWriter.GetInstance(pdfDoc, pdfStream)
            'Open PDF Document
            If CheckBox1.Checked = True Then
                ' Encryption must be set before Open. The key box text is the user password, and
                ' only copying is allowed.
                pdfwriter.SetEncryption(True, key.Text, Nothing, PdfWriter.ALLOW_COPY)
            End If
            pdfDoc.Open()


            'Set pdf location of image
            imageFileLocation = TextBox1.Text()
            ' ScaleToFit below keeps the aspect ratio, so an 800 by 600 picture fitted to 400 by
            ' 400 becomes 400 by 300.
            pdfImage = iTextSharp.text.Image.GetInstance(imageFileLocation)

            'Set size of image
            pdfImage.ScaleToFit(CSng(widthvalue.Text), CSng(heightvalue.Text))

            'Set alignment of image
            pdfImage.Alignment = iTextSharp.text.Image.MIDDLE_ALIGN

            'Add Conversion Into PDF
            pdfDoc.Add(pdfImage)

            ' Close PDF
            pdfDoc.Close()


        Catch ex As Exception

            'Speak Error Message
            Dim PDF_Error_Message As New Speech.Synthesis.SpeechSynthesizer
            ' A PdfException, a size that is no number or an image that can't be read: its message
            ' is spoken.
            PDF_Error_Message.Speak("Error In Processing Pdf, Because " & ex.Message)
        Finally
            ' Closing the document closed the file already; after an error this releases it.
            If pdfStream IsNot Nothing Then pdfStream.Close()
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Choose Image To Convert PDF

        Dim Image_Dialog As New OpenFileDialog

        Image_Dialog.Title = "Choose An Image File To Convert."
        ' Any file can be chosen here, not only pictures.
        Image_Dialog.Filter = "All Image Files | *.*"

        If Image_Dialog.ShowDialog = DialogResult.OK Then
            TextBox1.Text = Image_Dialog.FileName

        End If

    End Sub

    Private Sub key_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles key.TextChanged
        ' Masking starts with the first keystroke, not when the form opens.
        key.UseSystemPasswordChar = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        MessageBox.Show("I Recomend You Save The Encryption Key In A Flash Drive Or External Hard Drive. Incase If Your Computer Crashes or Someone Hacks Your Computer. So I'd Suggest To Save It In A Safe and Secure Removable Storage Device.", "Important Information Before Saving.", MessageBoxButtons.OK, MessageBoxIcon.Information)
        SaveFileDialog2.Title = "Save Encryption Key"
        SaveFileDialog2.Filter = " Log File | *.log"
        If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
            ' The key is written as plain text and replaces any file already at that path.
            IO.File.WriteAllText(SaveFileDialog2.FileName(), key.Text)
        End If
    End Sub

End Class
