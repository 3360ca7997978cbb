''' <summary>
''' Four buttons each read the first two text boxes into Singles through Visual Basic's implicit
''' string conversion, apply addition, subtraction, multiplication or division, and write the result
''' to the third box. Text that is no number throws an InvalidCastException. With 12 and 3 the
''' buttons give 15, 9, 36 and 4.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim First, Second As Single

        First = TextBox1.Text
        Second = TextBox2.Text
        TextBox3.Text = First + Second

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim First, Second As Single

        First = TextBox1.Text
        Second = TextBox2.Text
        TextBox3.Text = First - Second

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim First, Second As Single

        First = TextBox1.Text
        Second = TextBox2.Text
        TextBox3.Text = First * Second

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim First, Second As Single

        First = TextBox1.Text
        Second = TextBox2.Text
        TextBox3.Text = First / Second

    End Sub

End Class
