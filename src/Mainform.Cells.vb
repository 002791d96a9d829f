' Keeps 97 image slots in the picframes and picpath arrays, shows 96 of them in image cells named
' frame_n, and lets a click on a cell pick its slot for GaleriaForm. At load every slot from 0 to
' 96 gets the png32 resource and the path "REC". Then each file named on the command line is read
' one entry per line, and each entry can override the image and path of the slot with the same
' index. checarImagens then copies the slots into the cells using the rule that cell frame_n shows
' slot n − 1. Slot 76 gets the defaults but is neither read from a file nor shown. Clicking a cell
' moves rectDeSeleccao onto it, stores that slot index in currentFrame and shows GaleriaForm.
Partial Public Class Mainform

    ''' <summary>
    ''' Runs when the form first loads. It seeds every slot first and then replays each command-line
    ''' file over the seeds, so an entry that leaves a slot alone still leaves it with png32 and
    ''' "REC".
    ''' </summary>
    Private Sub Mainform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        ' The loop covers 0 through 96 inclusive, 97 passes, so picframes and picpath must each
        ' hold at least 97 elements. Slot 76 is seeded here like the others, although no cell ever
        ' displays it.
        While (i <= 96)
            picframes(i) = My.Resources.png32
            ' "REC" is exactly 3 characters, which is the same length the file loop below treats
            ' as a placeholder rather than an image path.
            picpath(i) = "REC"
            i += 1
        End While
        ' With both styles set, the form paints its own surface only in WM_PAINT and through an
        ' off-screen buffer, which reduces flicker. The styles apply to the form itself, not to
        ' the child cells.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)

        ' Each argument is treated as a file path. With several arguments the files are applied in
        ' order, so a later file overwrites any slot whose entry has 3 or more characters, and
        ' checarImagens redraws after each file. With no arguments the loop body never runs.
        For Each s As String In My.Application.CommandLineArgs()
            ' A missing or unreadable path makes ReadAllText throw, and the exception ends the
            ' load handler at this point.
            Dim conteudo As String = My.Computer.FileSystem.ReadAllText(s)
            ' Entries end in vbCr as the save writes them, or in vbCrLf when the file has Windows
            ' line endings, so no entry keeps a line feed.
            Dim linhasConteudo() As String = conteudo.Split({ControlChars.NewLine, vbCr}, StringSplitOptions.None)
            ' nv is both the entry index in the file and the slot index, so entry k always lands
            ' in slot k. Index 96 is read, so the file needs at least 97 entries; an extra empty
            ' entry after a trailing line break is never reached.
            Dim nv As Integer = 0
            While (nv <= 96)
                ' Entry 76 belongs to slot 76, which has no cell: it is not read, and the loop
                ' moves straight on to 77, so every other entry lands in its own slot.
                If (nv = 76) Then nv += 1
                ' The entry's length decides its kind. More than 3 characters is an image path,
                ' exactly 3 is a placeholder, and 0 to 2 leaves the slot unchanged. For example
                ' "a.png" (5) loads that file, "REC" (3) resets the slot to png32, and an empty
                ' line keeps the seed or the value from an earlier file.
                If linhasConteudo(nv).Length > 3 Then
                    ' Image.FromFile throws on a missing file or one that is not an image, which
                    ' stops the load. While the image exists it keeps the file open.
                    picframes(nv) = Image.FromFile(linhasConteudo(nv))
                    ' The path text is stored exactly as read, so picframes(nv) and picpath(nv)
                    ' stay a matched pair for the same slot.
                    picpath(nv) = linhasConteudo(nv)
                Else
                    ' Any 3-character entry qualifies, not only "REC". An entry "abc" would show
                    ' png32 and store "abc" as the path.
                    If linhasConteudo(nv).Length = 3 Then
                        picframes(nv) = My.Resources.png32
                        picpath(nv) = linhasConteudo(nv)
                    End If
                End If
                ' When nv was 76, the skip above has already moved it to 77, so this increment
                ' gives a two-step jump in one pass. The last slot handled is 96, after which nv
                ' becomes 97 and the loop exits.
                nv += 1
            End While
            ' Called once per file inside the For Each. With no arguments it is never called from
            ' here, and the cells keep whatever images they had in the designer.
            checarImagens()
        Next

    End Sub

    ''' <summary>
    ''' Copies each slot into its cell by a fixed mapping, cell frame_n takes slot n − 1, so frame_1
    ''' shows slot 0 and frame_97 shows slot 96. It only assigns image references; it loads nothing
    ''' and reads no paths. Run it again after changing any picframes slot, or the change does not
    ''' appear on screen.
    ''' </summary>
    Sub checarImagens()

        frame_1.Image = picframes(0)
        frame_2.Image = picframes(1)
        frame_3.Image = picframes(2)
        frame_4.Image = picframes(3)
        frame_5.Image = picframes(4)
        frame_6.Image = picframes(5)
        frame_7.Image = picframes(6)
        frame_8.Image = picframes(7)
        frame_9.Image = picframes(8)

        ' The blank lines split the assignments into groups of nine for reading only; the mapping
        ' rule continues unchanged, so frame_10 takes slot 9.
        frame_10.Image = picframes(9)
        frame_11.Image = picframes(10)
        frame_12.Image = picframes(11)
        frame_13.Image = picframes(12)
        frame_14.Image = picframes(13)
        frame_15.Image = picframes(14)
        frame_16.Image = picframes(15)
        frame_17.Image = picframes(16)
        frame_18.Image = picframes(17)

        frame_19.Image = picframes(18)
        frame_20.Image = picframes(19)
        frame_21.Image = picframes(20)
        frame_22.Image = picframes(21)
        frame_23.Image = picframes(22)
        frame_24.Image = picframes(23)
        frame_25.Image = picframes(24)
        frame_26.Image = picframes(25)
        frame_27.Image = picframes(26)

        frame_28.Image = picframes(27)
        frame_29.Image = picframes(28)
        frame_30.Image = picframes(29)
        frame_31.Image = picframes(30)
        frame_32.Image = picframes(31)
        frame_33.Image = picframes(32)
        frame_34.Image = picframes(33)
        frame_35.Image = picframes(34)
        frame_36.Image = picframes(35)

        frame_37.Image = picframes(36)
        frame_38.Image = picframes(37)
        frame_39.Image = picframes(38)
        frame_40.Image = picframes(39)
        frame_41.Image = picframes(40)
        frame_42.Image = picframes(41)
        frame_43.Image = picframes(42)
        frame_44.Image = picframes(43)
        frame_45.Image = picframes(44)

        frame_46.Image = picframes(45)
        frame_47.Image = picframes(46)
        frame_48.Image = picframes(47)
        frame_49.Image = picframes(48)
        frame_50.Image = picframes(49)
        frame_51.Image = picframes(50)
        frame_52.Image = picframes(51)
        frame_53.Image = picframes(52)
        frame_54.Image = picframes(53)

        frame_55.Image = picframes(54)
        frame_56.Image = picframes(55)
        frame_57.Image = picframes(56)
        frame_58.Image = picframes(57)
        frame_59.Image = picframes(58)
        frame_60.Image = picframes(59)
        frame_61.Image = picframes(60)
        frame_62.Image = picframes(61)
        frame_63.Image = picframes(62)

        frame_64.Image = picframes(63)
        frame_65.Image = picframes(64)
        frame_66.Image = picframes(65)
        frame_67.Image = picframes(66)
        frame_68.Image = picframes(67)
        frame_69.Image = picframes(68)
        frame_70.Image = picframes(69)
        frame_71.Image = picframes(70)
        frame_72.Image = picframes(71)

        frame_73.Image = picframes(72)
        frame_74.Image = picframes(73)
        frame_75.Image = picframes(74)
        ' frame_76 shows slot 75, the last slot before the gap.
        frame_76.Image = picframes(75)

        ' The mapping picks up again at frame_78 with slot 77. The offset of one still holds, and
        ' slot 76's image never reaches a cell.
        frame_78.Image = picframes(77)
        frame_79.Image = picframes(78)
        frame_80.Image = picframes(79)
        frame_81.Image = picframes(80)
        frame_82.Image = picframes(81)
        frame_83.Image = picframes(82)
        frame_84.Image = picframes(83)
        frame_85.Image = picframes(84)
        frame_86.Image = picframes(85)

        frame_87.Image = picframes(86)
        frame_88.Image = picframes(87)
        frame_89.Image = picframes(88)
        frame_90.Image = picframes(89)
        frame_91.Image = picframes(90)
        frame_92.Image = picframes(91)
        frame_93.Image = picframes(92)
        frame_94.Image = picframes(93)
        frame_95.Image = picframes(94)
        frame_96.Image = picframes(95)
        ' Slot 96 is the highest index, matching the last slot seeded at load.
        frame_97.Image = picframes(96)

    End Sub

    ''' <summary>
    ''' Every click handler has the same shape: it moves the highlight onto the cell, records the
    ''' cell's slot and shows the gallery. For frame_1 the slot is 0, which is the slot
    ''' checarImagens draws into this cell.
    ''' </summary>
    Private Sub frame_1_Click(sender As Object, e As EventArgs) Handles frame_1.Click
        ' Location is measured relative to each control's parent, so the highlight lines up with
        ' the cell only while rectDeSeleccao and the cells share the same container.
        rectDeSeleccao.Location = frame_1.Location
        ' currentFrame holds the zero-based slot index into picframes and picpath, not the cell
        ' number.
        currentFrame = 0
        ' Show goes through the project's default GaleriaForm instance, so repeated clicks reuse
        ' one form instead of creating a new one each time.
        GaleriaForm.Show()
    End Sub

    Private Sub frame_2_Click(sender As Object, e As EventArgs) Handles frame_2.Click
        rectDeSeleccao.Location = frame_2.Location
        ' frame_2 gives slot 1, following the rule that cell n maps to slot n − 1.
        currentFrame = 1
        GaleriaForm.Show()
    End Sub

    ''' <summary>
    ''' The handlers are not in numeric order; only the Handles clause ties each one to its cell.
    ''' When editing one, the three numbers must agree: here Handles frame_25, frame_25.Location and
    ''' slot 24.
    ''' </summary>
    Private Sub frame_25_Click(sender As Object, e As EventArgs) Handles frame_25.Click
        rectDeSeleccao.Location = frame_25.Location
        currentFrame = 24
        GaleriaForm.Show()
    End Sub

    Private Sub frame_13_Click(sender As Object, e As EventArgs) Handles frame_13.Click
        rectDeSeleccao.Location = frame_13.Location
        ' 13 − 1 = 12, the slot checarImagens puts into frame_13.
        currentFrame = 12
        GaleriaForm.Show()
    End Sub

    ''' <summary>
    ''' This handler does not touch picframes or picpath. The cell's picture changes only when a
    ''' slot is written and checarImagens runs again.
    ''' </summary>
    Private Sub frame_26_Click(sender As Object, e As EventArgs) Handles frame_26.Click
        rectDeSeleccao.Location = frame_26.Location
        currentFrame = 25
        GaleriaForm.Show()
    End Sub

    Private Sub frame_6_Click(sender As Object, e As EventArgs) Handles frame_6.Click
        rectDeSeleccao.Location = frame_6.Location
        currentFrame = 5
        GaleriaForm.Show()
    End Sub

    Private Sub frame_37_Click(sender As Object, e As EventArgs) Handles frame_37.Click
        rectDeSeleccao.Location = frame_37.Location
        ' frame_37 selects slot 36.
        currentFrame = 36
        GaleriaForm.Show()
    End Sub

    Private Sub frame_14_Click(sender As Object, e As EventArgs) Handles frame_14.Click
        rectDeSeleccao.Location = frame_14.Location
        currentFrame = 13
        GaleriaForm.Show()
    End Sub

    ''' <summary>
    ''' sender and e are not used; each handler's cell and slot are written directly in its body.
    ''' </summary>
    Private Sub frame_30_Click(sender As Object, e As EventArgs) Handles frame_30.Click
        rectDeSeleccao.Location = frame_30.Location
        currentFrame = 29
        GaleriaForm.Show()
    End Sub

    Private Sub frame_3_Click(sender As Object, e As EventArgs) Handles frame_3.Click
        rectDeSeleccao.Location = frame_3.Location
        ' frame_3 selects slot 2.
        currentFrame = 2
        GaleriaForm.Show()
    End Sub

    Private Sub frame_38_Click(sender As Object, e As EventArgs) Handles frame_38.Click
        rectDeSeleccao.Location = frame_38.Location
        currentFrame = 37
        GaleriaForm.Show()
    End Sub

    Private Sub frame_18_Click(sender As Object, e As EventArgs) Handles frame_18.Click
        rectDeSeleccao.Location = frame_18.Location
        currentFrame = 17
        GaleriaForm.Show()
    End Sub

    Private Sub frame_27_Click(sender As Object, e As EventArgs) Handles frame_27.Click
        rectDeSeleccao.Location = frame_27.Location
        currentFrame = 26
        GaleriaForm.Show()
    End Sub

    Private Sub frame_7_Click(sender As Object, e As EventArgs) Handles frame_7.Click
        ' The highlight moves before the index is stored and the form is shown, so it is already
        ' on the new cell when the gallery appears.
        rectDeSeleccao.Location = frame_7.Location
        currentFrame = 6
        GaleriaForm.Show()
    End Sub

    Private Sub frame_42_Click(sender As Object, e As EventArgs) Handles frame_42.Click
        rectDeSeleccao.Location = frame_42.Location
        currentFrame = 41
        GaleriaForm.Show()
    End Sub

    Private Sub frame_15_Click(sender As Object, e As EventArgs) Handles frame_15.Click
        rectDeSeleccao.Location = frame_15.Location
        currentFrame = 14
        GaleriaForm.Show()
    End Sub

    Private Sub frame_31_Click(sender As Object, e As EventArgs) Handles frame_31.Click
        rectDeSeleccao.Location = frame_31.Location
        currentFrame = 30
        GaleriaForm.Show()
    End Sub

    Private Sub frame_8_Click(sender As Object, e As EventArgs) Handles frame_8.Click
        rectDeSeleccao.Location = frame_8.Location
        ' Clicking the cell that is already highlighted repeats the same three steps with the same
        ' location and index.
        currentFrame = 7
        GaleriaForm.Show()
    End Sub

    Private Sub frame_39_Click(sender As Object, e As EventArgs) Handles frame_39.Click
        rectDeSeleccao.Location = frame_39.Location
        currentFrame = 38
        GaleriaForm.Show()
    End Sub

    Private Sub frame_19_Click(sender As Object, e As EventArgs) Handles frame_19.Click
        rectDeSeleccao.Location = frame_19.Location
        ' frame_19 selects slot 18.
        currentFrame = 18
        GaleriaForm.Show()
    End Sub

    Private Sub frame_32_Click(sender As Object, e As EventArgs) Handles frame_32.Click
        rectDeSeleccao.Location = frame_32.Location
        currentFrame = 31
        GaleriaForm.Show()
    End Sub

    Private Sub frame_4_Click(sender As Object, e As EventArgs) Handles frame_4.Click
        rectDeSeleccao.Location = frame_4.Location
        currentFrame = 3
        GaleriaForm.Show()
    End Sub

    Private Sub frame_43_Click(sender As Object, e As EventArgs) Handles frame_43.Click
        rectDeSeleccao.Location = frame_43.Location
        currentFrame = 42
        GaleriaForm.Show()
    End Sub

    Private Sub frame_20_Click(sender As Object, e As EventArgs) Handles frame_20.Click
        rectDeSeleccao.Location = frame_20.Location
        currentFrame = 19
        GaleriaForm.Show()
    End Sub

    Private Sub frame_28_Click(sender As Object, e As EventArgs) Handles frame_28.Click
        rectDeSeleccao.Location = frame_28.Location
        ' frame_28 selects slot 27.
        currentFrame = 27
        GaleriaForm.Show()
    End Sub

    Private Sub frame_16_Click(sender As Object, e As EventArgs) Handles frame_16.Click
        rectDeSeleccao.Location = frame_16.Location
        currentFrame = 15
        GaleriaForm.Show()
    End Sub

    Private Sub frame_49_Click(sender As Object, e As EventArgs) Handles frame_49.Click
        rectDeSeleccao.Location = frame_49.Location
        ' frame_49 selects slot 48.
        currentFrame = 48
        GaleriaForm.Show()
    End Sub

    Private Sub frame_44_Click(sender As Object, e As EventArgs) Handles frame_44.Click
        rectDeSeleccao.Location = frame_44.Location
        currentFrame = 43
        GaleriaForm.Show()
    End Sub

    Private Sub frame_50_Click(sender As Object, e As EventArgs) Handles frame_50.Click
        rectDeSeleccao.Location = frame_50.Location
        ' frame_50 selects slot 49, which is also the slot shown by the cell's image in
        ' checarImagens.
        currentFrame = 49
        GaleriaForm.Show()
    End Sub

    Private Sub frame_9_Click(sender As Object, e As EventArgs) Handles frame_9.Click
        rectDeSeleccao.Location = frame_9.Location
        currentFrame = 8
        GaleriaForm.Show()
    End Sub

    Private Sub frame_61_Click(sender As Object, e As EventArgs) Handles frame_61.Click
        rectDeSeleccao.Location = frame_61.Location
        currentFrame = 60
        GaleriaForm.Show()
    End Sub

    Private Sub frame_40_Click(sender As Object, e As EventArgs) Handles frame_40.Click
        rectDeSeleccao.Location = frame_40.Location
        currentFrame = 39
        GaleriaForm.Show()
    End Sub

    Private Sub frame_54_Click(sender As Object, e As EventArgs) Handles frame_54.Click
        rectDeSeleccao.Location = frame_54.Location
        ' frame_54 selects slot 53.
        currentFrame = 53
        GaleriaForm.Show()
    End Sub

    Private Sub frame_21_Click(sender As Object, e As EventArgs) Handles frame_21.Click
        rectDeSeleccao.Location = frame_21.Location
        currentFrame = 20
        GaleriaForm.Show()
    End Sub

    Private Sub frame_62_Click(sender As Object, e As EventArgs) Handles frame_62.Click
        rectDeSeleccao.Location = frame_62.Location
        currentFrame = 61
        GaleriaForm.Show()
    End Sub

    Private Sub frame_33_Click(sender As Object, e As EventArgs) Handles frame_33.Click
        rectDeSeleccao.Location = frame_33.Location
        currentFrame = 32
        GaleriaForm.Show()
    End Sub

    Private Sub frame_51_Click(sender As Object, e As EventArgs) Handles frame_51.Click
        rectDeSeleccao.Location = frame_51.Location
        currentFrame = 50
        GaleriaForm.Show()
    End Sub

    Private Sub frame_5_Click(sender As Object, e As EventArgs) Handles frame_5.Click
        rectDeSeleccao.Location = frame_5.Location
        currentFrame = 4
        GaleriaForm.Show()
    End Sub

    Private Sub frame_66_Click(sender As Object, e As EventArgs) Handles frame_66.Click
        rectDeSeleccao.Location = frame_66.Location
        ' frame_66 selects slot 65.
        currentFrame = 65
        GaleriaForm.Show()
    End Sub

    Private Sub frame_45_Click(sender As Object, e As EventArgs) Handles frame_45.Click
        rectDeSeleccao.Location = frame_45.Location
        currentFrame = 44
        GaleriaForm.Show()
    End Sub

    Private Sub frame_55_Click(sender As Object, e As EventArgs) Handles frame_55.Click
        rectDeSeleccao.Location = frame_55.Location
        currentFrame = 54
        GaleriaForm.Show()
    End Sub

    Private Sub frame_17_Click(sender As Object, e As EventArgs) Handles frame_17.Click
        rectDeSeleccao.Location = frame_17.Location
        currentFrame = 16
        GaleriaForm.Show()
    End Sub

    Private Sub frame_63_Click(sender As Object, e As EventArgs) Handles frame_63.Click
        rectDeSeleccao.Location = frame_63.Location
        currentFrame = 62
        GaleriaForm.Show()
    End Sub

    ''' <summary>
    ''' From here on the handlers spell the signature with ByVal and System.Object. It means the
    ''' same as the shorter form above, since ByVal is VB's default way of passing arguments.
    ''' </summary>
    Private Sub frame_29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_29.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_29.Location
        ' frame_29 selects slot 28, the same offset of one as the handlers above.
        currentFrame = 28
        GaleriaForm.Show()
    End Sub

    Private Sub frame_56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_56.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_56.Location
        currentFrame = 55
        GaleriaForm.Show()
    End Sub

    Private Sub frame_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_10.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_10.Location
        ' frame_10 selects slot 9, the first two-digit cell.
        currentFrame = 9
        GaleriaForm.Show()
    End Sub

    Private Sub frame_67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_67.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_67.Location
        currentFrame = 66
        GaleriaForm.Show()
    End Sub

    Private Sub frame_41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_41.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_41.Location
        currentFrame = 40
        GaleriaForm.Show()
    End Sub

    Private Sub frame_52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_52.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_52.Location
        currentFrame = 51
        GaleriaForm.Show()
    End Sub

    Private Sub frame_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_22.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_22.Location
        currentFrame = 21
        GaleriaForm.Show()
    End Sub

    Private Sub frame_73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_73.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_73.Location
        ' frame_73 selects slot 72.
        currentFrame = 72
        GaleriaForm.Show()
    End Sub

    Private Sub frame_68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_68.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_68.Location
        currentFrame = 67
        GaleriaForm.Show()
    End Sub

    Private Sub frame_74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_74.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_74.Location
        currentFrame = 73
        GaleriaForm.Show()
    End Sub

    Private Sub frame_34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_34.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_34.Location
        currentFrame = 33
        GaleriaForm.Show()
    End Sub

    Private Sub frame_86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_86.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_86.Location
        currentFrame = 85
        GaleriaForm.Show()
    End Sub

    Private Sub frame_64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_64.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_64.Location
        currentFrame = 63
        GaleriaForm.Show()
    End Sub

    Private Sub frame_79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_79.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_79.Location
        ' frame_79 is past the gap and selects slot 78; the offset of one still holds there.
        currentFrame = 78
        GaleriaForm.Show()
    End Sub

    Private Sub frame_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_12.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_12.Location
        currentFrame = 11
        GaleriaForm.Show()
    End Sub

    Private Sub frame_87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_87.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_87.Location
        currentFrame = 86
        GaleriaForm.Show()
    End Sub

    Private Sub frame_57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_57.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_57.Location
        currentFrame = 56
        GaleriaForm.Show()
    End Sub

    Private Sub frame_75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_75.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_75.Location
        currentFrame = 74
        GaleriaForm.Show()
    End Sub

    Private Sub frame_46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_46.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_46.Location
        currentFrame = 45
        GaleriaForm.Show()
    End Sub

    Private Sub frame_91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_91.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_91.Location
        ' frame_91 selects slot 90.
        currentFrame = 90
        GaleriaForm.Show()
    End Sub

    Private Sub frame_69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_69.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_69.Location
        currentFrame = 68
        GaleriaForm.Show()
    End Sub

    Private Sub frame_80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_80.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_80.Location
        currentFrame = 79
        GaleriaForm.Show()
    End Sub

    Private Sub frame_36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_36.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_36.Location
        currentFrame = 35
        GaleriaForm.Show()
    End Sub

    Private Sub frame_88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_88.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_88.Location
        currentFrame = 87
        GaleriaForm.Show()
    End Sub

    Private Sub frame_53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_53.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_53.Location
        currentFrame = 52
        GaleriaForm.Show()
    End Sub

    Private Sub frame_81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_81.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_81.Location
        currentFrame = 80
        GaleriaForm.Show()
    End Sub

    Private Sub frame_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_24.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_24.Location
        currentFrame = 23
        GaleriaForm.Show()
    End Sub

    Private Sub frame_92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_92.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_92.Location
        currentFrame = 91
        GaleriaForm.Show()
    End Sub

    Private Sub frame_65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_65.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_65.Location
        currentFrame = 64
        GaleriaForm.Show()
    End Sub

    Private Sub frame_76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_76.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_76.Location
        ' frame_76 selects slot 75, the highest slot below slot 76, which is never displayed.
        currentFrame = 75
        GaleriaForm.Show()
    End Sub

    Private Sub frame_48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_48.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_48.Location
        currentFrame = 47
        GaleriaForm.Show()
    End Sub

    Private Sub frame_93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_93.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_93.Location
        currentFrame = 92
        GaleriaForm.Show()
    End Sub

    Private Sub frame_58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_58.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_58.Location
        currentFrame = 57
        GaleriaForm.Show()
    End Sub

    Private Sub frame_89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_89.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_89.Location
        currentFrame = 88
        GaleriaForm.Show()
    End Sub

    Private Sub frame_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_11.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_11.Location
        currentFrame = 10
        GaleriaForm.Show()
    End Sub

    Private Sub frame_82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_82.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_82.Location
        currentFrame = 81
        GaleriaForm.Show()
    End Sub

    Private Sub frame_70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_70.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_70.Location
        currentFrame = 69
        GaleriaForm.Show()
    End Sub

    Private Sub frame_94_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_94.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_94.Location
        currentFrame = 93
        GaleriaForm.Show()
    End Sub

    Private Sub frame_35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_35.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_35.Location
        currentFrame = 34
        GaleriaForm.Show()
    End Sub

    Private Sub frame_78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_78.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_78.Location
        ' frame_78 selects slot 77, the lowest slot above the gap. None of the handlers here sets
        ' currentFrame to 76.
        currentFrame = 77
        GaleriaForm.Show()
    End Sub

    Private Sub frame_60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_60.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_60.Location
        currentFrame = 59
        GaleriaForm.Show()
    End Sub

    Private Sub frame_90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_90.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_90.Location
        currentFrame = 89
        GaleriaForm.Show()
    End Sub

    Private Sub frame_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_23.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_23.Location
        currentFrame = 22
        GaleriaForm.Show()
    End Sub

    Private Sub frame_83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_83.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_83.Location
        currentFrame = 82
        GaleriaForm.Show()
    End Sub

    Private Sub frame_95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_95.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_95.Location
        ' frame_95 selects slot 94.
        currentFrame = 94
        GaleriaForm.Show()
    End Sub

    Private Sub frame_72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_72.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_72.Location
        currentFrame = 71
        GaleriaForm.Show()
    End Sub

    Private Sub frame_85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_85.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_85.Location
        currentFrame = 84
        GaleriaForm.Show()
    End Sub

    Private Sub frame_59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_59.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_59.Location
        currentFrame = 58
        GaleriaForm.Show()
    End Sub

    Private Sub frame_96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_96.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_96.Location
        currentFrame = 95
        ' frame_96 selects slot 95.
        GaleriaForm.Show()
    End Sub

    Private Sub frame_47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_47.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_47.Location
        currentFrame = 46
        GaleriaForm.Show()
    End Sub

    Private Sub frame_84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_84.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_84.Location
        currentFrame = 83
        GaleriaForm.Show()
    End Sub

    Private Sub frame_71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_71.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_71.Location
        currentFrame = 70
        GaleriaForm.Show()
    End Sub

    Private Sub frame_97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_97.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_97.Location
        ' frame_97 selects slot 96, the top index. It is the last element seeded at load and the
        ' last one read from a command-line file.
        currentFrame = 96
        GaleriaForm.Show()
    End Sub


End Class
