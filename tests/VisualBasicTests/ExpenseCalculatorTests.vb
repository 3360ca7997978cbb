Imports Expense_Calculator

Public Class ExpenseCalculatorTests

    Public Sub New()
        ' Dialogs keeps shared state across tests, so queued answers and recorded messages from an
        ' earlier test are cleared first.
        Reset()
    End Sub

    ''' <summary>
    ''' Fills the seven expense boxes with 10, 20, … 70, whose sum is 280.
    ''' </summary>
    Private Shared Function Expenses() As Form1
        Dim form As New Form1
        form.Show()
        Dim boxes = {form.TextBox1, form.TextBox2, form.TextBox3, form.TextBox4, form.TextBox5, form.TextBox6, form.TextBox7}
        For row = 0 To 6
            boxes(row).Text = CStr((row + 1) * 10)
        Next
        Return form
    End Function

    <Fact>
    Public Sub CalculateShowsTheSumOfTheSevenExpensesAndReportsAnEmptyBox()
        Using form = Expenses()
            form.Button1.PerformClick()
            Assert.Equal("280", form.TextBox15.Text)
            ' An empty box is reported and the total stays.
            form.TextBox7.Text = ""
            ' The empty-box message box opens modally inside the click; this queued answer closes
            ' it with OK.
            AnswerWith()
            form.Button1.PerformClick()
            ' The total from the first click, 10 + 20 + … + 70 = 280, is left as it was.
            Assert.Equal("280", form.TextBox15.Text)
            Assert.Equal({"Please Enter A Number In Each Box."}, Messages)
        End Using
    End Sub

    <Fact>
    Public Sub EachRowsPercentButtonDividesItsAmountByTheTotalOrReportsNoTotal()
        Using form = Expenses()
            ' A total of 200 set by hand: row 0 should show 10 / 200 = 0.05, and row 6 should show
            ' 70 / 200 = 0.35.
            form.TextBox15.Text = "200"
            Dim buttons = {form.Button3, form.Button4, form.Button5, form.Button6, form.Button7, form.Button8, form.Button9}
            Dim results = {form.TextBox8, form.TextBox9, form.TextBox10, form.TextBox11, form.TextBox12, form.TextBox13, form.TextBox14}
            For row = 0 To 6
                buttons(row).PerformClick()
                Assert.Equal(((row + 1) * 10 / 200).ToString(), results(row).Text)
            Next
            ' Without a total each button reports it.
            form.TextBox15.Text = ""
            ' Each click opens its own message box, so one answer is queued per click.
            For row = 0 To 6
                AnswerWith()
                buttons(row).PerformClick()
            Next
            Assert.Equal(Enumerable.Repeat("Please Enter A Number In Each Box.", 7), Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CalculatorWindowOpensModallyAndComputesFourOperations()
        Dim results As New List(Of String)
        ' Button2 opens Form2 modally, so the calculator is worked from inside the answer; 12 and
        ' 3 give 15, 9, 36 and 4.
        Answer(Sub(window)
                   Dim calculator = DirectCast(window, Form2)
                   calculator.TextBox1.Text = "12"
                   calculator.TextBox2.Text = "3"
                   For Each operation In {calculator.Button1, calculator.Button2, calculator.Button3, calculator.Button4}
                       operation.PerformClick()
                       results.Add(calculator.TextBox3.Text)
                   Next
                   calculator.Close()
               End Sub)
        Using form As New Form1
            form.Show()
            form.Button2.PerformClick()
        End Using
        Assert.Equal({"15", "9", "36", "4"}, results)
    End Sub

    <Fact>
    Public Sub CloseAsksAndClosesOnlyOnOk()
        Using form As New Form1
            form.Show()
            ' Cancel leaves the form open; OK closes it, which disposes a form shown modelessly.
            AnswerWith(DialogResult.Cancel)
            form.Button10.PerformClick()
            Assert.False(form.IsDisposed)
            AnswerWith(DialogResult.OK)
            form.Button10.PerformClick()
            Assert.True(form.IsDisposed)
            ' The leading space is part of the message text.
            Assert.Equal({" Are You Sure You Want To Close", " Are You Sure You Want To Close"}, Messages)
        End Using
    End Sub

End Class
