Partial Public Class Mainform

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
                        picframes(i) = Image.FromFile(split(i))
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
