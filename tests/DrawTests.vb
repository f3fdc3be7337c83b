''' <summary>
''' Fills the entries through OnScreen, clicks Draw, and counts inked pixels to check Draw and the
''' centre choices. The tests cover the default drawing and its settings line, entries that stop or
''' alter drawing, the Hypo and Epitrochoid radio pair, and how the position buttons and a mouse
''' click set the centre. Any pixel that differs from PictureBox1's BackColor counts as ink.
''' </summary>
Public Class DrawTests
    <Fact>
    Public Sub DrawPaintsTheEntriesAtTheCentreAndShowsTheirSettings()
        Using form = OnScreen.Opened()
            OnScreen.Enter(form)
            form.Epitrochoid.Checked = True

            ' The system rainbow's first ten colours, red to orange, around the centre 640, 340.
            Dim pattern = OnScreen.Drawn(form)
            Dim reds = OnScreen.Count(pattern, Function(c) c.R = 255 AndAlso c.G < 230 AndAlso c.B = 0)
            Assert.InRange(reds, 5000, 360000)
            ' This equals the ink over the whole picture, so the default pattern lies within 300
            ' pixels of the centre and uses only these reds.
            Assert.Equal(reds, OnScreen.Inked(form, OnScreen.Whole))
            ' StartsWith allows more text after Colour 0, such as the palette name.
            Assert.StartsWith("Radius 180  Loops 3  Cycles 10  %Hole 40  Smoothness 3000  Hypo(1)/Epitrochoid(-1) -1  %Start 0  %Drawn 100  Clear False  X 640  Y 340  Colour 0", form.PickedVals.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EntriesThatDrawNothingOrAreCorrected()
        Using form = OnScreen.Opened()
            OnScreen.Enter(form, radius:="big")
            form.Hypotrochoid.Checked = True
            form.DrawButton.PerformClick()
            Assert.Equal("ERROR:   One of the entries is not a number!   Do try again....", form.infoLabel.Text)
            Assert.Equal(0, OnScreen.Inked(form, OnScreen.Whole))

            OnScreen.Enter(form)
            form.StopBox.Checked = True
            form.DrawButton.PerformClick()
            Assert.Equal("STOPPED because Stop was clicked.", form.infoLabel.Text)
            Assert.Equal(0, OnScreen.Inked(form, OnScreen.Whole))
            ' Stop is cleared, otherwise every later Draw in this test would stop too.
            form.StopBox.Checked = False

            OnScreen.Enter(form, cycles:="0", smoothness:="100")
            form.DrawButton.PerformClick()
            ' Draw writes 1 back into the box, because cycles of 0 would divide by zero.
            Assert.Equal("1", form.CyclesBox.Text)
            Assert.Equal("Changing cycles to 1 to avoid dividing by 0!", form.infoLabel.Text)
            ' Enter resets cycles to its default of 10, so only smoothness needs correcting here.
            OnScreen.Enter(form, smoothness:="0")
            form.DrawButton.PerformClick()
            Assert.Equal("1", form.SmoothnessBox.Text)
            Assert.Equal("Changing smoothness to 1 to avoid dividing by 0!", form.infoLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HypotrochoidAndEpitrochoidClearEachOtherAndDrawDifferentPatterns()
        Using form = OnScreen.Opened()
            OnScreen.Enter(form, smoothness:="300")
            ' Clear makes each shot hold only the pattern just drawn.
            form.ClearCheckBox.Checked = True
            form.Hypotrochoid.Checked = True
            Dim hypotrochoid = OnScreen.Drawn(form)
            form.Epitrochoid.Checked = True
            Assert.False(form.Hypotrochoid.Checked)
            Dim epitrochoid = OnScreen.Drawn(form)
            form.Hypotrochoid.Checked = True
            Assert.False(form.Epitrochoid.Checked)
            Assert.InRange(OnScreen.Differing(hypotrochoid, epitrochoid), 2000, 360000)
        End Using
    End Sub

    <Fact>
    Public Sub LeftMiddleRightAndAClickOnThePictureSetTheCentre()
        Using form = OnScreen.Opened()
            OnScreen.Enter(form, cycles:="1", radius:="50", smoothness:="100")
            form.Hypotrochoid.Checked = True
            form.LeftButton.Checked = True
            Assert.Equal("The centre X Position is 320     The centre Y Position is 340", form.infoLabel.Text)
            form.DrawButton.PerformClick()
            form.MiddleButton.Checked = True
            form.DrawButton.PerformClick()
            ' Clear is off, so the pattern at 320 survives the Middle draw, and radius 50 keeps
            ' each pattern within the 90-pixel reach.
            Assert.NotEqual(0, OnScreen.Inked(form, OnScreen.Around(320, 340, 90)))
            Assert.NotEqual(0, OnScreen.Inked(form, OnScreen.Around(640, 340, 90)))

            form.ClearCheckBox.Checked = True
            form.RightButton.Checked = True
            form.DrawButton.PerformClick()
            ' With Clear on, the Right draw at 960 erases both earlier patterns.
            Assert.Equal(0, OnScreen.Inked(form, OnScreen.Around(320, 340, 90)))
            Assert.Equal(0, OnScreen.Inked(form, OnScreen.Around(640, 340, 90)))
            Assert.NotEqual(0, OnScreen.Inked(form, OnScreen.Around(960, 340, 90)))

            form.MiddleButton.Checked = True
            ' OnMouseDown is protected on Control, so reflection raises it as a left click at 200,
            ' 150.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(form.PictureBox1, {New MouseEventArgs(MouseButtons.Left, 1, 200, 150, 0)})
            Assert.Equal("The centre X Position is 200     The centre Y Position is 150", form.infoLabel.Text)
            Assert.False(form.LeftButton.Checked Or form.MiddleButton.Checked Or form.RightButton.Checked)
            form.DrawButton.PerformClick()
            ' All ink lies within 90 of 200, 150, because Clear erased the pattern at 960.
            Assert.Equal(OnScreen.Inked(form, OnScreen.Whole), OnScreen.Inked(form, OnScreen.Around(200, 150, 90)))
            Assert.NotEqual(0, OnScreen.Inked(form, OnScreen.Around(200, 150, 90)))
        End Using
    End Sub
End Class
