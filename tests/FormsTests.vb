''' <summary>
''' The forms that Form1's buttons and menus open, through Form1's handlers and their own.
''' </summary>
<Collection("ftp")>
Public Class FormsTests

    <Fact>
    Public Sub RenameGivesTheFocusedEntryTheNewName()
        Put("r1.txt", "x")
        Dim f = Connect()
        Row(f, "r1.txt")
        ' Button3 opens rename, whose load fills the box with the focused row's name; the test
        ' then overwrites it.
        f.Button3.PerformClick()
        Forms.rename.TextBox1.Text = "r2.txt"
        ' The click renames on the server, changes the row's text and closes the form.
        Forms.rename.Button1.PerformClick()
        Assert.True(File.Exists(Path.Combine(FtpServer.Root, "r2.txt")))
        Row(f, "r2.txt")
    End Sub

    <Fact>
    Public Sub AnEmptyNameIsLoggedAndChangesNothing()
        Put("kept.txt", "x")
        Dim f = Connect()
        Row(f, "kept.txt")
        f.Button3.PerformClick()
        ' An empty name is expected to make the server rename fail, so the catch logs an "Error :"
        ' line last and the file keeps its name.
        Forms.rename.TextBox1.Text = ""
        Forms.rename.Button1.PerformClick()
        Assert.True(File.Exists(Path.Combine(FtpServer.Root, "kept.txt")))
        Assert.StartsWith("Error :", CStr(f.ListBox1.Items(f.ListBox1.Items.Count - 1)))
    End Sub

    <Fact>
    Public Sub NewFolderAndNewFileAreCreatedAndListed()
        Dim f = Connect()
        ' Both buttons open mkdirfile here; its Button1 creates a folder and Button2 an empty
        ' file, listed with image 1 and 0.
        f.Button5.PerformClick()
        Forms.mkdirfile.TextBox1.Text = "made"
        Forms.mkdirfile.Button1.PerformClick()
        f.Button6.PerformClick()
        Forms.mkdirfile.TextBox1.Text = "made.txt"
        Forms.mkdirfile.Button2.PerformClick()
        Assert.True(Directory.Exists(Path.Combine(FtpServer.Root, "made")))
        Assert.True(File.Exists(Path.Combine(FtpServer.Root, "made.txt")))
        Assert.Equal(1, Row(f, "made").ImageIndex)
        Assert.Equal(0, Row(f, "made.txt").ImageIndex)
    End Sub

    <Fact>
    Public Sub ChmodSetsTheModeOnTheServer()
        Dim file = Put("mode.txt", "x")
        Dim f = Connect()
        Dim item = Row(f, "mode.txt")
        ' Button7 opens chmod; CInt turns "600" into the number 600 for the server, and stat -c %a
        ' then prints the file's octal mode.
        f.Button7.PerformClick()
        Forms.chmod.TextBox1.Text = "600"
        Forms.chmod.Button1.PerformClick()
        Dim stat = Process.Start(New ProcessStartInfo("stat", $"-c %a {file}") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Assert.Equal("600", stat.StandardOutput.ReadToEnd().Trim())
        Assert.Equal("600", item.SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub PropertiesShowPathSizeAndTime()
        Put("props.txt", "12345")
        Dim f = Connect()
        Row(f, "props.txt")
        f.Button8.PerformClick()
        ' At the root the working directory is "/", so appending "/" and the name gives
        ' "//props.txt".
        Assert.Equal("//props.txt", Forms.Form3.Label1.Text)
        Assert.Equal("Size: 5", Forms.Form3.Label2.Text)
        ' Only the year is checked, since the exact modified time depends on when Put wrote the
        ' file.
        Assert.Contains(CStr(Date.Now.Year), Forms.Form3.Label3.Text)
    End Sub

    <Fact>
    Public Sub EdveShowsARemoteFileAndSavesIt()
        Dim file = Put("edit.txt", "before")
        Dim f = Connect()
        Row(f, "edit.txt")
        ' Double-clicking a file, not a folder, opens edve, which downloads it and decodes it as
        ' UTF-8 into its box.
        Raise(f.ListView2, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("before", Forms.edve.TextBox1.Text)
        Forms.edve.TextBox1.Text = "after"
        ' Saving uploads with Overwrite, so the server's copy is replaced in place.
        Forms.edve.Button1.PerformClick()
        Assert.Equal("after", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub TextPadWritesAFileAndReadsItBack()
        Dim f As New MyFTP.Form1
        ' MenuItem8 opens TextPad; no dialog is shown, FileOk is raised directly after setting the
        ' file name.
        f.MenuItem8.PerformClick()
        Dim pad = Forms.TextPad
        pad.TextBox1.Text = "pad text"
        pad.SaveFileDialog1.FileName = Path.Combine(NewFolder(), "pad.txt")
        Raise(pad.SaveFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs())
        pad.TextBox1.Text = ""
        pad.OpenFileDialog1.FileName = pad.SaveFileDialog1.FileName
        Raise(pad.OpenFileDialog1, "OnFileOk", New ComponentModel.CancelEventArgs())
        Assert.Equal("pad text", pad.TextBox1.Text)
        pad.Close()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub LanguageSwitchesALiveForm1AndNotADisposedOne()
        Dim f As New MyFTP.Form1
        ' Index 1 maps to "de", so the live Form1 is expected to read its German texts again.
        Choose(1)
        Assert.Equal("Hochladen", f.Button1.Text)
        Assert.Equal("Größe", f.ColumnHeader2.Text)
        Choose(0)
        Assert.Equal("Upload", f.Button1.Text)
        f.Dispose()
        ' After Dispose, switching to German leaves the old form's texts in English, so disposed
        ' forms are not relabelled.
        Choose(1)
        Assert.Equal("Upload", f.Button1.Text)
        ' Ends on English because the culture is set on the thread that later tests share.
        Choose(0)
    End Sub

    ''' <summary>Picks a language in SelectLanguage, as Form1's Language menu opens it.</summary>
    Private Sub Choose(index As Integer)
        ' A new instance on each call; its Button1 switches the language and closes it.
        Dim languageForm As New MyFTP.SelectLanguage
        languageForm.Show()
        languageForm.ListBox1.SelectedIndex = index
        languageForm.Button1.PerformClick()
    End Sub
End Class
