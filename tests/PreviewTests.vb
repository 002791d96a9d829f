''' <summary>
''' Opens the preview from the main window and reads back the sheet it composes: a grid of 12 by 8
''' places, each 32 pixels, in which slot 76 is drawn nowhere and slots from 77 onward sit one place
''' back. Preview answers the preview window first, then any save dialog and message boxes in the
''' order given.
''' </summary>
Public Class PreviewTests

    ''' <summary>Opens the preview from the main window and gives back the sheet it composed.</summary>
    Private Function Preview(form As Mainform, ParamArray moreAnswers() As Action(Of Form)) As Bitmap
        Dim sheet As Bitmap = Nothing
        Dim capture As Action(Of Form) =
            Sub(window)
                ' The image is copied so that it outlives the window.
                sheet = New Bitmap(CType(window, VisualizarBMP).PictureBox1.Image)
                ' With further answers it presses Salvar imagem to reach the save dialog;
                ' otherwise it goes back.
                Press(If(moreAnswers.Length = 0, "Voltar", "Salvar imagem"))(window)
            End Sub
        Answering(AddressOf form.KryptonButton1.PerformClick, {capture}.Concat(moreAnswers).ToArray())
        Return sheet
    End Function

    ''' <summary>The colour each grid place of a sheet shows, place by place.</summary>
    Private Function Places(sheet As Bitmap) As Integer()
        ' Place 40, for example, is column 40 Mod 12 = 4 and row 40 \ 12 = 3, so it is read at
        ' pixel (144, 112).
        Return Enumerable.Range(0, 96).Select(Function(place) Colour(sheet, (place Mod 12) * 32 + 16, (place \ 12) * 32 + 16)).ToArray()
    End Function

    <Fact>
    Sub Preview_DrawsEachSlotAtItsGridPlaceAndSlot76Nowhere()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                For Each slot As Integer In {0, 11, 75, 76, 77, 96}
                    ' The red channel carries the slot number, so each place's colour names the
                    ' slot drawn there.
                    form.picframes(slot) = Image.FromFile(ImageFile(Color.FromArgb(255, slot, 200, 100)))
                Next
                Dim places As Integer() = Me.Places(Preview(form))
                Assert.Equal(Color.FromArgb(255, 0, 200, 100).ToArgb(), places(0))
                Assert.Equal(Color.FromArgb(255, 11, 200, 100).ToArgb(), places(11))
                Assert.Equal(Color.FromArgb(255, 75, 200, 100).ToArgb(), places(75))
                Assert.Equal(Color.FromArgb(255, 77, 200, 100).ToArgb(), places(76))
                Assert.Equal(Color.FromArgb(255, 96, 200, 100).ToArgb(), places(95))
                Assert.DoesNotContain(Color.FromArgb(255, 76, 200, 100).ToArgb(), places)
                ' Six slots were set and five of them show, so 96 - 5 = 91 places stay
                ' transparent.
                Assert.Equal(91, places.Count(Function(c) c >> 24 = 0))

                ' A cell emptied after one preview is empty in the next.
                form.picframes(0) = Char_item_maker_VX.My.Resources.png32
                Assert.Equal(0, Me.Places(Preview(form))(0) >> 24)
            End Sub)
    End Sub

    <Fact>
    Sub SaveImage_WritesTheSheetAsPngAndCancelWritesNothing()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                form.picframes(40) = Image.FromFile(ImageFile(Color.Green))
                Dim path As String = NewPath(".png")

                Preview(form, ChooseFile(path, "Cancel"), Press("Voltar"))
                Assert.False(File.Exists(path))

                Dim sheet As Bitmap = Preview(form, ChooseFile(path, "Save"), Press("OK"), Press("Voltar"))
                Assert.Equal("Imagem guardada com sucesso em: " & vbCr & path, Messages.Single())
                Using saved As New Bitmap(path)
                    ' 12 by 8 places of 32 pixels give 384 by 256.
                    Assert.Equal(New Size(384, 256), saved.Size)
                    Assert.Equal(Places(sheet), Places(saved))
                    Assert.Equal(Color.Green.ToArgb(), Places(saved)(40))
                End Using
            End Sub)
    End Sub

End Class
