''' <summary>
''' Gallery form: the user picks an image file for the cell that the main form has selected.
''' </summary>
Public Class GaleriaForm

    ''' <summary>
    ''' Puts the chosen image into the slot Mainform.currentFrame holds at the moment of the
    ''' choice. The gallery is modeless, so the user may have clicked another cell since it opened.
    ''' </summary>
    Private Sub KryptonButton1_Click(sender As Object, e As EventArgs) Handles KryptonButton1.Click
        Try
            Dim filedialog As New OpenFileDialog
            filedialog.Title = "Char Item Maker VX  -  Escolher Imagem"
            filedialog.Filter = "PNG|*.png"
            If filedialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' FromFile throws before any slot changes if the file is not an image.
                Dim imagem As Image = Image.FromFile(filedialog.FileName)
                Mainform.picframes(Mainform.currentFrame) = imagem
                ' The full path is what the project save writes and the project open reads back.
                Mainform.picpath(Mainform.currentFrame) = filedialog.FileName
                Mainform.checarImagens()
                PictureBox1.Image = imagem
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub
End Class
