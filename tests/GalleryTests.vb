''' <summary>
''' Checks the gallery from the main window: a click on a cell opens the gallery and marks that
''' cell, and the gallery's first button loads a file chosen in an open dialog into the marked
''' cell's slot. Slots are numbered one below their cells, so frame_5 holds slot 4.
''' </summary>
Public Class GalleryTests

    <Fact>
    Sub ChosenImage_GoesIntoTheCellClickedLast()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                Dim red As String = ImageFile(Color.Red)
                Dim blue As String = ImageFile(Color.Blue)

                ' The click also moves the selection outline onto the corner of the clicked cell.
                Click(form.frame_5)
                Assert.Equal(form.frame_5.Location, form.rectDeSeleccao.Location)
                Dim gallery As GaleriaForm = Char_item_maker_VX.My.MyProject.Forms.GaleriaForm
                Assert.True(gallery.Visible)
                ' KryptonButton1 opens the file dialog; the answer types the red file's path and
                ' presses Open.
                Answering(AddressOf gallery.KryptonButton1.PerformClick, ChooseFile(red, "Open"))
                ' The gallery stays open while another cell, past the gap, is clicked.
                Click(form.frame_78)
                Answering(AddressOf gallery.KryptonButton1.PerformClick, ChooseFile(blue, "Open"))

                Assert.Equal(red, form.picpath(4))
                Assert.Equal(blue, form.picpath(77))
                ' One pixel is enough, as each test image is a single colour throughout.
                Assert.Equal(Color.Red.ToArgb(), Colour(form.frame_5.Image, 1, 1))
                Assert.Equal(Color.Blue.ToArgb(), Colour(form.frame_78.Image, 1, 1))
                Assert.Equal(Color.Blue.ToArgb(), Colour(gallery.PictureBox1.Image, 1, 1))

                ' KryptonButton2 hides the gallery.
                gallery.KryptonButton2.PerformClick()
                Assert.False(gallery.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub CancelOrAFileThatIsNotAnImage_LeavesTheSlotAsItWas()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                Dim notAnImage As String = NewPath(".png")
                File.WriteAllText(notAnImage, "not an image")
                ' The message the program must show is the one Image.FromFile gives for this same
                ' file, taken here first.
                Dim expected As String = Assert.ThrowsAny(Of Exception)(Function() Image.FromFile(notAnImage)).Message

                Click(form.frame_10)
                Dim gallery As GaleriaForm = Char_item_maker_VX.My.MyProject.Forms.GaleriaForm
                Answering(AddressOf gallery.KryptonButton1.PerformClick, ChooseFile(ImageFile(Color.Red), "Cancel"))
                Assert.Empty(Messages)
                Answering(AddressOf gallery.KryptonButton1.PerformClick, ChooseFile(notAnImage, "Open"), Press("OK"))
                Assert.Equal({expected}, Messages)

                Assert.Equal("REC", form.picpath(9))
                ' An alpha of zero means the cell still shows the transparent blank image.
                Assert.Equal(0, Colour(form.frame_10.Image, 1, 1) >> 24)
                gallery.Close()
            End Sub)
    End Sub

End Class
