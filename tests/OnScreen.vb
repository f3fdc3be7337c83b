<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
''' <summary>Reads back what the form drew on screen.</summary>
Module OnScreen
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
End Module
