<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
''' <summary>Opens the form as the program does, fills its entries and reads back what it drew on screen.</summary>
Module OnScreen
    ''' <summary>The whole of PictureBox1.</summary>
    Friend ReadOnly Whole As New Rectangle(0, 0, 1263, 792)

    Function Opened() As WindowsApplication2.Spiraz
        Opened = New WindowsApplication2.Spiraz()
        Opened.Show()
        Application.DoEvents()
    End Function

    ''' <summary>By default the entries of the Demo's first scene.</summary>
    Sub Enter(form As WindowsApplication2.Spiraz, Optional cycles As String = "10", Optional loops As String = "3",
              Optional radius As String = "180", Optional smoothness As String = "3000", Optional drawn As String = "100",
              Optional hole As String = "40", Optional start As String = "0")
        form.CyclesBox.Text = cycles
        form.LoopsBox.Text = loops
        form.RadiusBox.Text = radius
        form.SmoothnessBox.Text = smoothness
        form.DrawnBox.Text = drawn
        form.HoleBox.Text = hole
        form.StartBox.Text = start
    End Sub

    Function Around(x As Integer, y As Integer, reach As Integer) As Rectangle
        Return New Rectangle(x - reach, y - reach, 2 * reach, 2 * reach)
    End Function

    ''' <summary>Clicks Draw and reads back the picture around the centre 640, 340.</summary>
    Function Drawn(form As WindowsApplication2.Spiraz) As Bitmap
        form.DrawButton.PerformClick()
        Return Shot(form.PictureBox1, Around(640, 340, 300))
    End Function

    Function Shot(box As Control, area As Rectangle) As Bitmap
        Dim picture As New Bitmap(area.Width, area.Height)
        Using canvas = Graphics.FromImage(picture)
            canvas.CopyFromScreen(box.PointToScreen(area.Location), Point.Empty, area.Size)
        End Using
        Return picture
    End Function

    Function Count(picture As Bitmap, fits As Func(Of Color, Boolean)) As Integer
        Count = 0
        For x = 0 To picture.Width - 1
            For y = 0 To picture.Height - 1
                If fits(picture.GetPixel(x, y)) Then Count += 1
            Next
        Next
    End Function

    Function Differing(picture As Bitmap, other As Bitmap) As Integer
        Differing = 0
        For x = 0 To picture.Width - 1
            For y = 0 To picture.Height - 1
                If picture.GetPixel(x, y) <> other.GetPixel(x, y) Then Differing += 1
            Next
        Next
    End Function

    ''' <summary>How many pixels of an area of the picture are drawn on.</summary>
    Function Inked(form As WindowsApplication2.Spiraz, area As Rectangle) As Integer
        Dim background = form.PictureBox1.BackColor.ToArgb()
        Return Count(Shot(form.PictureBox1, area), Function(c) c.ToArgb() <> background)
    End Function
End Module
