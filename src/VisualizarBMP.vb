''' <summary>
''' Builds a preview sheet by copying the frames kept in Mainform.picframes into a grid of 32-pixel
''' cells, 12 across and 8 down, over a copy of the template resource, and shows the result in
''' PictureBox1. The Load handler is the only place the sheet is built. The save button writes
''' whatever PictureBox1 holds at that moment, so it depends on Load having assigned the composed
''' bitmap first. The close button only closes the form and keeps nothing else.
''' </summary>
Public Class VisualizarBMP

    Private Sub VisualizarBMP_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The template is copied into a new bitmap, so the frames are drawn on the copy and the
        ' resource image stays unchanged. The copy has the template's size, and the grid needs at
        ' least 384×256 pixels (12 columns and 8 rows of 32), or the outer cells are cut off. The
        ' template is read from the resources, since PictureBox1 still shows the last sheet when
        ' the preview opens again.
        Dim bmp As Bitmap = New Bitmap(My.Resources.CharItemMaker_png)
        ' Every draw below goes through this Graphics object, so it must stay alive until the last
        ' frame is drawn. DrawImage blends by default, so transparent pixels in a frame let the
        ' template underneath show through, and opaque pixels replace it.
        Dim canvas As Graphics = Graphics.FromImage(bmp)

        ' The source rectangle is the same for every cell: the top-left 32×32 pixels of each
        ' frame. Part of a frame that is larger is cut off. Because the source and destination
        ' rectangles are the same size and both are given in pixels, nothing is scaled.
        Dim sourceRegion As Rectangle = New Rectangle(0, 0, 32, 32)
        ' The destination of a cell is (column × 32, row × 32). This first cell is column 0, row
        ' 0, so it starts at the origin.
        Dim destRegion As Rectangle = New Rectangle(0, 0, 32, 32)
        ' A frame is read by index from Mainform's picframes. If that collection is shorter than
        ' the highest index used here, or an entry is Nothing, the call throws. Load has no Try
        ' block, so that failure leaves the handler before PictureBox1 is assigned.
        canvas.DrawImage(Mainform.picframes(0), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        ' Each step to the right adds 32 to x while y stays 0. Frame 1 therefore lands at x = 32,
        ' next to frame 0.
        destRegion = New Rectangle(32, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(1), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(64, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(2), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(96, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(3), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(128, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(4), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(160, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(5), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(192, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(6), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(224, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(7), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(256, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(8), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(288, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(9), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(320, 0, 32, 32)
        canvas.DrawImage(Mainform.picframes(10), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(352, 0, 32, 32)
        ' This is the last cell of the first row. Column 11 gives x = 11 × 32 = 352, so the cell
        ' spans x 352 to 384, the right edge of the grid.
        canvas.DrawImage(Mainform.picframes(11), destRegion, sourceRegion,
        GraphicsUnit.Pixel)


        ' The second row starts at y = 32, and x resets to 0. It takes frames 12 to 23, so row 1,
        ' column 0 receives index 12 = 1 × 12 + 0.
        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(0, 32, 32, 32)
        ' Frame 12 goes to (0, 32), directly below frame 0. Each later cell in this row moves 32
        ' pixels right, the same as in the first row.
        canvas.DrawImage(Mainform.picframes(12), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(32, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(13), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(64, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(14), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(96, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(15), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(128, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(16), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(160, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(17), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(192, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(18), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(224, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(19), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(256, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(20), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(288, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(21), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(320, 32, 32, 32)
        canvas.DrawImage(Mainform.picframes(22), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(352, 32, 32, 32)
        ' Frame 23 fills (352, 32), the far end of the second row. Its bottom edge is at y = 64,
        ' where the third row begins.
        canvas.DrawImage(Mainform.picframes(23), destRegion, sourceRegion,
        GraphicsUnit.Pixel)


        ' The third row sits at y = 64 and takes frames 24 to 35 across the twelve columns.
        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(0, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(24), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(32, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(25), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(64, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(26), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(96, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(27), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(128, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(28), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(160, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(29), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(192, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(30), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(224, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(31), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(256, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(32), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(288, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(33), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(320, 64, 32, 32)
        canvas.DrawImage(Mainform.picframes(34), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(352, 64, 32, 32)
        ' Frame 35 closes the third row at (352, 64). That is column 11 (x = 352) and row 2 (y =
        ' 64).
        canvas.DrawImage(Mainform.picframes(35), destRegion, sourceRegion,
        GraphicsUnit.Pixel)


        ' The fourth row sits at y = 96. It starts with frame 36 at x = 0 and ends with frame 47
        ' at x = 352.
        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(0, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(36), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(32, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(37), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(64, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(38), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(96, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(39), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(128, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(40), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(160, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(41), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(192, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(42), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(224, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(43), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(256, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(44), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(288, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(45), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(320, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(46), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(352, 96, 32, 32)
        canvas.DrawImage(Mainform.picframes(47), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        ' The fifth row sits at y = 128. Frames 48 to 59 follow the same 32-pixel steps along x.
        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(0, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(48), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(32, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(49), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(64, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(50), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(96, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(51), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(128, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(52), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(160, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(53), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(192, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(54), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(224, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(55), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(256, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(56), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(288, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(57), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(320, 128, 32, 32)
        canvas.DrawImage(Mainform.picframes(58), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(352, 128, 32, 32)
        ' Frame 59 ends the fifth row at (352, 128). The next draw wraps back to x = 0 one row
        ' lower.
        canvas.DrawImage(Mainform.picframes(59), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        ' The sixth row sits at y = 160 and holds frames 60 to 71.
        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(0, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(60), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(32, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(61), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(64, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(62), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(96, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(63), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(128, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(64), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(160, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(65), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(192, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(66), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(224, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(67), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(256, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(68), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(288, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(69), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(320, 160, 32, 32)
        canvas.DrawImage(Mainform.picframes(70), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(352, 160, 32, 32)
        ' The sixth row ends at (352, 160) with frame 71. Its bottom edge is at y = 192.
        canvas.DrawImage(Mainform.picframes(71), destRegion, sourceRegion,
        GraphicsUnit.Pixel)


        ' The seventh row sits at y = 192 and starts with frame 72 in its first cell. Here the
        ' frame index is not simply row × 12 + column for every cell, so read the index on each
        ' draw rather than working it out.
        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(0, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(72), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(32, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(73), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(64, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(74), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(96, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(75), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(128, 192, 32, 32)
        ' The fifth cell of the seventh row, at x = 128, takes frame 77. To change which frame
        ' appears in a cell, change only the index on that call; the rectangles set the position.
        canvas.DrawImage(Mainform.picframes(77), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(160, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(78), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(192, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(79), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(224, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(80), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(256, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(81), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(288, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(82), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(320, 192, 32, 32)
        canvas.DrawImage(Mainform.picframes(83), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(352, 192, 32, 32)
        ' Frame 84 fills (352, 192), the last cell of the seventh row.
        canvas.DrawImage(Mainform.picframes(84), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        ' The eighth and last row sits at y = 224 and starts with frame 85 at x = 0.
        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(0, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(85), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(32, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(86), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(64, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(87), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(96, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(88), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(128, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(89), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(160, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(90), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(192, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(91), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(224, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(92), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(256, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(93), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(288, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(94), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(320, 224, 32, 32)
        canvas.DrawImage(Mainform.picframes(95), destRegion, sourceRegion,
        GraphicsUnit.Pixel)

        sourceRegion = New Rectangle(0, 0, 32, 32)
        destRegion = New Rectangle(352, 224, 32, 32)
        ' The final cell is at (352, 224). Its bottom-right corner is (384, 256), so this call
        ' sets the minimum template size given above. Frame 96 is the highest index read, so
        ' picframes needs at least 97 entries.
        canvas.DrawImage(Mainform.picframes(96), destRegion, sourceRegion,
        GraphicsUnit.Pixel)
        ' Disposing the Graphics frees its drawing resources but keeps the pixels already written
        ' to bmp. It must follow the last DrawImage, because any draw after this point would
        ' throw.
        canvas.Dispose()


        ' The composed bitmap is handed to PictureBox1 and not disposed here. It must stay alive,
        ' because both the display and the save button read it from PictureBox1.Image.
        PictureBox1.Image = bmp


    End Sub

    ''' <summary>
    ''' Saves the sheet currently shown to a file the user picks. Failures from the dialog or the
    ''' write are reported in a message box instead of being thrown, and the form stays open either
    ''' way.
    ''' </summary>
    Private Sub KryptonButton1_Click(sender As Object, e As EventArgs) Handles KryptonButton1.Click
        Try
            Dim filedialog As New SaveFileDialog
            ' This is only the suggested name. The user can change both the name and the folder
            ' before confirming.
            filedialog.FileName = "CharItemMaker"
            filedialog.Title = "Char Item Maker VX  -  Salvar Imagem"
            ' The filter restricts which files the dialog lists and suggests. It does not convert
            ' anything: the bytes written depend on the Save call below.
            filedialog.Filter = "PNG | *.png"
            ' Only an OK result writes anything. Any other result leaves through the Else branch
            ' without touching the disk.
            If filedialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Save with just a path does not choose the format from the typed extension. The
                ' format comes from the image itself, so a name ending in another extension still
                ' gets the same encoding. An existing file with that name is replaced.
                PictureBox1.Image.Save(filedialog.FileName)
                ' The message shows the full chosen path on a new line after the confirmation
                ' text. It is reached only if Save returned without throwing.
                MsgBox("Imagem guardada com sucesso em: " & vbCr & filedialog.FileName)
            Else
                ' Cancelling or closing the dialog ends the handler quietly, with no message.
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception in the Try block, such as a write refused by the file system or a
            ' locked target file, is shown with a critical icon. The handler then returns
            ' normally.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the preview without saving. The bitmap is still held by PictureBox1 at this point.
    ''' </summary>
    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub
End Class
