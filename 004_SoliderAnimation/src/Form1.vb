''' <summary>
''' Clicking Button1 starts Timer1, and each tick then moves the three bullet controls two pixels to
''' the right.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        bullet.Left += 2
        bullet2.Left += 2
        bullet3.Left += 2
    End Sub
End Class
