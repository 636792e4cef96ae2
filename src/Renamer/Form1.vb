' Renames every file in one chosen folder from .pnx to .png or back, one button per direction.
' Both rename handlers read the folder path from TextBox1, which the folder dialog fills. They
' stop early when it is empty, and they report either how many files were moved or the message of
' the first exception.
Namespace Renamer
Public Class Form1
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If TextBox1.Text = "" Then
                MessageBox.Show("Bitte zuerst Ordner auswählen!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' GetFiles searches only the top folder, not subfolders, and a three-letter extension
            ' pattern such as "*.pnx" also matches longer extensions that begin with pnx.
            Dim Liste() As String = System.IO.Directory.GetFiles(TextBox1.Text, "*.pnx")
            Dim neuename As String
            Dim anzahl As Integer
            anzahl = 0

            For Each alt As String In Liste

                ' ChangeExtension replaces only the last extension, so "C:\x\a.b.pnx" becomes
                ' "C:\x\a.b.png".
                neuename = System.IO.Path.ChangeExtension(alt, ".png")
                ' If a file with the new name already exists, Move throws, the loop stops, files
                ' moved so far keep their new names, and the error is shown.
                System.IO.File.Move(alt, neuename)
                anzahl = anzahl + 1

            Next

            ' The three checks choose the wording by count: 0 gives the "none" message, 1 uses the
            ' singular "Datei", and 3 gives "Es wurden 3 Dateien umbenannt!". None of them runs
            ' after an exception.
            If anzahl = 0 Then
                MessageBox.Show("Es wurden keine Dateien umbenannt!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If anzahl = 1 Then
                MessageBox.Show("Es wurde " & anzahl & " Datei umbenannt!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If anzahl > 1 Then
                MessageBox.Show("Es wurden " & anzahl & " Dateien umbenannt!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' Any failure, such as a missing folder, an invalid path or a name clash, ends up
            ' here, and the number of files already renamed is not shown.
            MessageBox.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If TextBox1.Text = "" Then
                MessageBox.Show("Bitte zuerst Ordner auswählen!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The same steps run with the extensions swapped, so this button undoes Button1 only
            ' when the folder held no .png files before Button1 ran.
            Dim Liste() As String = System.IO.Directory.GetFiles(TextBox1.Text, "*.png")
            Dim neuerName As String
            Dim anzahl As Integer
            anzahl = 0

            For Each alt As String In Liste

                neuerName = System.IO.Path.ChangeExtension(alt, ".pnx")
                System.IO.File.Move(alt, neuerName)
                anzahl = anzahl + 1

            Next

            If anzahl = 0 Then
                MessageBox.Show("Es wurden keine Dateien umbenannt!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If anzahl = 1 Then
                MessageBox.Show("Es wurde " & anzahl & " Datei umbenannt!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            If anzahl > 1 Then
                MessageBox.Show("Es wurden " & anzahl & " Dateien umbenannt!", "Hinweis", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing reacts to edits here; the path is read only when a rename button is clicked.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' HelpRequest is raised by the dialog's Help button, and this handler opens the dialog again
    ''' to take the chosen path.
    ''' </summary>
    Private Sub FolderBrowserDialog1_HelpRequest(ByVal sender As Object, ByVal e As System.EventArgs) Handles FolderBrowserDialog1.HelpRequest

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only an OK result copies SelectedPath, so cancelling keeps the previous folder.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
End Class
End Namespace
