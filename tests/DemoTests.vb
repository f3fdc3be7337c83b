Public Class DemoTests
    ''' <summary>
    ''' A timer ticks while the Demo's drawing lets events through. The last tick before the Demo's
    ''' first pause reads the first scene off the screen and the second scene's colour; the first
    ''' tick after it ticks Stop, which under Mono may come only once the next scene has begun.
    ''' </summary>
    <Fact>
    Public Sub DemoDrawsItsFirstSceneThenPausesAndStopEndsIt()
        Using form As New WindowsApplication2.Spiraz()
            form.Show()
            Application.DoEvents()
            Dim firstScene As Bitmap = Nothing
            Dim yellowTicked As Boolean
            Dim pause As TimeSpan
            Dim clock = Stopwatch.StartNew()
            Dim lastTick = clock.Elapsed
            Dim ticker As New Timer With {.Interval = 100}
            AddHandler ticker.Tick,
                Sub()
                    pause = clock.Elapsed - lastTick
                    lastTick = clock.Elapsed
                    If pause.TotalSeconds > 4 Then
                        ticker.Stop()
                        form.StopBox.Checked = True
                    Else
                        firstScene = OnScreen.Shot(form.PictureBox1, New Rectangle(20, 40, 600, 600))
                        yellowTicked = form.YellowButton.Checked
                    End If
                End Sub
            ticker.Start()
            form.DemoButton.PerformClick()
            ticker.Stop()

            Assert.InRange(pause.TotalSeconds, 4.9, 6)
            ' The epitrochoid at X 320 starts on the system rainbow's reds and oranges.
            Assert.InRange(OnScreen.Count(firstScene, Function(c) c.R = 255 AndAlso c.B = 0 AndAlso c.G < 230), 2000, 360000)
            Assert.InRange(clock.Elapsed.TotalSeconds, 5, 30)
            Assert.False(form.StopBox.Checked)
            Assert.True(yellowTicked)
        End Using
    End Sub
End Class
