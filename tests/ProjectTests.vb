''' <summary>
''' Saves, clears and reopens projects. A project is a text file of 97 lines, one per slot, each
''' holding the slot's image path or REC. The helpers build the exact text a save must write and
''' check, after a load, that each cell shows its slot's picture and that picpath holds its path.
''' </summary>
Public Class ProjectTests

    ''' <summary>The colours given to slots 77, 78 and 96: frame_78, frame_79 and frame_97.</summary>
    Private ReadOnly Images As New Dictionary(Of Integer, Color) From {{77, Color.Red}, {78, Color.Green}, {96, Color.Blue}}

    ''' <summary>A project as the save writes it: each slot's image path or "REC", ended by vbCr.</summary>
    Private Function ProjectText(paths As Dictionary(Of Integer, String)) As String
        ' For example, with only slot 3 set, the text is three REC lines, then the path, then 93
        ' more REC lines, each ended by vbCr alone.
        Return String.Concat(Enumerable.Range(0, 97).Select(Function(slot) If(paths.ContainsKey(slot), paths(slot), "REC") & vbCr))
    End Function

    Private Sub AssertCellsShowTheImages(form As Mainform, paths As Dictionary(Of Integer, String))
        For slot As Integer = 0 To 96
            ' Slot 76 has no cell to check.
            If slot = 76 Then Continue For
            Dim expected As Integer = If(paths.ContainsKey(slot), Images(slot).ToArgb(), 0)
            Dim shown As Integer = Colour(Cell(form, slot + 1).Image, 1, 1)
            ' For an empty slot only the alpha byte is compared, and it must be zero.
            Assert.Equal(expected, If(paths.ContainsKey(slot), shown, shown >> 24))
            Assert.Equal(If(paths.ContainsKey(slot), paths(slot), "REC"), form.picpath(slot))
        Next
    End Sub

    <Fact>
    Sub SaveClearAndOpen_BringsEveryCellBackWhereItWas()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                Dim paths As Dictionary(Of Integer, String) = Images.ToDictionary(Function(i) i.Key, Function(i) ImageFile(i.Value))
                For Each slot As Integer In paths.Keys
                    form.picframes(slot) = Image.FromFile(paths(slot))
                    form.picpath(slot) = paths(slot)
                Next
                ' checarImagens puts the arrays' images into the cells before the save.
                form.checarImagens()

                Dim project As String = NewPath(".txt")
                Answering(AddressOf form.btnsalvarproj.PerformClick, ChooseFile(project, "Save"))
                Assert.Equal(ProjectText(paths), File.ReadAllText(project))

                ' Clearing first means the cells come back from the opened file and not from what
                ' was left behind.
                Answering(AddressOf form.KryptonButton3.PerformClick, Press("Yes"))
                Answering(AddressOf form.btnabrirproj.PerformClick, ChooseFile(project, "Open"))
                AssertCellsShowTheImages(form, paths)

                Dim again As String = NewPath(".txt")
                Answering(AddressOf form.btnsalvarproj.PerformClick, ChooseFile(again, "Save"))
                ' A save of the reopened project writes the same text, so the load lost nothing.
                Assert.Equal(File.ReadAllText(project), File.ReadAllText(again))
            End Sub)
    End Sub

    <Fact>
    Sub ProjectWithWindowsLineEndings_OpensFromTheCommandLineAndTheButton()
        Run(Sub()
                Dim paths As Dictionary(Of Integer, String) = Images.ToDictionary(Function(i) i.Key, Function(i) ImageFile(i.Value))
                Dim project As String = NewPath(".txt")
                ' Lines ended by vbCrLf must load as well as lines ended by vbCr alone, both at
                ' start and from the button.
                File.WriteAllText(project, ProjectText(paths).Replace(vbCr, vbCrLf))
                ' The path is passed as the program's command-line argument.
                Dim form As Mainform = StartMainform(project)
                AssertCellsShowTheImages(form, paths)

                Answering(AddressOf form.KryptonButton3.PerformClick, Press("Yes"))
                Answering(AddressOf form.btnabrirproj.PerformClick, ChooseFile(project, "Open"))
                AssertCellsShowTheImages(form, paths)
            End Sub)
    End Sub

    <Fact>
    Sub ProjectNamingAMissingImage_ShowsTheErrorAndKeepsRunning()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                Dim missing As String = NewPath(".png")
                ' The expected text is the exception message Image.FromFile gives for the absent
                ' file.
                Dim expected As String = Assert.ThrowsAny(Of Exception)(Function() Image.FromFile(missing)).Message
                Dim project As String = NewPath(".txt")
                File.WriteAllText(project, ProjectText(New Dictionary(Of Integer, String) From {{3, missing}}))

                ' OK dismisses the message box that shows the load failure.
                Answering(AddressOf form.btnabrirproj.PerformClick, ChooseFile(project, "Open"), Press("OK"))
                Assert.Equal({expected}, Messages)
                Assert.True(form.Visible)
                ' The slot that names the missing file stays empty.
                Assert.Equal("REC", form.picpath(3))
            End Sub)
    End Sub

End Class
