' Draws hypotrochoid and epitrochoid patterns into a picture box. Each point is the centre plus a
' circle of the Radius setting, plus a second circle whose size follows %Hole and whose speed
' follows Loops and Cycles. The settings live in the form's text boxes and radio buttons:
' runParameters fills them from a keyword string, drawPattern reads them and steps the angle, and
' drawTheLine chooses a pen from one of two palettes for each segment. While PickColours is
' checked, the colour buttons append runs of palette indices to the picked lists, whose lengths
' are committed when it is unchecked. Drawing, runParameters and mySleep all check StopBox, and
' the form gets to process a Stop click through Application.DoEvents.
Imports System.Drawing.Drawing2D
Public Class Spiraz

    ''' <summary>
    ''' Drawing surface taken from PictureBox1 at load. What is drawn through it is not kept by the
    ''' control, so PictureBox1.Refresh() is what wipes the picture between patterns.
    ''' </summary>
    Dim g As Graphics
    ''' <summary>
    ''' Number of system colours that Mod cycles over (0 to 69). makeRainbow also fills index 70,
    ''' which comes out as (0,0,0) black and which Mod never yields.
    ''' </summary>
    Dim systemColourMod As Integer = 70
    ''' <summary>
    ''' makeRainbow fills entries 0 to 70 of these 72 slots.
    ''' </summary>
    Dim systemRainbow(systemColourMod + 1) As Pen
    ''' <summary>
    ''' Wraps pen indices over entries 0 to 22 of penRainbow, so entry 23 (Black) is never produced
    ''' by Mod. The Black button uses 23 as its index directly.
    ''' </summary>
    Dim penColourMod As Integer = 23
    Dim penRainbow() As Pen = {System.Drawing.Pens.Crimson, Pens.Red, Pens.OrangeRed, Pens.Orange, Pens.Goldenrod,
        Pens.Gold, Pens.Yellow, Pens.YellowGreen, Pens.Green, Pens.ForestGreen, Pens.DarkGreen, Pens.DarkCyan,
        Pens.Aquamarine, Pens.DarkTurquoise, Pens.CornflowerBlue, Pens.Blue, Pens.DarkBlue, Pens.BlueViolet,
        Pens.Indigo, Pens.Purple, Pens.Violet, Pens.Crimson, Pens.DeepPink, Pens.Black}
    ''' <summary>
    ''' Capacity limits checked in SelectColour. Each colour adds 3 pen and 10 system entries, so
    ''' the system limit of 120 is reached after 12 colours, while the pen limit alone would allow
    ''' 20.
    ''' </summary>
    Dim penPickedMax As Integer = 60
    Dim systemPickedMax As Integer = 120
    ''' <summary>
    ''' Picked lists hold indices into penRainbow and systemRainbow. drawTheLine ignores entries
    ''' past the committed PickedMod counts.
    ''' </summary>
    Dim penPicked(penPickedMax + 1) As Integer
    Dim systemPicked(systemPickedMax + 1) As Integer
    ''' <summary>
    ''' Starting colour for the next pattern, set by the Colour keyword and by the Draw button.
    ''' drawPattern takes it by value, so its per-turn increments never change this field.
    ''' </summary>
    Dim colourIndex As Integer
    ''' <summary>
    ''' Single-colour indices recorded by the last colour button, one for each palette.
    ''' </summary>
    Dim pencolourindex As Integer
    Dim systemcolourindex As Integer
    ''' <summary>
    ''' Write positions into the picked lists while PickColours is checked. They are reset to 0
    ''' whenever PickColours changes.
    ''' </summary>
    Dim penPickedIndex As Integer
    Dim systemPickedIndex As Integer
    ''' <summary>
    ''' Committed lengths of the picked lists, copied from the write positions when PickColours is
    ''' unchecked. A value of 0 makes drawTheLine fall back to the plain rainbow.
    ''' </summary>
    Dim penPickedMod As Integer
    Dim systemPickedMod As Integer
    ''' <summary>
    ''' Stays 0 until one of the two radio buttons is checked. While it is 0, drawPattern gets an R
    ''' of 0 and a Loops of 1.
    ''' </summary>
    Dim direction As Integer  'pos for hypotrochoid, neg for epitrochoid
    ''' <summary>
    ''' Pattern centre in picture box pixels, changed by the X and Y keywords, the position buttons
    ''' and a left click.
    ''' </summary>
    Dim centrex As Integer = 640
    Dim centrey As Integer = 340
    Dim demoFont As Font = New Font("Arial", 14)
    Dim blueBrush As New SolidBrush(Color.Blue)
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)   'allows " Sleep(milliseconds) of waiting - to let eyes see things
    Private Sub Spiraz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The graphics must exist before any drawing call, and the palette must be built before
        ' the first pattern picks a pen.
        g = PictureBox1.CreateGraphics()
        makeRainbow()
    End Sub
    ''' <summary>
    ''' Builds the 71-colour system palette by walking RGB around the colour wheel. Each pen takes
    ''' the values as they stand, then the Select adjusts them for the next index. Green climbs 75
    ''' in three steps of 25, then 180 in twelve steps of 15, so index 15 is (255,255,0). Red then
    ''' falls to 0, blue rises to 250, green falls to 5, red rises back to 255 and blue falls to 30
    ''' at index 69. The Case 69 reset makes index 70 black.
    ''' </summary>
    Private Sub makeRainbow()
        Dim i As Integer
        Dim redcol As Integer = 255
        Dim greencol As Integer = 0
        Dim bluecol As Integer = 0
        Dim colour As Color
        For i = 0 To systemColourMod
            colour = Color.FromArgb(redcol, greencol, bluecol)
            systemRainbow(i) = New Pen(colour)
            Select Case i
                Case 0, 1, 2
                    greencol = greencol + 25
                Case 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14
                    greencol = greencol + 15
                Case 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26
                    redcol = redcol - 15
                    greencol = 255
                Case 27, 28, 29
                    redcol = redcol - 25
                Case 30, 31, 32, 33, 34, 35, 36, 37, 38, 39
                    redcol = 0
                    bluecol = bluecol + 25
                Case 40, 41, 42, 43, 44, 45, 46, 47, 48, 49
                    greencol = greencol - 25
                    bluecol = 255
                Case 50, 51, 52, 53, 54, 55, 56, 57, 58, 59
                    redcol = redcol + 25
                    greencol = 0
                Case 60, 61, 62, 63, 64, 65, 66, 67, 68
                    redcol = 255
                    bluecol = bluecol - 25
                Case 69
                    redcol = 0
                    bluecol = 0
            End Select
        Next i
    End Sub
    ''' <summary>
    ''' Reads the settings from the text boxes and traces the curve as straight segments. Each point
    ''' is the centre, plus radius R at angle t, plus radius r2 at angle t × Loops, with t running
    ''' from cyclestart to cyclestop in steps of theta. The text is converted to numbers implicitly,
    ''' so any entry that cannot convert raises an exception that the Catch reports.
    ''' </summary>
    Private Sub drawPattern(ByVal colourIndex As Integer)
        'first point is Rcos(cycletotal), Rsin(cycletotal)
        'next point is above + rcos(Rtheta) where R is the radius and theta ranges over the angle change to complete a circle, from start to ( ((cycle+(%Drawn / 100) * 2pi() )
        Dim R As Double 'orbiting radius
        Dim r2 As Double 'ball radius
        Dim cycleTotal As Double
        Dim theta As Double
        Dim cyclestart As Double
        Dim cyclestop As Double
        Dim Loops As Double
        Try
            ' A Cycles value of 0 would divide by zero in the Loops formula, so it is replaced by
            ' 1 and reported.
            If CyclesBox.Text = 0 Then
                Beep()
                CyclesBox.Text = 1
                infoLabel.Text = "Changing cycles to 1 to avoid dividing by 0!"
            End If
            If CyclesBox.Text = 1 Then
                Loops = 1 + direction * LoopsBox.Text()
            Else    'If cycles doesn't divide loops then start again to divide into the remainder
                ' Example: Loops 3, Cycles 10 and direction -1 give 1 - (3 - 0.1) = -1.9. Over the
                ' full 10 turns the second circle then makes -19 whole turns, so with a whole
                ' Loops value the figure closes.
                Loops = 1 + direction * (LoopsBox.Text() - 1 / CyclesBox.Text())
            End If
            R = RadiusBox.Text() * direction    '+ve is hypotrochoid
            ' r2 shares R's sign. Radius 180 with %Hole 40 gives r2 = ±108, and %Hole 100 gives r2
            ' = 0, a plain polygon of Smoothness sides.
            r2 = R * (100 - HoleBox.Text()) / 100
            If SmoothnessBox.Text = 0 Then
                Beep()
                SmoothnessBox.Text = 1
                infoLabel.Text = "Changing smoothness to 1 to avoid dividing by 0!"
            End If
            ' One turn of t is split into Smoothness segments. Smoothness 2 gives theta = pi, two
            ' segments per turn.
            theta = 2 * Math.PI / SmoothnessBox.Text()
            ' Start and Drawn are percentages of the whole run of Cycles turns. For example,
            ' Cycles 10, Start 0 and Drawn 40 run t from 0 to 8 pi.
            cyclestart = 2 * Math.PI * CyclesBox.Text() * StartBox.Text() / 100
            cyclestop = cyclestart + 2 * Math.PI * CyclesBox.Text() * DrawnBox.Text() / 100
        Catch ex As Exception
            infoLabel.Text = "ERROR:   One of the entries is not a number!   Do try again...."
            Beep()
            Exit Sub
        End Try
        If ClearCheckBox.Checked Then PictureBox1.Refresh()
        ' Starting point at cyclestart. Each pass of the loop draws from the previous point to the
        ' new one.
        Dim xa As Single = centrex + R * Math.Cos(cyclestart) + r2 * Math.Cos(cyclestart * Loops)
        Dim xb As Single
        Dim ya As Single = centrey + R * Math.Sin(cyclestart) + r2 * Math.Sin(cyclestart * Loops)
        Dim yb As Single
        ' The For bounds are evaluated once, so updating cyclestart inside the loop only serves
        ' the colour wrap test.
        For cycleTotal = cyclestart + theta To cyclestop + theta Step theta
            ' DoEvents lets a Stop click be processed mid-pattern, and the check then abandons the
            ' rest of the curve.
            Application.DoEvents()
            If StopBox.Checked Then Exit Sub
            xb = centrex + R * Math.Cos(cycleTotal) + r2 * Math.Cos(cycleTotal * Loops)
            yb = centrey + R * Math.Sin(cycleTotal) + r2 * Math.Sin(cycleTotal * Loops)
            ' cyclestart holds the previous angle here, so a smaller remainder means t has just
            ' crossed a multiple of 2 pi. The colour therefore advances once per turn, only in the
            ' local copy of the index.
            If Not OneColourButton.Checked And (cycleTotal Mod (2 * Math.PI) < cyclestart Mod (2 * Math.PI)) Then
                colourIndex = colourIndex + 1   'use to keep first img at start of colours
            End If
            If PenButton.Checked Then
                drawTheLine(colourIndex, penRainbow, penPicked, penColourMod, penPickedMod, xa, ya, xb, yb)
            Else
                drawTheLine(colourIndex, systemRainbow, systemPicked, systemColourMod, systemPickedMod, xa, ya, xb, yb)
            End If
            xa = xb
            ya = yb
            ' Keeps the previous angle for the wrap test on the next step.
            cyclestart = cycleTotal
        Next
    End Sub
    ''' <summary>
    ''' Picks a pen for one segment from the given palette and draws it through g. Select Case True
    ''' takes the first checked option in order. The Rainbow and default branches wrap the index
    ''' with Mod, so index 75 with the system palette uses entry 5.
    ''' </summary>
    Private Sub drawTheLine(colourindex As Integer, ByRef Rainbow() As Pen, ByRef Picked() As Integer, ColourMod As Integer, PickedMod As Integer, fromx As Single, fromy As Single, tox As Single, toy As Single)
        'uses g (from form load)
        Select Case True
            Case RainbowButton.Checked
                ' Mod binds tighter than +, so the index shifts into 1..ColourMod. Index 69 with
                ' the system palette gives 70, the black entry, and index 22 with pens gives 23,
                ' Black.
                If BlackButton.Checked Then     'a rainbow of standard  colours but all drawn black
                    g.DrawLine(Rainbow(colourindex Mod ColourMod + 1), fromx, fromy, tox, toy)
                Else    'a rainbow of standard  colours
                    g.DrawLine(Rainbow(colourindex Mod ColourMod), fromx, fromy, tox, toy)
                End If
            Case OneColourButton.Checked
                ' The index is not wrapped here. drawPattern never advances it in this mode, so
                ' the value passed in must lie inside the palette. The Black button's index of 23
                ' or 70 selects the black pen.
                g.DrawLine(Rainbow(colourindex), fromx, fromy, tox, toy)
            ' Used only once a picked list has been committed. For example, with Red picked alone,
            ' systemPickedMod is 10, and colour 12 gives Picked(2), which holds system entry 67.
            Case PickedButton.Checked And PickedMod > 0
                g.DrawLine(Rainbow(Picked(colourindex Mod PickedMod)), fromx, fromy, tox, toy)
            Case Else
                g.DrawLine(Rainbow(colourindex Mod ColourMod), fromx, fromy, tox, toy)
        End Select
    End Sub
    ''' <summary>
    ''' Applies a keyword string such as the demo's to the form's controls, then draws one pattern
    ''' with the result. A keyword that takes a value consumes the following token by advancing the
    ''' loop counter, and tokens that match no keyword are skipped. Settings not mentioned keep what
    ''' the controls already hold, so each call builds on the one before.
    ''' </summary>
    Private Sub runParameters(ByVal parameterString As String)
        Dim i As Integer
        Dim parameterCount As Integer
        Dim parameters() As String
        parameters = Split(parameterString, " ")
        parameterCount = -1
        Application.DoEvents()
        ' Returning here while Stop is checked lets a running demo pass through its remaining
        ' calls without drawing.
        If StopBox.Checked Then Exit Sub
        For i = 0 To (parameters.Length() - 1)   'removes empty strings caused by 2 or more spaces
            If parameters(i) <> "" Then
                parameterCount = parameterCount + 1
                parameters(parameterCount) = parameters(i)
            End If
        Next i
        ' Trims the array to the packed tokens. An all-space string leaves parameterCount at -1
        ' and an empty array, so nothing is set and the current settings are drawn.
        ReDim Preserve parameters(parameterCount)
        For i = 0 To parameterCount
            Select Case parameters(i)
                Case "Radius"
                    i = i + 1
                    RadiusBox.Text = parameters(i)
                Case "Loops"
                    i = i + 1
                    LoopsBox.Text = parameters(i)
                Case "Cycles"
                    i = i + 1
                    CyclesBox.Text = parameters(i)
                Case "%Hole"
                    i = i + 1
                    HoleBox.Text = parameters(i)
                Case "Smoothness"
                    i = i + 1
                    SmoothnessBox.Text = parameters(i)
                Case "Hypo(1)/Epitrochoid(-1)"
                    i = i + 1
                    ' The value is compared as a number, so 1 checks Hypotrochoid and any other
                    ' number checks Epitrochoid. The CheckedChanged handlers then set direction
                    ' and uncheck the other button.
                    If parameters(i) = 1 Then Hypotrochoid.Checked = True Else Epitrochoid.Checked = True
                Case "%Start"
                    i = i + 1
                    StartBox.Text = parameters(i)
                Case "%Drawn"
                    i = i + 1
                    DrawnBox.Text = parameters(i)
                Case "Clear"
                    i = i + 1
                    ' Converts the text True or False that setParameters writes.
                    ClearCheckBox.Checked = parameters(i)
                Case "X"
                    i = i + 1
                    centrex = parameters(i)
                Case "Y"
                    i = i + 1
                    centrey = parameters(i)
                Case "Colour"
                    i = i + 1
                    colourIndex = parameters(i)
                Case "System"
                    SystemButton.Checked = True
                Case "Pen"
                    PenButton.Checked = True
                Case "Rainbow"
                    RainbowButton.Checked = True
                Case "oneColour"
                    OneColourButton.Checked = True
                Case "Picked"
                    PickedButton.Checked() = True
                    PickColours.Checked = True
                Case "Red"
                    ' Checking a colour button runs its handler and SelectColour. Outside a pick,
                    ' this changes only the single-colour indices.
                    RedButton.Checked = True
                Case "Orange"
                    OrangeButton.Checked = True
                Case "Yellow"
                    YellowButton.Checked = True
                Case "Green"
                    GreenButton.Checked = True
                Case "Cyan"
                    CyanButton.Checked = True
                Case "Blue"
                    BlueButton.Checked = True
                Case "Magenta"
                    MagentaButton.Checked = True
                Case "Black"
                    BlackButton.Checked = True
            End Select
        Next i
        ' Unchecking commits the picked lengths into penPickedMod and systemPickedMod. If
        ' PickColours was already unchecked, no event fires and the previous lengths stay.
        PickColours.Checked = False
        Application.DoEvents()
        drawPattern(colourIndex)
    End Sub
    ''' <summary>
    ''' Plays a fixed sequence of patterns by feeding keyword strings to runParameters, with
    ''' captions drawn through g and pauses through mySleep. Most strings change only some settings
    ''' and rely on the values left by earlier ones.
    ''' </summary>
    Private Sub demoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DemoButton.Click
        Dim x As Single = 2
        Dim y As Single = 2
        Dim i As Integer
        ' Clears any earlier stop so the demo draws. A Stop during the demo makes each later
        ' runParameters and mySleep return at once.
        If StopBox.Checked() Then StopBox.Checked() = False
        infoLabel.Text() = ""
        centrey = 340
        PictureBox1.Refresh()
        g.DrawString("An epitrochoid", demoFont, blueBrush, x, y)
        runParameters("Radius 180 Loops 3 Cycles 10 %Hole 40 Smoothness 3000 Hypo(1)/Epitrochoid(-1) -1 %Start 0  %Drawn 100 Clear False X 320 Colour 0 System Rainbow Red")
        g.DrawString("A hypotrochoid with the same parameters", demoFont, blueBrush, 680, y)
        ' Only direction, centre X, the starting colour and the Yellow button change. Radius,
        ' loops, cycles and the rest carry over from the previous string.
        runParameters(" Hypo(1)/Epitrochoid(-1) 1 X 930 Colour 20 Yellow")
        mySleep(5000)
        PictureBox1.Refresh()
        g.DrawString("Another epitrochoid", demoFont, blueBrush, x, y)
        runParameters("Radius 150 Loops 3 Cycles 111 %Hole 0 Smoothness 222 Hypo(1)/Epitrochoid(-1) -1 Clear False X 320 Colour 0 System Rainbow Red")
        g.DrawString("... and hypotrochoid with the same parameters", demoFont, blueBrush, 680, y)
        runParameters(" Hypo(1)/Epitrochoid(-1) 1 X 930")
        mySleep(5000)
        PictureBox1.Refresh()
        g.DrawString("Concentric alternating hypo- and epitrochoids", demoFont, blueBrush, x, y)
        runParameters("Radius 120 Loops 3 Cycles 6 %Hole 40 Smoothness 200 Hypo(1)/Epitrochoid(-1) -1 Clear False X 600 Colour 0 System Rainbow ")
        runParameters("%Hole 65 Hypo(1)/Epitrochoid(-1) 1")
        ' Draws 37 ring pairs with Radius from 122 to 194. Each pair is an epitrochoid at %Hole 40
        ' and then a hypotrochoid at %Hole 65, with the colour stepping by 2 through the system
        ' palette.
        For i = 2 To 74 Step 2
            runParameters("Radius " & 120 + i & " %Hole 40 Hypo(1)/Epitrochoid(-1) -1 Colour " & i Mod systemColourMod)
            runParameters("%Hole 65 Hypo(1)/Epitrochoid(-1) 1")
        Next i
        mySleep(4000)
        PictureBox1.Refresh()
        g.DrawString("Zero loops", demoFont, blueBrush, x, y)
        ' %Hole -11 makes r2 = R × 111 / 100, larger than R. Loops 0 with Cycles 9 gives 1 + (0 -
        ' 1/9) = 8/9.
        runParameters("Radius 150 Loops 0 Cycles 9 %Hole -11 Smoothness 100 Hypo(1)/Epitrochoid(-1) 1 Clear False X 600 Colour 68 System Rainbow Red")
        mySleep(3000)
        runParameters("Radius 150 Loops 6 Cycles 20 %Hole 40 Smoothness 200 Hypo(1)/Epitrochoid(-1) 1 Clear True X 320 Pen Rainbow")
        g.DrawString("Comparing 15 cycles with 150  (pen colours)", demoFont, blueBrush, x, y)
        runParameters("Cycles 150 Clear False X 940 Colour 3 Pen Rainbow")
        mySleep(4000)
        runParameters("Radius 160 Loops 6 Cycles 100 %Hole 100 Smoothness 10 Hypo(1)/Epitrochoid(-1) 1 Clear True X 600 Colour 0 System Rainbow Green")
        g.DrawString("Hole 100% gives a simple polygon (or circle with high smoothness)", demoFont, blueBrush, x, y)
        mySleep(4000)
        ' Clear is still True from the previous string, so each %Hole step from 98 to 0 replaces
        ' the drawing before it.
        For i = 98 To 0 Step -2
            runParameters(" %Hole " & i)
            mySleep(50)
        Next i
        g.DrawString("Decreasing Hole to 0% filled the hole in the middle", demoFont, blueBrush, x, y)
        mySleep(3000)
        PictureBox1.Refresh()
        g.DrawString("Decreasing Hole to 0% without clearing the screen between", demoFont, blueBrush, x, y)
        ' Unchecked directly so the following %Hole steps draw on top of each other.
        ClearCheckBox.Checked = False
        For i = 100 To 0 Step -2
            runParameters("%Hole " & i)
        Next i
        mySleep(3000)
        PictureBox1.Refresh()
        PictureBox1.Refresh()
        g.DrawString("Concentric epicycloids (epitrochoids with pointy tips).", demoFont, blueBrush, x, y)
        runParameters("Radius 48 Loops 10 Cycles 50 %Hole 90 Smoothness 50 Hypo(1)/Epitrochoid(-1) -1 Clear False X 600 Colour 20 System Rainbow Yellow")
        mySleep(50)
        ' The strings that follow change only Radius, Colour and sometimes Smoothness or the
        ' colour button, so the rings share loops, cycles and hole.
        runParameters("Radius 53 Colour 25")
        mySleep(50)
        runParameters("Radius 60 Smoothness 100 Colour 30 Green")
        mySleep(50)
        runParameters("Radius 70 Colour 35")
        mySleep(50)
        runParameters("Radius 86 Colour 40 Cyan")
        mySleep(50)
        runParameters("Radius 106 Colour 45")
        mySleep(50)
        runParameters("Radius 130 Colour 50 Blue")
        mySleep(50)
        runParameters("Radius 158 Colour 55")
        mySleep(50)
        runParameters("Radius 192 Colour 60 Magenta")
        mySleep(50)
        runParameters("Radius 232 Colour 65")
        mySleep(50)
        runParameters("Radius 280 Colour 70 Red")
        mySleep(5000)
        PictureBox1.Refresh()
        g.DrawString("Increasing smoothness, starting with 2 (epi- and hypottochoids)", demoFont, blueBrush, x, y)
        mySleep(2500)
        ' Smoothness 2 gives theta = pi, two segments per turn. The loops below raise it step by
        ' step, and each pattern replaces the last because Clear stays True.
        runParameters("Radius 170 Loops 6 Cycles 100 %Hole 10 Smoothness 2 Hypo(1)/Epitrochoid(-1) -1 Clear True X 600 Colour 23 Pen Rainbow Black")
        For i = 3 To 10
            mySleep(500)
            runParameters("Hypo(1)/Epitrochoid(-1) -1 Smoothness " & i)
            mySleep(500)
            runParameters("Hypo(1)/Epitrochoid(-1) 1")
        Next i
        For i = 20 To 95 Step 25
            mySleep(500)
            runParameters("Red Hypo(1)/Epitrochoid(-1) -1 Smoothness " & i)
        Next i
        mySleep(3000)
        PictureBox1.Refresh()
        g.DrawString("Similar again, only drawing 40% (system colours)", demoFont, blueBrush, x, y)
        mySleep(2500)
        runParameters("Smoothness 4 Hypo(1)/Epitrochoid(-1) -1 %Drawn 40 Colour 0 System Rainbow Red")
        runParameters("Hypo(1)/Epitrochoid(-1) 1 ")
        For i = 5 To 13
            mySleep(500)
            runParameters("Hypo(1)/Epitrochoid(-1) -1 Smoothness " & i)
            mySleep(500)
            runParameters("Hypo(1)/Epitrochoid(-1) 1")
        Next i
        For i = 20 To 95 Step 25
            mySleep(500)
            runParameters("Hypo(1)/Epitrochoid(-1) -1 Smoothness " & i)
        Next i
        mySleep(3000)
        PictureBox1.Refresh()
        g.DrawString("Now for something really wild!", demoFont, blueBrush, x, y)
        mySleep(2500)
        runParameters("Radius 160 Loops 1 Cycles 1000 %Hole 0 Smoothness 2 Hypo(1)/Epitrochoid(-1) 1 %Drawn 100 Clear True X 600 System Rainbow")
        ' Loops 2^i and Smoothness 2^(i+1) run from 2 and 4 up to 128 and 256. With 1000 cycles,
        ' the last pattern has 256,000 segments.
        For i = 1 To 7
            mySleep(500)
            runParameters(" Loops " & 2 ^ i & " Smoothness " & 2 ^ (i + 1))
        Next i
        g.DrawString("Doubled loops and smoothness each pattern (one thousand cycles)", demoFont, blueBrush, x, y)
        mySleep(4000)
        PictureBox1.Refresh()
        runParameters("Radius 7 Loops 6 Cycles 60 %Hole 34 Smoothness 10 Hypo(1)/Epitrochoid(-1) -1 %Drawn 100 Clear False X 600 Pen Rainbow")
        runParameters("Radius 20")
        runParameters("Radius 60")
        runParameters("Radius 180 Hypo(1)/Epitrochoid(-1) 1 Black")
        g.DrawString("Hypotrochoid with smaller Epitrochoids (pen colours)", demoFont, blueBrush, x, y)
        mySleep(2500)
        ClearCheckBox.Checked() = True
        ' Reached either way. After a Stop, the calls above returned without drawing, so the
        ' picture is cleared and the stop is reset for the next run.
        If StopBox.Checked() Then
            PictureBox1.Refresh()
            Beep()
            g.DrawString("Stopped Demo", demoFont, blueBrush, x, y + 45)
            StopBox.Checked() = False
        Else
            g.DrawString("Finished Demo", demoFont, blueBrush, x, y + 45)
        End If
    End Sub
    ''' <summary>
    ''' Draws the entries from the colour last chosen in the palette in use, then shows their
    ''' settings in PickedVals in the keyword form that runParameters reads.
    ''' </summary>
    Private Sub drawButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawButton.Click
        Dim parameters As String = ""
        If PenButton.Checked Then colourIndex = pencolourindex Else colourIndex = systemcolourindex
        drawPattern(colourIndex)
        setParameters(parameters)
        PickedVals.Text() = parameters
    End Sub
    ''' <summary>
    ''' Pauses with kernel32 Sleep, which blocks the form, so clicks wait until the next DoEvents.
    ''' The pause is skipped while Stop is checked.
    ''' </summary>
    Private Sub mySleep(ByVal dwMilliseconds As Long)
        If Not (StopBox.Checked) Then Sleep(dwMilliseconds)
    End Sub
    ''' <summary>
    ''' Writes the current settings in the keyword form that runParameters reads, and the double
    ''' spaces are dropped as empty tokens on reading. direction is written as 1, -1 or 0, and
    ''' runParameters reads anything but 1 as Epitrochoid. Any words in PickedList that are not
    ''' keywords, such as the MAXED notice, are skipped on reading.
    ''' </summary>
    Private Sub setParameters(ByRef parameters As String)
        'Radius 39 Loops 6 Cycles 50 Smoothness -9 Hypo(1)/Epitrochoid(-1) 1 Clear False
        parameters = "Radius " & RadiusBox.Text & "  Loops " & LoopsBox.Text & "  Cycles " & CyclesBox.Text & "  %Hole " & HoleBox.Text & "  Smoothness " & SmoothnessBox.Text & "  Hypo(1)/Epitrochoid(-1) " & direction & "  %Start " & StartBox.Text & "  %Drawn " & DrawnBox.Text() & "  Clear " & ClearCheckBox.Checked & "  X " & centrex & "  Y " & centrey & "  Colour " & colourIndex
        If SystemButton.Checked Then parameters = parameters & " System " Else parameters = parameters & " Pen "
        If RainbowButton.Checked Then
            parameters = parameters & " Rainbow "
        ElseIf OneColourButton.Checked Then
            parameters = parameters & " oneColour "
        Else
            parameters = parameters & " Picked " & PickedList.Text
        End If
    End Sub
    Private Sub hypotrochoid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hypotrochoid.CheckedChanged
        If Hypotrochoid.Checked() Then direction = 1
    End Sub

    Private Sub epitrochoid_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Epitrochoid.CheckedChanged
        If Epitrochoid.Checked() Then direction = -1
    End Sub

    Private Sub StopBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopBox.CheckedChanged
        If StopBox.Checked Then infoLabel.Text() = "STOPPED because Stop was clicked." Else infoLabel.Text() = ""
    End Sub

    ''' <summary>
    ''' Checking starts a fresh pick: the list text empties and writing restarts at 0. Unchecking
    ''' commits the number of entries written as the lengths drawTheLine wraps over. The array
    ''' contents stay, but only the committed lengths count.
    ''' </summary>
    Private Sub pickColours_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PickColours.CheckedChanged
        If PickColours.Checked Then
            PickedList.Text() = ""
        Else
            penPickedMod = penPickedIndex
            systemPickedMod = systemPickedIndex
        End If
        penPickedIndex = 0
        systemPickedIndex = 0
    End Sub
    ''' <summary>
    ''' Records a colour's single-colour index for each palette and, while PickColours is checked,
    ''' appends the colour's run of entries to both picked lists. A colour adds three consecutive
    ''' pen entries from penStart and the system entries systemStart to systemStop, wrapped by Mod.
    ''' Red therefore adds pens 0, 1 and 2, and system entries 65 to 69 then 0 to 4. Black adds one
    ''' entry to each list, the black pen.
    ''' </summary>
    Private Sub SelectColour(pickButton As RadioButton, ByVal penindex As Integer, ByVal systemindex As Integer, ByVal colourString As String,
    ByVal penStart As Integer, systemStart As Integer, systemStop As Integer)
        Dim i As Integer
        Dim j As Integer
        ' Under Mono, a mouse press that gives a colour button the focus checks it before the click
        ' does: that check is undone here, so that the click picks the colour once.
        If MouseButtons <> MouseButtons.None Then
            pickButton.Checked = False
            Exit Sub
        End If
        pencolourindex = penindex
        systemcolourindex = systemindex

        If PickColours.Checked Then
            ' A pick is refused when its entries would take a count past its maximum.
            If systemPickedIndex + systemStop - systemStart + 1 > systemPickedMax Or penPickedIndex + If(colourString = "Black ", 1, 3) > penPickedMax Then
                PickedList.Text() = PickedList.Text() & " MAXED - you can't add any more!"
                Beep()
            Else
                PickedList.Text() = PickedList.Text() & colourString
                If colourString <> "Black " Then
                    For i = 0 To 2
                        penPicked(penPickedIndex) = (penStart + i) Mod penColourMod
                        penPickedIndex = penPickedIndex + 1
                    Next i
                    For j = systemStart To systemStop
                        systemPicked(systemPickedIndex) = j Mod systemColourMod
                        systemPickedIndex = systemPickedIndex + 1
                    Next
                Else
                    penPicked(penPickedIndex) = penColourMod
                    penPickedIndex = penPickedIndex + 1
                    systemPicked(systemPickedIndex) = systemColourMod
                    systemPickedIndex = systemPickedIndex + 1
                End If
                ' Unchecking lets the same colour be picked again, because checking an already
                ' checked button raises no CheckedChanged.
                pickButton.Checked = False
            End If
        End If
    End Sub
    Private Sub redButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RedButton.CheckedChanged
        If RedButton.Checked Then SelectColour(RedButton, 1, 0, "Red ", 0, 65, 74)
    End Sub
    Private Sub orangeButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrangeButton.CheckedChanged
        If OrangeButton.Checked Then SelectColour(OrangeButton, 3, 9, "Orange ", 2, 5, 14)
    End Sub
    Private Sub yellowButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles YellowButton.CheckedChanged
        If YellowButton.Checked Then SelectColour(YellowButton, 6, 15, "Yellow ", 5, 12, 21)
    End Sub
    Private Sub greenButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GreenButton.CheckedChanged
        If GreenButton.Checked Then SelectColour(GreenButton, 8, 30, "Green ", 8, 25, 34)
    End Sub
    Private Sub cyanButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CyanButton.CheckedChanged
        If CyanButton.Checked Then SelectColour(CyanButton, 13, 40, "Cyan ", 11, 35, 44)
    End Sub
    Private Sub blueButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlueButton.CheckedChanged
        If BlueButton.Checked Then SelectColour(BlueButton, 15, 50, "Blue ", 14, 45, 54)
    End Sub
    Private Sub magentaButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MagentaButton.CheckedChanged
        If MagentaButton.Checked Then SelectColour(MagentaButton, 20, 60, "Magenta ", 19, 55, 64)
    End Sub
    Private Sub blackButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BlackButton.CheckedChanged
        ' Passes the palette sizes as the indices, which are the black entries of both palettes.
        If BlackButton.Checked Then SelectColour(BlackButton, penColourMod, systemColourMod, "Black ", 0, 0, 0)
    End Sub
    Private Sub leftButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LeftButton.CheckedChanged
        If LeftButton.Checked Then
            ' Preset centres. Each preset button overrides any X and Y set by keyword or by a
            ' click.
            centrex = 320
            centrey = 340
            infoLabel.Text() = "The centre X Position is " & centrex & "     The centre Y Position is " & centrey
        End If
    End Sub
    Private Sub middleButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MiddleButton.CheckedChanged
        If MiddleButton.Checked Then
            centrex = 640
            centrey = 340
            infoLabel.Text() = "The centre X Position is " & centrex & "     The centre Y Position is " & centrey
        End If
    End Sub
    Private Sub rightButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RightButton.CheckedChanged
        If RightButton.Checked Then
            centrex = 960
            centrey = 340
            infoLabel.Text() = "The centre X Position is " & centrex & "     The centre Y Position is " & centrey
        End If
    End Sub
    Private Sub PictureBox1_MouseDown(sender As Object, ByVal mousee As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If mousee.Button() = Windows.Forms.MouseButtons.Left Then
            centrex = mousee.X
            centrey = mousee.Y
            infoLabel.Text() = "The centre X Position is " & centrex & "     The centre Y Position is " & centrey
            ' Clearing the preset buttons means that choosing one later is a real change and fires
            ' its handler again.
            LeftButton.Checked() = False
            MiddleButton.Checked() = False
            RightButton.Checked() = False
        End If
    End Sub
    ''' <summary>
    ''' Sets the flag that drawPattern, runParameters and mySleep check. DoEvents lets the change
    ''' take effect at once.
    ''' </summary>
    Private Sub stopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StopBox.Checked() = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Keeps the pair exclusive. The other button's own handler then leaves direction as the
    ''' checked one set it.
    ''' </summary>
    Private Sub Hypotrochoid_UnchecksEpitrochoid(sender As Object, e As EventArgs) Handles Hypotrochoid.CheckedChanged
        If Hypotrochoid.Checked Then Epitrochoid.Checked = False
    End Sub

    Private Sub Epitrochoid_UnchecksHypotrochoid(sender As Object, e As EventArgs) Handles Epitrochoid.CheckedChanged
        If Epitrochoid.Checked Then Hypotrochoid.Checked = False
    End Sub
End Class
