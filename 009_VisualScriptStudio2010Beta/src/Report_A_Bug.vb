''' <summary>
''' Saves the text box to a file picked in a dialog titled after this window; Cancel leaves the
''' window open.
''' </summary>
Public Class Report_A_Bug

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SaveFileDialog1.Title = Me.Text
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            IO.File.WriteAllText(SaveFileDialog1.FileName, TextBox1.Text)
            Me.Close()
        End If
    End Sub

End Class
