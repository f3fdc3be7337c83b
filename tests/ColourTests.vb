''' <summary>
''' Checks how the palette choices colour an epitrochoid. Each test fills the entries, sets radio
''' buttons, clicks Draw through OnScreen.Drawn, and counts colours in the 600 by 600 shot around
''' the centre, so no count can exceed 360000. Inked over the whole picture then shows whether any
''' ink fell outside the expected colours.
''' </summary>
Public Class ColourTests
    <Fact>
    Public Sub PenAndSystemArePaletteButtonsOfTheirOwn()
        Using form = OnScreen.Opened()
            OnScreen.Enter(form, smoothness:="300")
            form.Epitrochoid.Checked = True
            form.ClearCheckBox.Checked = True
            ' System is already chosen when the form opens.
            Assert.True(form.SystemButton.Checked)
            Dim system = OnScreen.Drawn(form)
            form.PenButton.Checked = True
            Dim pen = OnScreen.Drawn(form)
            form.SystemButton.Checked = True
            ' Pen and System share one radio group, so choosing System clears Pen.
            Assert.False(form.PenButton.Checked)
            form.LeftButton.Checked = True
            form.MiddleButton.Checked = True
            ' The centre buttons form a separate group, so Left then Middle leaves System checked
            ' and returns the centre to 640, 340.
            Assert.True(form.SystemButton.Checked)

            Assert.InRange(OnScreen.Differing(system, pen), 2000, 360000)
            ' Clear is on, so this redraw holds only the System pattern and must match the first
            ' shot exactly.
            Assert.Equal(0, OnScreen.Differing(system, OnScreen.Drawn(form)))
            Assert.Contains(" System ", form.PickedVals.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OneColourDrawsInTheChosenColourOnly()
        Using form = OnScreen.Opened()
            OnScreen.Enter(form, smoothness:="300")
            form.Epitrochoid.Checked = True
            form.OneColourButton.Checked = True
            form.GreenButton.Checked = True
            Dim greens = OnScreen.Count(OnScreen.Drawn(form), Function(c) c.ToArgb() = Color.FromArgb(0, 255, 0).ToArgb())
            Assert.InRange(greens, 2000, 360000)
            ' Equal counts show that every inked pixel in the whole picture is this green.
            Assert.Equal(greens, OnScreen.Inked(form, OnScreen.Whole))

            form.ClearCheckBox.Checked = True
            form.PenButton.Checked = True
            ' Pen draws in Color.Green, whose green channel is 128 rather than the 255 of the
            ' one-colour pass.
            greens = OnScreen.Count(OnScreen.Drawn(form), Function(c) c.ToArgb() = Color.Green.ToArgb())
            Assert.InRange(greens, 2000, 360000)
            Assert.Equal(greens, OnScreen.Inked(form, OnScreen.Whole))
        End Using
    End Sub

    <Fact>
    Public Sub PickedColoursAreListedDrawnAndMaxedAtTwelve()
        Using form = OnScreen.Opened()
            form.PickColours.Checked = True
            form.RedButton.Checked = True
            form.BlueButton.Checked = True
            ' Each pick appends the colour's name and a space, in picking order.
            Assert.Equal("Red Blue ", form.PickedList.Text)
            form.PickColours.Checked = False
            form.PickedButton.Checked = True
            OnScreen.Enter(form, cycles:="20", smoothness:="300")
            form.Epitrochoid.Checked = True

            ' Red's run of the system rainbow, magenta-red to orange, then Blue's, light blue to violet.
            Dim drawn = OnScreen.Drawn(form)
            Dim reds = OnScreen.Count(drawn, Function(c) c.R = 255 AndAlso c.G <= 90 AndAlso c.B <= 130)
            Dim blues = OnScreen.Count(drawn, Function(c) c.B = 255 AndAlso c.R <= 100 AndAlso c.G <= 130)
            Assert.InRange(reds, 2000, 360000)
            Assert.InRange(blues, 2000, 360000)
            ' The sum matches Inked, so every drawn pixel falls in one of the two runs.
            Assert.Equal(reds + blues, OnScreen.Inked(form, OnScreen.Whole))

            form.PickColours.Checked = True
            For pick = 1 To 13
                form.RedButton.Checked = True
            Next
            ' After twelve entries the list shows the MAXED notice instead of growing.
            Assert.Equal(String.Concat(Enumerable.Repeat("Red ", 12)) & " MAXED - you can't add any more!", form.PickedList.Text)

            ' Black adds one entry, so the counts step past the maximum without equalling it.
            form.PickColours.Checked = False
            form.PickColours.Checked = True
            form.BlackButton.Checked = True
            For pick = 1 To 13
                form.RedButton.Checked = True
            Next
            Assert.Equal("Black " & String.Concat(Enumerable.Repeat("Red ", 11)) & " MAXED - you can't add any more!", form.PickedList.Text)
        End Using
    End Sub
End Class
