''' <summary>
''' Saves the rich text box's plain text to a file picked in a save dialog and loads a picked file's
''' whole text back into the box, doing nothing if a dialog is cancelled.
''' </summary>
Public Class Form1

    Private Sub ZapiszJakoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZapiszJakoToolStripMenuItem.Click

    End Sub

    Private Sub TxtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TxtToolStripMenuItem.Click
        Dim NewFile As System.IO.StreamWriter
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Passing False turns appending off, so an existing file is overwritten rather than
            ' extended.
            NewFile = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, False)
            NewFile.Write(RichTextBox1.Text)
            NewFile.Close()
        End If
    End Sub

    Private Sub TxtToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub

   
    Private Sub WczytajToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WczytajToolStripMenuItem.Click
        Dim NewFile As System.IO.StreamReader
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            NewFile = My.Computer.FileSystem.OpenTextFileReader(OpenFileDialog1.FileName)
            ' Setting Text replaces everything in the box with the file's contents as plain text.
            RichTextBox1.Text = NewFile.ReadToEnd
            NewFile.Close()
        End If
    End Sub
End Class
