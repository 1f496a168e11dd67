''' <summary>
''' Form1's jobs (and Form2's connect) against the local server, through their handlers.
''' </summary>
<Collection("ftp")>
Public Class Form1Tests

    <Fact>
    Public Sub ConnectThroughForm2ListsTheRoot()
        ' Five characters of text, so the size column of its row is expected to read "5".
        Put("listed.txt", "hello")
        Dim f = Connect()
        ' The first row is expected to be the parent entry, even at the server's root.
        Assert.Equal("..", f.ListView2.Items(0).Text)
        Assert.Equal("5", Row(f, "listed.txt").SubItems(1).Text)
        ' The log is read by position: the first line names the host and the fourth reports
        ' success, so any extra line before them would shift these indexes.
        Assert.Equal("Connecting to 127.0.0.1...", f.ListBox1.Items(0))
        Assert.Equal("Connected Successfully !!!", f.ListBox1.Items(3))
    End Sub

    <Fact>
    Public Sub AUserWhoStartsInAHomeFolderWorksAtTheListedRoot()
        ' The file sits at the server root, above the "/home" folder where this user starts;
        ' finding and deleting it shows that the list and the delete are expected to work at "/".
        Dim top = Put("top.txt", "x")
        Dim f = Connect(user:="home")
        Row(f, "top.txt")
        f.Button4.PerformClick()
        Assert.False(File.Exists(top))
    End Sub

    <Fact>
    Public Sub PortThatIsNoNumberIsLoggedAndListsNothing()
        ' "abc" is no number, so the fourth log line is expected to be an error and the list to
        ' stay empty.
        Dim f = Connect("abc")
        Assert.StartsWith("Error :", CStr(f.ListBox1.Items(3)))
        Assert.Equal(0, f.ListView2.Items.Count)
    End Sub

    <Fact>
    Public Sub DoubleClickEntersFoldersAndDotDotGoesBack()
        Put("browse/deeper/deepest/inner.txt", "x")
        Dim f = Connect()
        ' Each round focuses one folder and double-clicks it, so three rounds go three levels
        ' down.
        For Each folder In {"browse", "deeper", "deepest"}
            Row(f, folder)
            Raise(f.ListView2, "OnDoubleClick", EventArgs.Empty)
        Next
        Assert.Equal("/browse/deeper/deepest", f.fc.GetWorkingDirectory)
        Row(f, "inner.txt")
        ' Double-clicking ".." is expected to go up one level, here from deepest back to deeper,
        ' and relist there.
        Row(f, "..")
        Raise(f.ListView2, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("/browse/deeper", f.fc.GetWorkingDirectory)
        Row(f, "deepest")
    End Sub

    <Fact>
    Public Sub UploadSendsTheChosenLocalFile()
        Dim local = NewFolder()
        Put("up.txt", "uploaded", local)
        Dim f = Connect()
        ' With nothing selected, the double-click keeps this path and still runs Form1's handler,
        ' which points the file list at the folder.
        f.DirListBox1.Path = local
        Raise(f.DirListBox1, "OnDoubleClick", EventArgs.Empty)
        f.FileListBox1.SelectedItem = "up.txt"
        ' Choosing a drive moves the folder list on; the file list keeps the folder it shows.
        Raise(f.DriveListBox1, "OnSelectedIndexChanged", EventArgs.Empty)
        ' The upload goes to the working directory; a full progress bar and a listing that still
        ' has its ".." row are expected afterwards.
        f.Button1.PerformClick()
        Assert.Equal("uploaded", File.ReadAllText(Path.Combine(FtpServer.Root, "up.txt")))
        Assert.Equal(100, f.ProgressBar1.Value)
        Row(f, "..")
    End Sub

    <Fact>
    Public Sub DownloadSavesIntoTheLocalFolder()
        Put("dl/down.txt", "downloaded")
        Dim f = Connect()
        ' A fresh local folder receives the download, so the file found there can only have come
        ' from the server.
        f.DirListBox1.Path = NewFolder()
        Row(f, "dl")
        Raise(f.ListView2, "OnDoubleClick", EventArgs.Empty)
        f.Button2.PerformClick()
        Row(f, "down.txt")
        f.Button2.PerformClick()
        Assert.Equal("downloaded", File.ReadAllText(Path.Combine(f.DirListBox1.Path, "down.txt")))
    End Sub

    <Fact>
    Public Sub DeleteInASubfolderListsThatSubfolder()
        Dim gone = Put("del/gone.txt", "x")
        Put("del/stays.txt", "x")
        Dim f = Connect()
        Row(f, "del")
        Raise(f.ListView2, "OnDoubleClick", EventArgs.Empty)
        f.Button4.PerformClick()
        Row(f, "gone.txt")
        f.Button4.PerformClick()
        Assert.False(File.Exists(gone))
        ' After the delete, the list is expected to show the contents of del again, not the
        ' root's.
        Row(f, "stays.txt")
    End Sub

    <Fact>
    Public Sub ReconnectListsTheRootAndWorksThere()
        Put("away/x.txt", "x")
        Dim f = Connect()
        Row(f, "away")
        Raise(f.ListView2, "OnDoubleClick", EventArgs.Empty)
        ' Reconnecting from inside "away" is expected to return to "/" and list the root.
        f.MenuItem3.PerformClick()
        Assert.Equal("/", f.fc.GetWorkingDirectory)
        Row(f, "away")
    End Sub

    <Fact>
    Public Sub DisconnectEmptiesTheList()
        Dim f = Connect()
        ' Disconnecting is expected to empty the list, disable this menu item and leave the client
        ' unconnected.
        f.MenuItem4.PerformClick()
        Assert.Equal(0, f.ListView2.Items.Count)
        Assert.False(f.MenuItem4.Enabled)
        Assert.False(f.fc.IsConnected)
    End Sub

    <Fact>
    Public Sub InlineRenameGivesTheFileTheNewName()
        Put("before.txt", "x")
        Dim f = Connect()
        ' BeforeLabelEdit keeps the old name in curfi, but it shows a box that would block the test.
        GetType(MyFTP.Form1).GetField("curfi", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, "before.txt")
        ' The index ties the edit to the row and "after.txt" is the new label; curfi, set above,
        ' gives the old name for the rename on the server.
        Raise(f.ListView2, "OnAfterLabelEdit", New LabelEditEventArgs(Row(f, "before.txt").Index, "after.txt"))
        Assert.True(File.Exists(Path.Combine(FtpServer.Root, "after.txt")))
    End Sub

    <Fact>
    Public Sub DoubleClickOnAFolderInDirListBoxShowsItsFiles()
        Dim local = NewFolder()
        Put("sub/seen.txt", "x", local)
        ' No connection is made: the local folder and file lists work on a bare Form1.
        Dim f As New MyFTP.Form1
        f.DirListBox1.Path = local
        f.DirListBox1.SelectedItem = "sub"
        ' With "sub" selected, the double-click enters it before Form1's handler runs, so the file
        ' list shows its one file.
        Raise(f.DirListBox1, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"seen.txt"}, f.FileListBox1.Items.Cast(Of String)())
        f.Dispose()
    End Sub
End Class
