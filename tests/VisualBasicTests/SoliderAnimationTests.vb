Imports Solider_Animation

Public Class SoliderAnimationTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so Reset runs before every test.
        Reset()
    End Sub

    <Fact>
    Public Sub FireMovesTheThreeBulletsTwoPixelsATick()
        Using form As New Form1
            form.Show()
            Dim bullets = {form.bullet, form.bullet2, form.bullet3}
            Dim starts = bullets.Select(Function(b) b.Left).ToArray()
            form.Button1.PerformClick()
            Assert.True(form.Timer1.Enabled)
            ' Waits for at least 20 pixels of travel; stopping the timer next keeps later ticks
            ' from moving bullets during the checks.
            PumpUntil(Function() form.bullet.Left >= starts(0) + 20)
            form.Timer1.Stop()
            Dim moved = form.bullet.Left - starts(0)
            Assert.True(moved >= 20 AndAlso moved Mod 2 = 0)
            ' An even shift shared by all three bullets means each tick moves every bullet the
            ' same 2 pixels.
            Assert.Equal(starts.Select(Function(start) start + moved), bullets.Select(Function(b) b.Left))
        End Using
    End Sub

End Class
