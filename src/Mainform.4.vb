Partial Public Class Mainform
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Every frame handler below follows one pattern: move the selection rectangle onto the clicked
    ''' box, record its slot, then open the gallery.
    ''' </summary>
    Private Sub frame_29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frame_29.Click
        'Avermelha frame na janela principal
        rectDeSeleccao.Location = frame_29.Location
        ' frame_29 is slot 28. The number in each box name is one more than the slot it records,
        ' so a new frame box must keep the same offset.
        currentFrame = 28
        ' Show is modeless and returns at once. The user can click another frame while the gallery
        ' is still open, which changes currentFrame.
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
        currentFrame = 96
        GaleriaForm.Show()
    End Sub


    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        ' ShowDialog blocks until the preview is closed, so the main form cannot be used while it
        ' is open.
        VisualizarBMP.ShowDialog()

    End Sub

    ''' <summary>
    ''' End stops the application at once, without raising the form closing events.
    ''' </summary>
    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        End
    End Sub

    Private Sub btnsalvarproj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsalvarproj.Click
        ' The dialog always opens on the desktop, whatever folder was used last.
        diagSalvarProj.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop

        If diagSalvarProj.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim i As Integer = 0

            ' Creates or empties the file first, because every write below appends. Without this,
            ' saving over an existing project would add to its old lines.
            FileIO.FileSystem.WriteAllText(diagSalvarProj.FileName, "", False)

            ' Writes slots 0 to 96, giving 97 entries that each end in vbCr, so entry i is slot i.
            ' The file is opened and closed once per entry.
            Do
                ' A slot still holding Nothing throws here, and no Try surrounds the save, so the
                ' exception leaves the handler.
                FileIO.FileSystem.WriteAllText(diagSalvarProj.FileName, picpath(i).ToString & vbCr, True)
                i = i + 1

            Loop While i <= 96


        End If
    End Sub

    Private Sub btnabrirproj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnabrirproj.Click
        Try
            If diagAbiriProj.ShowDialog = Windows.Forms.DialogResult.OK Then


                ' Reads the whole file at once. Splitting on vbCr matches the save format, vbCrLf
                ' reads a file with Windows line endings, and the trailing end leaves an empty last
                ' element.
                Dim content As String = My.Computer.FileSystem.ReadAllText(diagAbiriProj.FileName)
                Dim split As String() = content.Split({vbCrLf, vbCr}, StringSplitOptions.None)
                Dim i As Integer = 0
                Do

                    ' Slot 76 has no cell: its entry is not read, so picframes(76) keeps
                    ' whatever it already held.
                    If i = 76 Then
                        i = i + 1
                    End If

                    ' Entries longer than 3 characters are treated as image file paths. A missing
                    ' or unreadable file throws and ends in the Catch.
                    If split(i).Length > 3 Then
                        picframes(i) = Image.FromFile(split(i.ToString))
                        picpath(i) = split(i)

                    ElseIf split(i).Length = 3 Then
                        ' An entry of exactly 3 characters, like the "REC" marker, loads the
                        ' placeholder. Shorter entries, such as an empty line, leave the slot
                        ' unchanged.
                        picframes(i) = My.Resources.png32
                        picpath(i) = split(i)
                    End If


                    i = i + 1

                Loop While i <= 96

                ' Runs only when every slot was read. An exception part way through skips it, and
                ' the slots read before the failure keep their new images.
                checarImagens()

            End If
        Catch ex As Exception
            ' Any failure ends the load here with only the message shown, including a file with
            ' fewer entries than the loop reads.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub KryptonLinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel3.LinkClicked
        MsgBox("O tópico ainda nao foi publicado :)", vbInformation, "Char Item Maker VX")
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel1.LinkClicked
        ' Process.Start with a web address opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.rpgcommunity.example/")
    End Sub

    Private Sub KryptonLinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.rpgcommunity.example/forum/index.php?/index")
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        If MsgBox("Ao limpar a imagem vais perder todo o trabalho !" & vbCr & _
                  "Continuar com o processo de limpeza?", vbYesNo, "Char Item Maker VX") = MsgBoxResult.Yes Then

            ' Resets all 97 slots, including 76, which has no cell and which load skips.
            For limpar = 0 To 96
                picframes(limpar) = My.Resources.png32
                ' "REC" is three characters long, so after a save and reload these slots come back
                ' as the placeholder.
                picpath(limpar) = "REC"
            Next
            checarImagens()
        End If
    End Sub
End Class
