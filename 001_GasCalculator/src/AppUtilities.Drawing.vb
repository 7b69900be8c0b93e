' Screen capture and plotting helpers for Windows Forms. CaptureControlImage works out a source
' offset for a form's border and title bar, then CaptureWindowBitmap copies the pixels with the
' BitBlt import declared with the module's settings. SetPlotTransforms maps a data range onto a
' pixel area and stores units per pixel in shared fields. DrawGrid resets the transform and draws
' in plain pixels, so calling it after SetPlotTransforms discards that mapping.
Partial Module AppUtilities

    ''' <summary>
    ''' Searches only direct children, not nested containers, and returns the first match or
    ''' Nothing.
    ''' </summary>
    Public Function FindControlByName(ByVal parent As Control, ByVal controlName As String) As Control
        For Each child As Control In parent.Controls
            If child.Name = controlName Then
                Return child
            End If
        Next
        Return Nothing
    End Function

    Public Function CaptureControlImage(ByVal ctl As Control) As Bitmap
        Dim area As New RectangleF
        area.Size = ctl.Size
        If TypeOf (ctl) Is Form Then
            ' Half the width difference is taken as the border, and the title bar is the rest of
            ' the height difference. For example, Width 816 with client width 800 gives a border
            ' of 8, and Height 639 with client height 600 gives 31, so the copy starts at (-8,
            ' -31) from the client origin.
            Dim borderWidth As Integer = (ctl.Width - _
             ctl.ClientSize.Width) / 2
            Dim titleHeight As Integer = ctl.Height - _
             ctl.ClientSize.Height - borderWidth
            area.Location = New Point(0 - borderWidth, 0 - titleHeight)
        End If
        Return CaptureWindowBitmap(ctl, area)
    End Function
    Public Function CaptureWindowBitmap(ByVal source As Control, ByVal area As RectangleF) As Bitmap
        Dim sourceGraphics As Graphics = source.CreateGraphics()
        Dim buffer As New Bitmap(source.Width, source.Height, sourceGraphics)
        Dim bufferGraphics As Graphics = Graphics.FromImage(buffer)
        Dim sourceDc As IntPtr = sourceGraphics.GetHdc
        Dim bufferDc As IntPtr = bufferGraphics.GetHdc
        BitBlt(bufferDc, 0, 0, _
            area.Width, area.Height, _
            sourceDc, area.X, _
            area.Y, CopyPixelOperation.SourceCopy)
        ' The copy is cloned once the device contexts are released, which puts the copied pixels
        ' into the buffer bitmap.
        sourceGraphics.ReleaseHdc(sourceDc)
        bufferGraphics.ReleaseHdc(bufferDc)
        Dim result As Bitmap = buffer.Clone
        sourceGraphics.Dispose()
        bufferGraphics.Dispose()
        buffer.Dispose()
        Return result
    End Function

    Public UnitsPerPixelX As Single
    Public UnitsPerPixelY As Single
    Public Sub SetPlotTransforms(ByVal pixelWidth As Integer, ByVal pixelHeight As Integer, _
     ByVal minX As Single, ByVal maxX As Single, _
     ByVal minY As Single, ByVal maxY As Single, _
     ByVal gfx As Graphics, ByVal plotPen As Pen)
        gfx.ResetTransform()
        ' Translate is prepended, so a point is shifted by the minimum first and then scaled: with
        ' minX 0, maxX 100 and width 500, x = 20 maps to pixel 100; the bounds must differ.
        gfx.ScaleTransform(pixelWidth / (maxX - minX), _
         pixelHeight / (maxY - minY))
        gfx.TranslateTransform(-minX, -minY)
        plotPen.ResetTransform()
        ' The inverse scale keeps pen widths in pixels under the data transform.
        plotPen.ScaleTransform((maxX - minX) / pixelWidth, _
            (maxY - minY) / pixelHeight)
        UnitsPerPixelX = (maxX - minX) / pixelWidth
        UnitsPerPixelY = (maxY - minY) / pixelHeight

    End Sub
    Public Sub DrawGrid(ByVal picture As PictureBox, ByVal gfx As Graphics, ByVal gridPen As Pen, ByVal rows As Integer, ByVal columns As Integer)
        gfx.ResetTransform()
        gfx.Clear(picture.BackColor)
        'The x and y increments 
        Dim increment As Single = picture.Width / columns
        Dim position As Single
        'Draw the vertical scaling lines 
        For position = increment To picture.Width Step increment
            gfx.DrawLine(gridPen, position, 0, position, picture.Height)
        Next

        'Draw the horizontal scaling lines 
        increment = picture.Height / rows
        For position = increment To picture.Height Step increment
            gfx.DrawLine(gridPen, 0, position, picture.Width, position)
        Next
    End Sub
    Public Sub EnableDoubleBuffering(ByVal grid As DataGridView, ByVal enabled As Boolean)
        ' DoubleBuffered is not public on DataGridView, so it is set through reflection.
        grid.GetType().GetProperty("DoubleBuffered", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).SetValue(grid, enabled, Nothing)
    End Sub

End Module
