' Saves the palette text shown in PalFile to a .wspal file picked in a save dialog, while Cancel
' ends the whole application.
Imports System.IO


Public Class Preview

    Private Sub Publish_Click(sender As Object, e As EventArgs) Handles Publish.Click
        dim myPalFile as new SaveFileDialog
        myPalFile.InitialDirectory = "C:\Program Files (x86)\TempoQuest\WSV3\palettes\"
        myPalFile.DefaultExt = "*.wspal"
        myPalFile.Filter = "WSV3 Color Palette Files|*.wspal"

        If myPalFile.ShowDialog() = DialogResult.OK Then
            ' No byte order mark is written, and False makes the writer overwrite any existing
            ' file.
            Dim UTF8 As New System.Text.UTF8Encoding(False)
            dim SaveFile As New StreamWriter(myPalFile.FileName, False, UTF8)
            SaveFile.Write(PalFile.Text)
            SaveFile.Close()
        End If
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        End
    End Sub
End Class
