Public Class Display

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' Same filter and format as "Charger un plan" (Form1.Button1_Click), which reads the file back.
        SaveFileDialog1.Filter = "Fichiers de vaisseaux|*.vsc|Tous les fichiers|*.*"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Using stream As System.IO.Stream = System.IO.File.Create(SaveFileDialog1.FileName)
                Dim serializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                serializer.Serialize(stream, Form1.Ship)
            End Using
            MsgBox("Fichier sauvegardé!")
        End If

    End Sub
End Class
