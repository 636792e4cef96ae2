''' <summary>
''' Tests Form1 by driving it as a user would. Each test builds a fresh temporary folder, opens the
''' form on it and clicks its buttons through Modal.Run, which closes every dialog and returns the
''' message box texts. Button3 picks the folder, Button1 renames .pnx files to .png and Button2
''' renames them back. The folder's own name ends in both extensions, so a rename that touched the
''' folder path instead of just the file names would show up here.
''' </summary>
Public Class Form1Tests

    ' A new folder holding the named empty files; its own name holds both extensions.
    Private Shared Function NewFolder(ParamArray names As String()) As String
        ' The random parent keeps each test's files apart from every other run.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "Bilder.pnx.png")).FullName
        For Each name In names
            File.WriteAllText(Path.Combine(dir, name), "")
        Next
        Return dir
    End Function

    ''' <summary>
    ''' Directory.GetFiles lists only the top level, so sub/d.pnx never appears here; ordinal
    ''' sorting keeps the expected arrays fixed.
    ''' </summary>
    Private Shared Function Names(dir As String) As String()
        Return Directory.GetFiles(dir).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>
    ''' The form is shown first because PerformClick does nothing on a control that cannot be
    ''' selected.
    ''' </summary>
    Private Shared Function Open(dir As String) As Renamer.Form1
        Dim form As New Renamer.Form1()
        form.Show()
        form.TextBox1.Text = dir
        Return form
    End Function

    <Fact>
    Public Sub ChoosingAFolderFillsTheFieldAndCancelKeepsIt()
        Dim dir = NewFolder()
        Using form = Open("")
            form.FolderBrowserDialog1.SelectedPath = dir
            Modal.Run(Sub() form.Button3.PerformClick(), Modal.Press("OK"))
            Assert.Equal(dir, form.TextBox1.Text)

            ' Cancel must leave the earlier choice even though the dialog now holds another path.
            form.FolderBrowserDialog1.SelectedPath = Path.GetTempPath()
            Modal.Run(Sub() form.Button3.PerformClick(), Modal.Press("Cancel"))
            Assert.Equal(dir, form.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RenamingToPngAndBack()
        Dim dir = NewFolder("a.pnx", "b.pnx", "c.txt")
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        File.WriteAllText(Path.Combine(dir, "sub", "d.pnx"), "")
        Using form = Open(dir)
            ' Only a.pnx and b.pnx count; c.txt and the subfolder's file are left alone.
            Assert.Equal({"Es wurden 2 Dateien umbenannt!"}, Modal.Run(Sub() form.Button1.PerformClick()))
            Assert.Equal({"a.png", "b.png", "c.txt"}, Names(dir))
            Assert.True(File.Exists(Path.Combine(dir, "sub", "d.pnx")))

            Assert.Equal({"Es wurden 2 Dateien umbenannt!"}, Modal.Run(Sub() form.Button2.PerformClick()))
            Assert.Equal({"a.pnx", "b.pnx", "c.txt"}, Names(dir))

            ' A taken name stops the renaming with the error.
            File.WriteAllText(Path.Combine(dir, "a.png"), "")
            ' a.pnx now collides with the new a.png, and Button2 collides the other way; Single
            ' shows only one message box appears.
            Assert.Contains("already exists", Modal.Run(Sub() form.Button1.PerformClick()).Single())
            Assert.Contains("already exists", Modal.Run(Sub() form.Button2.PerformClick()).Single())
        End Using
    End Sub

    <Fact>
    Public Sub TheMessageCountsTheRenamedFiles()
        Dim dir = NewFolder("a.pnx", "c.txt")
        Using form = Open(dir)
            ' The wording switches between singular and plural, and the second click finds nothing
            ' left to rename.
            Assert.Equal({"Es wurde 1 Datei umbenannt!"}, Modal.Run(Sub() form.Button1.PerformClick()))
            Assert.Equal({"Es wurden keine Dateien umbenannt!"}, Modal.Run(Sub() form.Button1.PerformClick()))
            Assert.Equal({"Es wurde 1 Datei umbenannt!"}, Modal.Run(Sub() form.Button2.PerformClick()))
            Assert.Equal({"Es wurden keine Dateien umbenannt!"}, Modal.Run(Sub() form.Button2.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyFieldRenamesNothing()
        Dim dir = NewFolder("a.pnx")
        Using form = Open("")
            Assert.Equal({"Bitte zuerst Ordner auswählen!"}, Modal.Run(Sub() form.Button1.PerformClick()))
            Assert.Equal({"Bitte zuerst Ordner auswählen!"}, Modal.Run(Sub() form.Button2.PerformClick()))
            Assert.Equal({"a.pnx"}, Names(dir))
        End Using
    End Sub
End Class
