''' <summary>
''' Timer-driven state machine. gerbil0 is the left-facing picture and gerbil1 the right-facing one.
''' Only one should be visible and enabled at a time, and it carries the current position.
''' </summary>
Public Class Den

    Public Enum gerbilState
        gerbilMovingLeftOutsideCage
        gerbilMovingRightOutsideCage
        gerbilFacingLeftBeingDragged
        gerbilFacingRightBeingDragged
        gerbilMovingLeftInsideCage
        gerbilMovingRightInsideCage
        gerbilFacingLeftFalling    'reversing direction after being dragged out of a cage
        gerbilFacingRightFalling   'reversing direction after being dragged out of a cage
        gerbilFellOffTheTable
        gerbilNullAction           'keep gerbil state data but don't act on it
    End Enum


    Private speed As Integer             'gerbil speed in pixels with each iteration
    Private state As gerbilState         'define state of gerbil at a given time
    Private shelfLevel As Integer        'Y coordinate of table level
    Private tankLevel As Integer         'Y coordinate of bottom of cage
    Private temp As Integer              'temp dimension between X,Y coordinates
    Private fallRate As Integer          'number of pixels to fall with each iteration
    Private offx As Integer              'x offset between mouse click and gerbil top/left corner
    Private offy As Integer              'y offset between mouse click and gerbil top/left corner
    Private stopheight As Integer        'stop falling when this height is reached
    Private newstate As gerbilState      'what action gerbil will take when the stopheight is reached
    Private reverseRate As Integer       'randomly switch direction every 10%
    Private freezeRate As Integer        'randomly stop every 30%

    Private Sub Den_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        state = gerbilState.gerbilMovingLeftOutsideCage
        speed = 5
        fallRate = 8
        ' The table surface is taken from gerbil0's starting Top, so moving gerbil0 in the
        ' designer moves the table level.
        shelfLevel = gerbil0.Top
        ' Top of a gerbil resting on the tank floor, 15 pixels above the tank's bottom edge. With
        ' the designer sizes, 149 + 117 - 12 - 15 = 239.
        tankLevel = Tank.Top + Tank.Height - gerbil0.Height - 15
        reverseRate = 10
        freezeRate = 30
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case state
            Case gerbilState.gerbilMovingLeftOutsideCage
                Me.Label1.Visible = True
                ' Rnd() is in [0,1), so the gerbil moves on about (100 - freezeRate)% of ticks. At
                ' freezeRate 100 this is never true, so the gerbil never moves.
                If Rnd() * 100 > freezeRate Then
                    gerbil0.Left -= speed
                    If gerbil0.Left <= Table.Left Or Rnd() * 100 < reverseRate Then
                        ' Copy the position before swapping pictures so the turn happens in place.
                        gerbil1.Left = gerbil0.Left
                        gerbil1.Top = gerbil0.Top
                        gerbil0.Visible = False
                        gerbil1.Visible = True
                        ' A disabled PictureBox gets no mouse events, so only the picture being
                        ' shown can be grabbed.
                        gerbil0.Enabled = False
                        gerbil1.Enabled = True
                        state = gerbilState.gerbilMovingRightOutsideCage
                    End If
                End If
            Case gerbilState.gerbilMovingRightOutsideCage
                Me.Label1.Visible = True
                If Rnd() * 100 > freezeRate Then
                    gerbil1.Left += speed
                    If gerbil1.Left >= Table.Left + Table.Width - gerbil1.Width Or Rnd() * 100 < reverseRate Then
                        gerbil0.Left = gerbil1.Left
                        gerbil0.Top = gerbil1.Top
                        gerbil1.Visible = False
                        gerbil0.Visible = True
                        gerbil1.Enabled = False
                        gerbil0.Enabled = True
                        state = gerbilState.gerbilMovingLeftOutsideCage
                    End If
                End If
            Case gerbilState.gerbilMovingLeftInsideCage
                Me.Label1.Visible = False
                If Rnd() * 100 > freezeRate Then
                    temp = gerbil0.Left - speed
                    'OR check if reverse is indicated
                    If temp <= Tank.Left Or Rnd() * 100 < reverseRate Then
                        ' Tested again because the turn may come from the random roll. Only a real
                        ' wall hit snaps the gerbil to the tank edge.
                        If temp <= Tank.Left Then
                            'Stop gerbil from running below Tank X,Y coords
                            gerbil0.Left = Tank.Left
                        End If
                        'Turn gerbil around
                        gerbil1.Left = gerbil0.Left
                        gerbil1.Top = gerbil0.Top
                        gerbil0.Visible = False
                        gerbil1.Visible = True
                        gerbil0.Enabled = False
                        gerbil1.Enabled = True
                        state = gerbilState.gerbilMovingRightInsideCage
                    Else
                        'The move is fine
                        gerbil0.Left = temp
                    End If
                End If
            Case gerbilState.gerbilMovingRightInsideCage
                Me.Label1.Visible = False
                If Rnd() * 100 > freezeRate Then
                    temp = gerbil1.Left + speed
                    'OR check if reverse is indicated
                    If temp >= Tank.Left + Tank.Width - gerbil1.Width Or Rnd() * 100 < reverseRate Then
                        If temp >= Tank.Left + Tank.Width - gerbil1.Width Then
                            'Stop gerbil from running to the right of Tank X,Y coords
                            gerbil1.Left = Tank.Left + Tank.Width - gerbil1.Width
                        End If
                        'Turn gerbil around
                        gerbil0.Left = gerbil1.Left
                        gerbil0.Top = gerbil1.Top
                        gerbil1.Visible = False
                        gerbil0.Visible = True
                        gerbil1.Enabled = False
                        gerbil0.Enabled = True
                        state = gerbilState.gerbilMovingLeftInsideCage
                    Else
                        'The move is fine
                        gerbil1.Left = temp
                    End If
                End If
            Case gerbilState.gerbilFacingLeftFalling
                'Check if the gerbil is on the table yet
                temp = gerbil0.Top + fallRate
                ' Clamp the step so Top lands exactly on stopheight. The equality test below
                ' depends on this; an overshoot would never match, and the fall would never end.
                If temp > stopheight Then temp = stopheight
                'Set the new gerbil location
                gerbil0.Top = temp

                If gerbil0.Top = stopheight Then state = newstate
            Case gerbilState.gerbilFacingRightFalling
                'Check if the gerbil is on the table yet
                temp = gerbil1.Top + fallRate
                If temp > stopheight Then temp = stopheight
                'Set the new gerbil location
                gerbil1.Top = temp

                If gerbil1.Top = stopheight Then state = newstate
            ' Runs once. After this no case matches and the mouse handlers ignore NullAction, so
            ' the gerbil stays where it fell.
            Case gerbilState.gerbilFellOffTheTable
                state = gerbilState.gerbilNullAction
                Me.Label1.Text = "Oh, no!  The gerbil fell off the table!  You'll never find him now!"
                Me.Label1.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Only a moving gerbil can be grabbed; clicks while falling or dragging are ignored. The
    ''' offsets are relative to the picture box.
    ''' </summary>
    Private Sub gerbil_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gerbil0.MouseDown, gerbil1.MouseDown
        'grab the gerbil with a mouse click
        If state = gerbilState.gerbilMovingLeftOutsideCage Or state = gerbilState.gerbilMovingLeftInsideCage Then
            offx = e.X
            offy = e.Y
            state = gerbilState.gerbilFacingLeftBeingDragged
        ElseIf state = gerbilState.gerbilMovingRightOutsideCage Or state = gerbilState.gerbilMovingRightInsideCage Then
            offx = e.X
            offy = e.Y
            state = gerbilState.gerbilFacingRightBeingDragged
        End If
    End Sub

    Private Sub gerbil_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gerbil0.MouseMove, gerbil1.MouseMove
        'Move the gerbil with the mouse
        If state = gerbilState.gerbilFacingLeftBeingDragged Then
            ' e.X is relative to the moving picture box, so adding the change keeps the grab point
            ' under the cursor.
            gerbil0.Left += e.X - offx
            gerbil0.Top += e.Y - offy
        ElseIf state = gerbilState.gerbilFacingRightBeingDragged Then
            gerbil1.Left += e.X - offx
            gerbil1.Top += e.Y - offy
        End If
    End Sub

    Private Sub gerbil_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gerbil0.MouseUp, gerbil1.MouseUp
        Dim inCage As Boolean
        'drop the gerbil with the mouse.  Use joys of gravity.
        If state = gerbilState.gerbilFacingLeftBeingDragged Then
            ' Strict comparisons mean touching a tank wall counts as outside. The gerbil must also
            ' be dropped above the tank floor.
            inCage = (gerbil0.Left > Tank.Left) And _
                     (gerbil0.Left + gerbil0.Width < Tank.Left + Tank.Width) And _
                     (gerbil0.Top <= tankLevel)


            If inCage Then   'fall to bottom of tank
                stopheight = tankLevel
                newstate = gerbilState.gerbilMovingLeftInsideCage
            ElseIf gerbil0.Top < shelfLevel Then   'fall to top of table
                stopheight = shelfLevel
                newstate = gerbilState.gerbilMovingLeftOutsideCage
            Else    'gerbil falls to the floor
                ' Below the form, so the falling gerbil leaves view before the game-over message.
                stopheight = Me.Height + gerbil0.Height + 1  'to move out of the window or near it
                newstate = gerbilState.gerbilFellOffTheTable
            End If
            state = gerbilState.gerbilFacingLeftFalling
        ElseIf state = gerbilState.gerbilFacingRightBeingDragged Then
            inCage = (gerbil1.Left > Tank.Left) And _
                (gerbil1.Left + gerbil1.Width < Tank.Left + Tank.Width) And _
                (gerbil1.Top <= tankLevel)

            'drop the gerbil with the mouse.  Use joys of gravity.
            If inCage Then   'fall to bottom of tank
                stopheight = tankLevel
                newstate = gerbilState.gerbilMovingRightInsideCage
            ElseIf gerbil1.Top < shelfLevel Then   'fall to top of table
                stopheight = shelfLevel
                newstate = gerbilState.gerbilMovingRightOutsideCage
            Else    'gerbil falls to the floor
                stopheight = Me.Height + gerbil1.Height + 1  'to move out of the window or near it
                newstate = gerbilState.gerbilFellOffTheTable
            End If
            state = gerbilState.gerbilFacingRightFalling

        End If
    End Sub

    Private Sub Slow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slow.Click
        freezeRate += 5
        ' VB "/" gives a Double, which is rounded when stored in the Integer. The starting
        ' freezeRate 30 gives 70/14 = 5, the starting speed; 35 gives 65/14 = 4.64, stored as 5,
        ' and the gerbil pauses more often. At 100, speed becomes 0.
        speed = (100 - freezeRate) / 14
        ' Steps of 5 starting from 30 land exactly on 100 and 0, so these equality checks depend
        ' on the step size dividing 70 and 30.
        If freezeRate = 100 Then Slow.Enabled = False
        Fast.Enabled = True
    End Sub

    Private Sub Fast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fast.Click
        freezeRate -= 5
        speed = (100 - freezeRate) / 14
        If freezeRate = 0 Then Fast.Enabled = False
        Slow.Enabled = True

    End Sub
End Class
