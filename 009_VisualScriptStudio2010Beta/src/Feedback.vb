''' <summary>
''' The feedback dialog: the bug report's text box and Save button under a title of its own.
''' </summary>
Public Class Feedback
    Inherits Report_A_Bug

    Public Sub New()
        Me.Text = "Provide Feedback"
    End Sub

End Class
