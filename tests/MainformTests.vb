''' <summary>
''' Checks the main window's own controls: the cells and slots at start, the clear button, the topic
''' link and the exit button. The exit button ends the process it runs in, so it is tested on a
''' separately started copy of the program.
''' </summary>
Public Class MainformTests

    <Fact>
    Sub Start_ShowsTheBlankImageInAll96Cells()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                ' Cells are named frame_1 to frame_97 with no frame_77, so the range skips 77 and
                ' yields 96 cells.
                Dim cells = Enumerable.Range(1, 97).Where(Function(n) n <> 77).Select(Function(n) Cell(form, n)).ToList()
                Dim blank As Bitmap = Char_item_maker_VX.My.Resources.png32
                ' Distinct proves that no two names lead to the same box.
                Assert.Equal(96, cells.Distinct().Count())
                For Each box As PictureBox In cells
                    Assert.Equal(blank.Size, box.Image.Size)
                    Assert.Equal(Colour(blank, 16, 16), Colour(box.Image, 16, 16))
                Next
                ' All 97 slots, slot 76 included, start with the empty marker REC.
                Assert.All(form.picpath, Sub(path) Assert.Equal("REC", path))
            End Sub)
    End Sub

    <Fact>
    Sub Clear_EmptiesEveryCellOnYesAndKeepsThemOnNo()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                Dim path As String = ImageFile(Color.Blue)
                form.picframes(4) = Image.FromFile(path)
                form.picpath(4) = path
                ' checarImagens puts the arrays' images into the cells, so frame_5 is blue before
                ' the clear is tried.
                form.checarImagens()

                ' KryptonButton3 asks first; No must leave both the path and the picture.
                Answering(AddressOf form.KryptonButton3.PerformClick, Press("No"))
                Assert.Equal(path, form.picpath(4))
                Assert.Equal(Color.Blue.ToArgb(), Colour(form.frame_5.Image, 1, 1))

                Answering(AddressOf form.KryptonButton3.PerformClick, Press("Yes"))
                Assert.Equal("REC", form.picpath(4))
                Assert.Equal(0, Colour(form.frame_5.Image, 1, 1) >> 24)
            End Sub)
    End Sub

    <Fact>
    Sub TopicLink_SaysTheTopicIsNotPublishedYet()
        Run(Sub()
                Dim form As Mainform = StartMainform()
                Answering(Sub() Click(form.KryptonLinkLabel3), Press("OK"))
                Assert.Equal({"O tópico ainda nao foi publicado :)"}, Messages)
            End Sub)
    End Sub

    ''' <summary>
    ''' The exit button ends the whole process, so it is pressed on the program started as the
    ''' user starts it, with the mouse, through xdotool.
    ''' </summary>
    <Fact>
    Sub ExitButton_EndsTheProgram()
        ' Drops the default main window left on the test thread, so that the window search below
        ' finds only the started program's window.
        Run(Sub() Char_item_maker_VX.My.MyProject.Forms.Mainform = Nothing)
        Using program As Process = Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CharitemmakerVX.exe") & """")
            Try
                Dim window As String = Xdotool("search --sync --onlyvisible --name ""^Char Item Maker VX$""")
                ' The centre of KryptonButton2 ("Sair") in the main window's client area, clicked
                ' again while the window may still be laying itself out.
                For attempt As Integer = 1 To 10
                    Xdotool("mousemove --window " & window & " 537 369 click 1")
                    ' Each click gets one second to end the program before the next click.
                    If program.WaitForExit(1000) Then Exit For
                Next
                Assert.True(program.HasExited)
                Assert.Equal(0, program.ExitCode)
            Finally
                ' A failed test must not leave the started program running.
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    Private Function Xdotool(arguments As String) As String
        ' timeout ends xdotool after 30 seconds, above all a search --sync that never finds its
        ' window; the nonzero exit code then fails the assertion below.
        Dim info As New ProcessStartInfo("timeout", "30 xdotool " & arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using tool As Process = Process.Start(info)
            Dim output As String = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Assert.Equal(0, tool.ExitCode)
            ' The first nonempty output line is the window id that a search prints; the result is
            ' Nothing when there is no output.
            Return output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault()
        End Using
    End Function

End Class
