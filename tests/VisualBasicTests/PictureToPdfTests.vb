Imports System.IO
Imports E_Z_Picture_To_PDF_Converter__Beta_
Imports iTextSharp.text.pdf

Public Class PictureToPdfTests

    Public Sub New()
        Reset()
    End Sub

    ''' <summary>
    ''' A shown converter with the picture's path and a 400 by 400 size typed in.
    ''' </summary>
    Private Shared Function Converter(ByVal picture As String) As Form2
        Dim form As New Form2
        form.Show()
        form.TextBox1.Text = picture
        form.heightvalue.Text = "400"
        form.widthvalue.Text = "400"
        Return form
    End Function

    Private Shared Function PageContent(ByVal reader As PdfReader) As String
        ' The raw content stream of page 1, read as ASCII so its drawing operators can be
        ' searched.
        Return System.Text.Encoding.ASCII.GetString(reader.GetPageContent(1))
    End Function

    <Fact>
    Public Sub BrowseShowsTheChosenPicturesPath()
        Dim picture = MakeJpeg(80, 60, Color.Green)
        Using form As New Form2
            form.Show()
            AnswerFile(picture)
            form.Button2.PerformClick()
            Assert.Equal(picture, form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConvertWritesThePictureScaledToFitAndCentredAndCancelWritesNothing()
        Dim pdf = TempFile(".pdf"), cancelled = TempFile(".pdf")
        Using form = Converter(MakeJpeg(800, 600, Color.Green))
            AnswerFile(pdf)
            ' The first click saves through the queued file answer; the second click's save dialog
            ' is cancelled.
            form.Button1.PerformClick()
            AnswerWith(DialogResult.Cancel)
            form.Button1.PerformClick()
        End Using
        Using reader As New PdfReader(pdf)
            ' The cm operator draws the 800 by 600 picture at 400 by 300, its ratio kept inside
            ' 400 by 400, with its left edge at 97.5, which centres it on a page 595 points wide.
            Assert.Contains("q 400 0 0 300 97.5 ", PageContent(reader))
        End Using
        Assert.False(File.Exists(cancelled))
    End Sub

    <Fact>
    Public Sub EncryptMakesThePdfOpenOnlyWithTheKeyThatTypingMasks()
        Dim pdf = TempFile(".pdf")
        Using form = Converter(MakeJpeg(80, 60, Color.Green))
            ' The encryption controls are private WithEvents, so Part fetches them by reflection.
            Part(Of CheckBox)(form, "CheckBox1").Checked = True
            Assert.False(Part(Of TextBox)(form, "key").UseSystemPasswordChar)
            Part(Of TextBox)(form, "key").Text = "secret"
            ' The key box masks its text only once something has been typed into it.
            Assert.True(Part(Of TextBox)(form, "key").UseSystemPasswordChar)
            AnswerFile(pdf)
            form.Button1.PerformClick()
        End Using
        Assert.Throws(Of BadPasswordException)(Sub() Call New PdfReader(pdf).Close())
        ' The typed key, as ASCII bytes, opens the file.
        Using reader As New PdfReader(pdf, System.Text.Encoding.ASCII.GetBytes("secret"))
            ' The page still draws the image, so the content was decrypted.
            Assert.Contains("/img0 Do", PageContent(reader))
        End Using
    End Sub

    <Fact>
    Public Sub SaveEncryptionKeyAdvisesThenWritesTheKey()
        Dim saved = TempFile(".log")
        Using form As New Form2
            form.Show()
            Part(Of TextBox)(form, "key").Text = "secret"
            ' The advice box opens before the save dialog, and Dialogs answers windows in the
            ' order they open, so the OK answer is queued first.
            AnswerWith()
            AnswerFile(saved)
            form.Button3.PerformClick()
        End Using
        Assert.StartsWith("I Recomend You Save The Encryption Key", Assert.Single(Messages))
        Assert.Equal("secret", File.ReadAllText(saved))
    End Sub

    <Fact>
    Public Sub APdfExceptionOrASizeThatIsNoNumberIsSpoken()
        ' A JPEG whose embedded colour profile has two components, which PDF cannot hold.
        Dim picture = MakeJpeg(80, 60, Color.Green)
        ' A 132-byte profile: size 132 in its big-endian size field, colour space 2CLR and
        ' connection space XYZ from offset 16, and the acsp signature at 36.
        Dim profile(131) As Byte
        profile(3) = 132
        System.Text.Encoding.ASCII.GetBytes("2CLRXYZ ").CopyTo(profile, 16)
        System.Text.Encoding.ASCII.GetBytes("acsp").CopyTo(profile, 36)
        Dim payload = System.Text.Encoding.ASCII.GetBytes("ICC_PROFILE" & ChrW(0) & ChrW(1) & ChrW(1)).Concat(profile).ToArray()
        Dim jpeg = File.ReadAllBytes(picture)
        ' Inserts, after the two start-of-image bytes, an APP2 segment FF E2 whose length 146 + 2
        ' = 148 counts the payload (14 header bytes plus the profile) and the length bytes
        ' themselves.
        File.WriteAllBytes(picture, jpeg.Take(2).Concat({&HFF, &HE2, 0, CByte(payload.Length + 2)}.Select(Function(b) CByte(b))).Concat(payload).Concat(jpeg.Skip(2)).ToArray())
        Dim spoken = Dialogs.Spoken(Sub()
                                        Using form = Converter(picture)
                                            AnswerFile(TempFile(".pdf"))
                                            form.Button1.PerformClick()
                                        End Using
                                    End Sub)
        Assert.Contains("Error In Processing Pdf, Because 2 Component(s) is not supported", spoken)
        ' So is a width that is no number.
        spoken = Dialogs.Spoken(Sub()
                                    Using form = Converter(MakeJpeg(80, 60, Color.Green))
                                        ' An empty width cannot be converted to Single.
                                        form.widthvalue.Text = ""
                                        AnswerFile(TempFile(".pdf"))
                                        form.Button1.PerformClick()
                                    End Using
                                End Sub)
        Assert.Contains("Error In Processing Pdf, Because Conversion from string """" to type 'Single' is not valid.", spoken)
    End Sub

End Class
