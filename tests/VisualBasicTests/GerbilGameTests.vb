Imports GerbilGame

Public Class GerbilGameTests

    Public Sub New()
        Reset()
    End Sub

    Private Shared Function Started() As Den
        Dim form As New Den
        form.Show()
        Return form
    End Function

    ''' <summary>The gerbil picture that shows; the other one is hidden.</summary>
    Private Shared Function Gerbil(ByVal form As Den) As PictureBox
        Return If(form.gerbil0.Visible, form.gerbil0, form.gerbil1)
    End Function

    ''' <summary>Waits for the gerbil to show, grabs it, drags its corner to x, y and lets go.</summary>
    Private Shared Function Drop(ByVal form As Den, ByVal x As Integer, ByVal y As Integer) As PictureBox
        Assert.True(PumpUntil(Function() form.gerbil0.Visible OrElse form.gerbil1.Visible))
        Dim grabbed = Gerbil(form)
        Raise(grabbed, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(grabbed, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 5 + x - grabbed.Left, 5 + y - grabbed.Top, 0))
        Raise(grabbed, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Return grabbed
    End Function

    <Fact>
    Public Sub TheGerbilRunsBothWaysAlongTheTable()
        Using form = Started()
            Dim table = form.gerbil0.Top
            ' It turns right (gerbil1 shows), runs right, and turns left again (gerbil0 shows).
            Assert.True(PumpUntil(Function() form.gerbil1.Visible))
            Dim turned = form.gerbil1.Left
            Assert.True(PumpUntil(Function() form.gerbil1.Left > turned))
            Assert.True(PumpUntil(Function() form.gerbil0.Visible, 30))
            Assert.Equal(table, form.gerbil0.Top)
            Assert.InRange(form.gerbil0.Left, form.Table.Left, form.Table.Right - form.gerbil0.Width)
        End Using
    End Sub

    <Fact>
    Public Sub DroppedInTheTankItFallsToTheFloorAndRunsThere()
        Using form = Started()
            Drop(form, form.Tank.Left + 20, form.Tank.Top + 5)
            ' Lands 15 pixels above the tank's bottom edge (give or take Mono's scaling of the form).
            Assert.True(PumpUntil(Function() Math.Abs(Gerbil(form).Bottom - (form.Tank.Bottom - 15)) <= 1 AndAlso Gerbil(form).Left <> form.Tank.Left + 20))
            Assert.InRange(Gerbil(form).Left, form.Tank.Left, form.Tank.Right - form.gerbil0.Width)
            Assert.False(form.Label1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DropRules()
        ' Above the table outside the tank, and touching the tank's wall: back onto the table.
        For Each onTheWall In {False, True}
            Using form = Started()
                Dim table = form.gerbil0.Top
                Drop(form, If(onTheWall, form.Tank.Left, form.Table.Left + 20), form.Tank.Top + 5)
                Assert.True(PumpUntil(Function() Gerbil(form).Top = table))
                Dim start = Gerbil(form).Left
                Assert.True(PumpUntil(Function() Gerbil(form).Left <> start))
                Assert.True(form.Label1.Visible)
            End Using
        Next
        ' Below the table top: off the table and out of the window.
        Using form = Started()
            Dim dropped = Drop(form, 20, form.gerbil0.Top + 10)
            Assert.True(PumpUntil(Function() form.Label1.Text.StartsWith("Oh, no!")))
            Assert.Equal("Oh, no!  The gerbil fell off the table!  You'll never find him now!", form.Label1.Text)
            Assert.True(dropped.Top > form.ClientSize.Height)
        End Using
    End Sub

    <Fact>
    Public Sub SlowerSlowsTheGerbilAndSlowerAndFasterStopAtTheirEnds()
        Using form = Started()
            ' One click slower: the gerbil's steps stay no longer than the starting 5 pixels.
            Assert.True(PumpUntil(Function() form.gerbil0.Visible OrElse form.gerbil1.Visible))
            Dim lefts As New List(Of Integer)
            AddHandler form.Timer1.Tick, Sub() lefts.Add(Gerbil(form).Left)
            form.Slow.PerformClick()
            PumpUntil(Function() False, 2)
            Dim steps = lefts.Skip(1).Select(Function(left, tick) Math.Abs(left - lefts(tick))).ToList()
            Assert.InRange(steps.Max(), 1, 5)
            For click = 2 To 14
                Assert.True(form.Slow.Enabled)
                form.Slow.PerformClick()
                Assert.True(form.Fast.Enabled)
            Next
            Assert.False(form.Slow.Enabled)
            ' At the slowest setting the gerbil always pauses.
            Dim places = {form.gerbil0.Left, form.gerbil1.Left}
            PumpUntil(Function() False, 1)
            Assert.Equal(places, {form.gerbil0.Left, form.gerbil1.Left})
            For click = 1 To 20
                Assert.True(form.Fast.Enabled)
                form.Fast.PerformClick()
                Assert.True(form.Slow.Enabled)
            Next
            Assert.False(form.Fast.Enabled)
            Assert.True(PumpUntil(Function() form.gerbil0.Left <> places(0) OrElse form.gerbil1.Left <> places(1)))
        End Using
    End Sub

End Class
