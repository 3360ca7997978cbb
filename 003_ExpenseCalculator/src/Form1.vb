''' <summary>
''' Turns seven amounts typed into the form into a total and into each amount's share of that total.
''' The Button1 handler sums the boxes and writes the result to TextBox15. Every share handler then
''' reads TextBox15 back as text, divides one box by it, and writes the fraction to its own result
''' box. Because the total lives only in that text box, a hand edit to TextBox15 changes every share
''' computed afterwards. Each handler catches only InvalidCastException and shows the same message.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' The income box TextBox6 is summed together with the six expense boxes. With 30, 60, 900,
    ''' 200, 0, 150 and 40 in TextBox1 to TextBox7, the total shown is 1380.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim Water, Electric, Mortgage, Realstate, Grocery, Income, Gas, Total As Single

        Try
            ' Each assignment converts the text to Single implicitly; an empty or non-numeric box
            ' throws InvalidCastException, which the Catch reports.
            Water = TextBox1.Text
            Electric = TextBox2.Text
            Mortgage = TextBox3.Text
            Grocery = TextBox4.Text
            Realstate = TextBox5.Text
            Income = TextBox6.Text
            Gas = TextBox7.Text

            Total = Water + Electric + Mortgage + Realstate + Grocery + Income + Gas

            ' Only this text copy of Total outlives the handler, so the share handlers parse it
            ' again rather than recomputing the sum.
            TextBox15.Text = Total
        Catch ex As InvalidCastException
            MsgBox("Please Enter A Number In Each Box.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Dim Percent, Total, Income As Single

        ' Reads the shown total, so Calculate must run first; a total of zero yields Infinity or
        ' NaN rather than an error.
        Try
            Total = TextBox15.Text
            Income = TextBox6.Text
            ' The result is a fraction, not a percent: 150 / 600 gives 0.25.
            Percent = Income / Total
            TextBox13.Text = Percent
        Catch ex As InvalidCastException
            MsgBox("Please Enter A Number In Each Box.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' The share of TextBox1, held here as Bills, goes to TextBox8; with the total above, 30 / 1380
    ''' shows about 0.02173913.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim Percent, Total, Bills As Single

        Try
            Total = TextBox15.Text
            Bills = TextBox1.Text
            Percent = Bills / Total
            TextBox8.Text = Percent
        Catch ex As InvalidCastException
            MsgBox("Please Enter A Number In Each Box.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Unlike the Single handlers, the late-bound division of two strings produces a Double, so
        ' these results show more digits.
        Dim Total, Electric, ElecPer As Object

        Try
            ' Object variables make the division late-bound; both strings are converted to numbers at
            ' run time.
            Total = TextBox15.Text
            Electric = TextBox2.Text
            ElecPer = Electric / Total
            TextBox9.Text = ElecPer
        Catch ex As InvalidCastException
            MsgBox("Please Enter A Number In Each Box.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        ' Only OK closes; Cancel leaves the form open.
        If MsgBox(" Are You Sure You Want To Close", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Follows the same late-bound pattern as the electric share and writes the grocery fraction
    ''' from TextBox4 to TextBox11.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim Grocery, Total, GroPer As Object

        Try
            Total = TextBox15.Text
            Grocery = TextBox4.Text
            GroPer = Grocery / Total
            TextBox11.Text = GroPer
        Catch ex As InvalidCastException
            MsgBox("Please Enter A Number In Each Box.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Divides the TextBox5 amount by the total through late-bound Object division and writes the
    ''' result to TextBox12.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim RealPer, Total, Realstate As Object

        Try
            Total = TextBox15.Text
            Realstate = TextBox5.Text
            RealPer = Realstate / Total
            TextBox12.Text = RealPer
        Catch ex As InvalidCastException
            MsgBox("Please Enter A Number In Each Box.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Divides TextBox7 by the total and shows the result as a Single fraction in TextBox14.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        Dim Percent, Total, Gas As Single

        Try
            Total = TextBox15.Text
            Gas = TextBox7.Text
            Percent = Gas / Total
            TextBox14.Text = Percent
        Catch ex As InvalidCastException
            MsgBox("Please Enter A Number In Each Box.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Divides TextBox3 by the total and shows the result in TextBox10; 900 / 1380 gives about
    ''' 0.6521739.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim Total, Mortgage, MorPer As Single

        Try
            Total = TextBox15.Text
            Mortgage = TextBox3.Text
            MorPer = Mortgage / Total
            TextBox10.Text = MorPer
        Catch ex As InvalidCastException
            MsgBox("Please Enter A Number In Each Box.", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Form2 is reached through its default instance, and nothing is passed to it or read back from
    ''' it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Modal; Form1 stays blocked until the calculator window closes.
        Form2.ShowDialog()

    End Sub

End Class
