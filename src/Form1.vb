''' <summary>
''' Runs an FTP session through one FluentFTP FtpClient, fc, which Form1_Load configures from
''' Form2's text boxes, connects, and uses to list the server root into ListView2. Every later
''' handler reuses that connection. Double-clicking a folder or ".." changes the server's working
''' directory and refills ListView2. Delete and upload act on the working directory and then refill
''' the list, and download writes into the folder selected in DirListBox1. Each refill repeats the
''' same steps: GetListing, one row of name, size and permissions per entry, an icon chosen by name
''' substring, and a ".." row. A rename spans two events: BeforeLabelEdit stores the old name in
''' curfi, and AfterLabelEdit calls FiRename with the new one.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The one FTP connection shared by every handler. Form1_Load sets its host, credentials, port
    ''' and timeout and connects it, and MenuItem4 and MenuItem2 disconnect it; remote paths are
    ''' built by joining its working directory with an item's name.
    ''' </summary>
    Public fc As New FluentFTP.FtpClient
    ''' <summary>
    ''' Holds the name captured in ListView2_BeforeLabelEdit until FiRename uses it as the rename
    ''' source, so the old name is right only if BeforeLabelEdit ran for the same item first.
    ''' </summary>
    Dim curfi As String
   
    ''' <summary>
    ''' Subscribes ml_UpdateControls to the shared LanguageChanged event only after
    ''' InitializeComponent has created the controls it rewrites; Form1_Disposed removes the same
    ''' handler.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler MLRuntime.MLRuntime.LanguageChanged, AddressOf ml_UpdateControls
    End Sub
    ''' <summary>
    ''' Callback passed to both UploadFile and DownloadFile; FluentFTP reports FtpProgress.Progress
    ''' as a percentage, which is copied into ProgressBar1.
    ''' </summary>
    Public progress As New Action(Of FluentFTP.FtpProgress)(Sub(p)


                                                             ' CInt rounds to the nearest whole number, so 42.6
                                                             ' becomes 43; a value outside ProgressBar1's Minimum
                                                             ' to Maximum range makes this assignment throw.
                                                             ProgressBar1.Value = CInt(p.Progress)


                                                             If p.Progress = 1 Then
                                                             Else
                                                             End If
                                                         End Sub)
    ''' <summary>
    ''' The whole sequence sits in one Try, so any failure, whether port text that is not a number
    ''' or a refused connection, is logged to ListBox1 and stops the load at that step.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ListBox1.Items.Add(My.Resources.Connecting_to + Form2.TextBox1.Text + "...")
            ListBox1.Items.Add("Checking Username: " + Form2.TextBox2.Text)
            ' The log shows a fixed mask whatever the password's length, so the password itself is
            ' not written to ListBox1.
            ListBox1.Items.Add("Checking Password: *****")
            fc.Host = Form2.TextBox1.Text
            fc.Credentials = New Net.NetworkCredential(Form2.TextBox2.Text, Form2.TextBox3.Text)
            ' CInt turns "21" into port 21 and rounds "21.6" to 22, while text such as "abc"
            ' throws InvalidCastException and lands in the Catch below.
            fc.Port = CInt(Form2.TextBox4.Text)
            ' ConnectTimeout is in milliseconds, so a value of 15000 waits up to fifteen seconds.
            fc.ConnectTimeout = CInt(Form2.TextBox5.Text)
            ' Checked selects explicit FTPS, where the session opens on the normal port and is
            ' upgraded to TLS before login; unchecked leaves fc's default encryption mode.
            If Form2.CheckBox1.Checked = True Then
                fc.EncryptionMode = FluentFTP.FtpEncryptionMode.Explicit
                fc.ValidateAnyCertificate = False
            End If

            ' Connect blocks the UI thread until the server answers or the timeout passes; if it
            ' throws, nothing has been added to ListView2 yet, so the list stays empty.
            fc.Connect()
            ListBox1.Items.Add("Connected Successfully !!!")

            ' Here ".." is added before the entries, so it is the first row after connecting,
            ' whereas the delete, upload and folder-change handlers append it after the entries.
            ListView2.Items.Add("..")
            ' The first listing is always of "/", whatever the server's initial directory is, and
            ' "/" becomes the working directory that the other handlers join names to.
            fc.SetWorkingDirectory("/")
            Dim listing = fc.GetListing("/")

            ' Each entry becomes one row: the name is the item text, and Size and Chmod follow as
            ' sub-items, so a 1024-byte file with permissions 644 shows "1024" and "644" beside
            ' its name.
            For zz As Integer = 0 To listing.Length - 1
                Dim item = listing(zz)
                Dim subItems = New String() {
                String.Format("{0}", item.Size),
                String.Format("{0}", item.Chmod)
                }
                ListView2.Items.Add(item.Name).SubItems.AddRange(subItems)
            Next
            ' Unlike the other refills, which choose the icon from the name, this loop gives image
            ' 1 to every row, ".." included.
            For Each folder As ListViewItem In ListView2.Items

                folder.ImageIndex = 1
            Next

            For Each item As ListViewItem In ListView2.Items

                If ColumnHeader4.Text.Contains("File") Then
                    MsgBox(ColumnHeader4.Text)
                End If
            Next

        Catch ex As Exception
            ' Only the exception's message reaches the log; the form stays open with whatever
            ' ListView2 already holds.
            ListBox1.Items.Add("Error :" + ex.Message)
        End Try

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Form3.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        rename.Show()

    End Sub

    Private Sub ListView2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' When the user cancels the edit, e.Label is Nothing and the item keeps its text, but FiRename
    ''' still runs, with the same name as source and target.
    ''' </summary>
    Private Sub ListView2_AfterLabelEdit(sender As Object, e As LabelEditEventArgs) Handles ListView2.AfterLabelEdit
        ' The item's Text takes the new label only after this event; FiRename reads it from there.
        If e.Label IsNot Nothing Then ListView2.FocusedItem.Text = e.Label
        Call FiRename()


    End Sub

    ''' <summary>
    ''' Fires before the edit box opens, while the item still shows its current name, so the value
    ''' stored in curfi is the rename source; the log line here therefore shows that name on both
    ''' sides of "To".
    ''' </summary>
    Private Sub ListView2_BeforeLabelEdit(sender As Object, e As LabelEditEventArgs) Handles ListView2.BeforeLabelEdit
        MsgBox("This Feature Is Incomplete !", vbExclamation)
        ' Items(FocusedItem.Index) is the focused item itself; with no focused item, this line
        ' throws NullReferenceException.
        curfi = ListView2.Items(ListView2.FocusedItem.Index).Text
        ListBox1.Items.Add("Renaming " + curfi + " To " + ListView2.Items(ListView2.FocusedItem.Index).Text)

    End Sub
    ''' <summary>
    ''' Renames the remote entry from curfi to the focused item's current text, both joined to fc's
    ''' working directory, so in /pub changing a.txt to b.txt sends /pub/a.txt and /pub/b.txt.
    ''' </summary>
    Private Sub FiRename()

        ' Sleep(10000) holds the calling UI thread for ten seconds, during which the form neither
        ' repaints nor responds, before the rename is logged and sent.
        System.Threading.Thread.Sleep(10000)
        ListBox1.Items.Add("Renaming " + curfi + " To " + ListView2.Items(ListView2.FocusedItem.Index).Text)

        ' No Try surrounds this call, so a server refusal propagates out through
        ' ListView2_AfterLabelEdit; ListView2 is not reloaded, so the row keeps the new text
        ' either way.
        fc.Rename(fc.GetWorkingDirectory + "/" + curfi, fc.GetWorkingDirectory + "/" + ListView2.Items(ListView2.FocusedItem.Index).Text)

    End Sub

    ''' <summary>
    ''' This makes "/" the working directory and reloads its listing over the existing connection.
    ''' No Connect call is made here, so fc must still be connected.
    ''' </summary>
    Private Sub MenuItem3_Click(sender As Object, e As EventArgs) Handles MenuItem3.Click
        '//RECONNECT
        ListBox1.Items.Add("Reconnecting...")
        fc.SetWorkingDirectory("/")

        ListView2.Items.Clear()


        Dim listing = fc.GetListing("/")
        Dim zz As Integer = 0

        ListView2.Items.Add("..")
        While zz < listing.Length
            Dim item = listing(zz)
            Dim subItems = New String() {
                String.Format("{0}", item.Size),
                String.Format("{0}", item.Chmod)
                }
            ListView2.Items.Add(item.Name).SubItems.AddRange(subItems)
            zz += 1
        End While
        ' The first test sets every row to 1 or 0, and each later test can only switch it to 0, so
        ' image 1 survives only when no listed substring occurs anywhere in the name: "site.html"
        ' and "backup.tar.gz" get 0, "notes.mdx" also gets 0 through ".md", and "docs" or ".."
        ' keeps 1.
        For Each item As ListViewItem In ListView2.Items
            If item.Text.Contains(".html") Then item.ImageIndex = 0 Else item.ImageIndex = 1
            If item.Text.Contains(".mp3") Then item.ImageIndex = 0
            If item.Text.Contains(".dll") Then item.ImageIndex = 0
            If item.Text.Contains(".xml") Then item.ImageIndex = 0
            If item.Text.Contains(".php") Then item.ImageIndex = 0
            If item.Text.Contains(".xcss") Then item.ImageIndex = 0
            If item.Text.Contains(".css") Then item.ImageIndex = 0
            If item.Text.Contains(".yml") Then item.ImageIndex = 0
            If item.Text.Contains(".mp4") Then item.ImageIndex = 0
            If item.Text.Contains(".ogg") Then item.ImageIndex = 0
            If item.Text.Contains(".zip") Then item.ImageIndex = 0
            If item.Text.Contains(".tar.gz") Then item.ImageIndex = 0
            If item.Text.Contains(".rar") Then item.ImageIndex = 0
            If item.Text.Contains(".avi") Then item.ImageIndex = 0
            If item.Text.Contains(".tpl") Then item.ImageIndex = 0
            If item.Text.Contains(".exe") Then item.ImageIndex = 0
            If item.Text.Contains(".msi") Then item.ImageIndex = 0
            If item.Text.Contains(".txt") Then item.ImageIndex = 0
            If item.Text.Contains(".md") Then item.ImageIndex = 0
            If item.Text.Contains(".htm") Then item.ImageIndex = 0
            If item.Text.Contains(".js") Then item.ImageIndex = 0
            If item.Text.Contains(".aspx") Then item.ImageIndex = 0
            If item.Text.Contains(".jar") Then item.ImageIndex = 0
        Next

    End Sub

    Private Sub MenuItem7_Click(sender As Object, e As EventArgs) Handles MenuItem7.Click
        MsgBox("Not Available in beta version", vbInformation)
    End Sub

    ''' <summary>
    ''' Treats the focused entry as a file under the working directory, deletes it, then reloads
    ''' that directory's listing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        '//DELETE FILE
        If ListView2.FocusedItem Is Nothing Then Exit Sub
        ListBox1.Items.Add("Deleting " + ListView2.FocusedItem.Text + "...")
        ' An exception here escapes the handler and skips the reload below, so ListView2 keeps its
        ' old rows and the log shows the attempt with no result.
        fc.DeleteFile(fc.GetWorkingDirectory + "/" + ListView2.FocusedItem.Text)

        ListView2.Items.Clear()


        Dim listing = fc.GetListing(fc.GetWorkingDirectory + "/")
        Dim zz As Integer = 0


        While zz < listing.Length
            Dim item = listing(zz)
            Dim subItems = New String() {
                String.Format("{0}", item.Size),
                String.Format("{0}", item.Chmod)
                }
            ListView2.Items.Add(item.Name).SubItems.AddRange(subItems)
            zz += 1
        End While
        ' Same name-substring icon rule as in MenuItem3_Click.
        For Each item As ListViewItem In ListView2.Items
            If item.Text.Contains(".html") Then item.ImageIndex = 0 Else item.ImageIndex = 1
            If item.Text.Contains(".mp3") Then item.ImageIndex = 0
            If item.Text.Contains(".dll") Then item.ImageIndex = 0
            If item.Text.Contains(".xml") Then item.ImageIndex = 0
            If item.Text.Contains(".php") Then item.ImageIndex = 0
            If item.Text.Contains(".xcss") Then item.ImageIndex = 0
            If item.Text.Contains(".css") Then item.ImageIndex = 0
            If item.Text.Contains(".yml") Then item.ImageIndex = 0
            If item.Text.Contains(".mp4") Then item.ImageIndex = 0
            If item.Text.Contains(".ogg") Then item.ImageIndex = 0
            If item.Text.Contains(".zip") Then item.ImageIndex = 0
            If item.Text.Contains(".tar.gz") Then item.ImageIndex = 0
            If item.Text.Contains(".rar") Then item.ImageIndex = 0
            If item.Text.Contains(".avi") Then item.ImageIndex = 0
            If item.Text.Contains(".tpl") Then item.ImageIndex = 0
            If item.Text.Contains(".exe") Then item.ImageIndex = 0
            If item.Text.Contains(".msi") Then item.ImageIndex = 0
            If item.Text.Contains(".txt") Then item.ImageIndex = 0
            If item.Text.Contains(".md") Then item.ImageIndex = 0
            If item.Text.Contains(".htm") Then item.ImageIndex = 0
            If item.Text.Contains(".js") Then item.ImageIndex = 0
            If item.Text.Contains(".aspx") Then item.ImageIndex = 0
            If item.Text.Contains(".jar") Then item.ImageIndex = 0
        Next

        ' Appended after the entries, so after a delete ".." is the last row rather than the
        ' first.
        ListView2.Items.Add("..")


    End Sub

    Private Sub MenuItem8_Click(sender As Object, e As EventArgs) Handles MenuItem8.Click
        ' Shows TextPad's default instance, so repeated clicks reuse the same window while it
        ' stays open.
        TextPad.Show()

    End Sub

    Private Sub MenuItem9_Click(sender As Object, e As EventArgs) Handles MenuItem9.Click
        ' Unlike the other menu handlers, this creates a new SelectLanguage window on each click,
        ' so several can be open at once.
        Dim languageForm As New SelectLanguage
        languageForm.Show()

    End Sub

    ''' <summary>
    ''' Chooses by substring of the focused item's name. Listed text-like names open edve, ".."
    ''' moves to the parent directory, and any name that matches no test is entered as a
    ''' subdirectory. The ElseIf chain stops at the first match, so "app.json" is caught by the
    ''' ".json" test before the later ".js" test.
    ''' </summary>
    Private Sub ListView2_DoubleClick(sender As Object, e As EventArgs) Handles ListView2.DoubleClick
        If ListView2.FocusedItem.Text.Contains(".xml") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".php") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".xcss") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".css") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".yml") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".tpl") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".md") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".txt") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".json") Then
            edve.Show()
        ElseIf ListView2.FocusedItem.Text.Contains(".html") Then
            edve.Show()
        Else
            If ListView2.FocusedItem.Text.Contains(".htm") Then
                edve.Show()
            ElseIf ListView2.FocusedItem.Text.Contains(".aspx") Then
                edve.Show()

            '//Back
            ElseIf ListView2.FocusedItem.Text = ".." Then
                ' Asks the server for the parent of the current directory; the listing below is
                ' then taken of whatever directory the server reports afterwards.
                fc.SetWorkingDirectory("../")

                ListView2.Items.Clear()

                ' Lists the directory fc now reports, so going up from /pub/docs lists /pub.
                Dim listing = fc.GetListing(fc.GetWorkingDirectory)
                Dim zz As Integer = 0

                While zz < listing.Length


                    Dim item = listing(zz)
                    Dim subItems = New String() {
                    String.Format("{0}", item.Size),
                    String.Format("{0}", item.Chmod)
                    }
                    ListView2.Items.Add(item.Name).SubItems.AddRange(subItems)


                    zz += 1
                End While

                For Each item As ListViewItem In ListView2.Items
                    If item.Text.Contains(".html") Then item.ImageIndex = 0 Else item.ImageIndex = 1
                    If item.Text.Contains(".mp3") Then item.ImageIndex = 0
                    If item.Text.Contains(".dll") Then item.ImageIndex = 0
                    If item.Text.Contains(".xml") Then item.ImageIndex = 0
                    If item.Text.Contains(".php") Then item.ImageIndex = 0
                    If item.Text.Contains(".xcss") Then item.ImageIndex = 0
                    If item.Text.Contains(".css") Then item.ImageIndex = 0
                    If item.Text.Contains(".yml") Then item.ImageIndex = 0
                    If item.Text.Contains(".mp4") Then item.ImageIndex = 0
                    If item.Text.Contains(".ogg") Then item.ImageIndex = 0
                    If item.Text.Contains(".zip") Then item.ImageIndex = 0
                    If item.Text.Contains(".tar.gz") Then item.ImageIndex = 0
                    If item.Text.Contains(".rar") Then item.ImageIndex = 0
                    If item.Text.Contains(".avi") Then item.ImageIndex = 0
                    If item.Text.Contains(".tpl") Then item.ImageIndex = 0
                    If item.Text.Contains(".exe") Then item.ImageIndex = 0
                    If item.Text.Contains(".msi") Then item.ImageIndex = 0
                    If item.Text.Contains(".txt") Then item.ImageIndex = 0
                    If item.Text.Contains(".md") Then item.ImageIndex = 0
                    If item.Text.Contains(".htm") Then item.ImageIndex = 0
                    If item.Text.Contains(".js") Then item.ImageIndex = 0
                    If item.Text.Contains(".aspx") Then item.ImageIndex = 0
                    If item.Text.Contains(".jar") Then item.ImageIndex = 0


                Next
                ' After a move up, ".." again goes last, as in the other refills that follow a
                ' change.
                ListView2.Items.Add("..")
            ElseIf ListView2.FocusedItem.Text.Contains(".js") Then
                edve.Show()
            Else

                ' The target is working directory + "/" + name, so entering "docs" from "/pub" asks
                ' for "/pub/docs".
                fc.SetWorkingDirectory(fc.GetWorkingDirectory + "/" + ListView2.FocusedItem.Text)

                ListView2.Items.Clear()

                ' The trailing "/" is added to whatever GetWorkingDirectory returns, so entering
                ' docs from /pub lists "/pub/docs/".
                Dim listing = fc.GetListing(fc.GetWorkingDirectory + "/")
                Dim zz As Integer = 0

                While zz < listing.Length


                    Dim item = listing(zz)
                    Dim subItems = New String() {
                    String.Format("{0}", item.Size),
                    String.Format("{0}", item.Chmod)
                    }
                    ListView2.Items.Add(item.Name).SubItems.AddRange(subItems)


                    zz += 1
                End While

                For Each item As ListViewItem In ListView2.Items
                    If item.Text.Contains(".html") Then item.ImageIndex = 0 Else item.ImageIndex = 1
                    If item.Text.Contains(".mp3") Then item.ImageIndex = 0
                    If item.Text.Contains(".dll") Then item.ImageIndex = 0
                    If item.Text.Contains(".xml") Then item.ImageIndex = 0
                    If item.Text.Contains(".php") Then item.ImageIndex = 0
                    If item.Text.Contains(".xcss") Then item.ImageIndex = 0
                    If item.Text.Contains(".css") Then item.ImageIndex = 0
                    If item.Text.Contains(".yml") Then item.ImageIndex = 0
                    If item.Text.Contains(".mp4") Then item.ImageIndex = 0
                    If item.Text.Contains(".ogg") Then item.ImageIndex = 0
                    If item.Text.Contains(".zip") Then item.ImageIndex = 0
                    If item.Text.Contains(".tar.gz") Then item.ImageIndex = 0
                    If item.Text.Contains(".rar") Then item.ImageIndex = 0
                    If item.Text.Contains(".avi") Then item.ImageIndex = 0
                    If item.Text.Contains(".tpl") Then item.ImageIndex = 0
                    If item.Text.Contains(".exe") Then item.ImageIndex = 0
                    If item.Text.Contains(".msi") Then item.ImageIndex = 0
                    If item.Text.Contains(".txt") Then item.ImageIndex = 0
                    If item.Text.Contains(".md") Then item.ImageIndex = 0
                    If item.Text.Contains(".htm") Then item.ImageIndex = 0
                    If item.Text.Contains(".js") Then item.ImageIndex = 0
                    If item.Text.Contains(".aspx") Then item.ImageIndex = 0
                    If item.Text.Contains(".jar") Then item.ImageIndex = 0


                Next
                ListView2.Items.Add("..")


            End If
        End If

    End Sub

    ''' <summary>
    ''' The local file is FileListBox1.Path plus FileListBox1.FileName, the folder and file that the
    ''' file list shows, even when DirListBox1 has moved on. A remote file with the same name is
    ''' overwritten, and no verification follows the transfer.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '//UPLOAD FILE
        fc.UploadFile((FileListBox1.Path & "\" & FileListBox1.FileName), fc.GetWorkingDirectory + "/" + FileListBox1.FileName, FluentFTP.FtpRemoteExists.Overwrite, False, FluentFTP.FtpVerify.None, progress)
        ' The list is cleared only once UploadFile returns, so if the upload throws, the handler
        ' exits first and the old rows stay.
        ListView2.Items.Clear()

        ' Rebuilds from the working directory.
        Dim listing = fc.GetListing(fc.GetWorkingDirectory + "/")
        Dim zz As Integer = 0


        While zz < listing.Length
            Dim item = listing(zz)
            Dim subItems = New String() {
                String.Format("{0}", item.Size),
                String.Format("{0}", item.Chmod)
                }
            ListView2.Items.Add(item.Name).SubItems.AddRange(subItems)
            zz += 1
        End While

        ' The refreshed rows use the same substring icon rule, so a just-uploaded "report.txt"
        ' shows image 0.
        For Each item As ListViewItem In ListView2.Items
            If item.Text.Contains(".html") Then item.ImageIndex = 0 Else item.ImageIndex = 1
            If item.Text.Contains(".mp3") Then item.ImageIndex = 0
            If item.Text.Contains(".dll") Then item.ImageIndex = 0
            If item.Text.Contains(".xml") Then item.ImageIndex = 0
            If item.Text.Contains(".php") Then item.ImageIndex = 0
            If item.Text.Contains(".xcss") Then item.ImageIndex = 0
            If item.Text.Contains(".css") Then item.ImageIndex = 0
            If item.Text.Contains(".yml") Then item.ImageIndex = 0
            If item.Text.Contains(".mp4") Then item.ImageIndex = 0
            If item.Text.Contains(".ogg") Then item.ImageIndex = 0
            If item.Text.Contains(".zip") Then item.ImageIndex = 0
            If item.Text.Contains(".tar.gz") Then item.ImageIndex = 0
            If item.Text.Contains(".rar") Then item.ImageIndex = 0
            If item.Text.Contains(".avi") Then item.ImageIndex = 0
            If item.Text.Contains(".tpl") Then item.ImageIndex = 0
            If item.Text.Contains(".exe") Then item.ImageIndex = 0
            If item.Text.Contains(".msi") Then item.ImageIndex = 0
            If item.Text.Contains(".txt") Then item.ImageIndex = 0
            If item.Text.Contains(".md") Then item.ImageIndex = 0
            If item.Text.Contains(".htm") Then item.ImageIndex = 0
            If item.Text.Contains(".js") Then item.ImageIndex = 0
            If item.Text.Contains(".aspx") Then item.ImageIndex = 0
            If item.Text.Contains(".jar") Then item.ImageIndex = 0
        Next
        ListView2.Items.Add("..")


    End Sub

    ''' <summary>
    ''' Saves the focused remote entry into DirListBox1's folder, not FileListBox1's, and overwrites
    ''' a local file of the same name: from /pub with DirListBox1 at C:\Temp, a.txt goes to
    ''' C:\Temp\a.txt. ListView2 is not reloaded because the server side is unchanged.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        '//DOWNLOAD FILE
        If ListView2.FocusedItem Is Nothing Then Exit Sub
        ' FtpVerify.None means no check follows the transfer, and progress drives ProgressBar1
        ' just as it does for uploads.
        fc.DownloadFile(DirListBox1.Path + "\" + ListView2.FocusedItem.Text, fc.GetWorkingDirectory + "/" + ListView2.FocusedItem.Text, FluentFTP.FtpLocalExists.Overwrite, FluentFTP.FtpVerify.None, progress)

    End Sub

    Private Sub DriveListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DriveListBox1.SelectedIndexChanged
        ' Choosing a drive moves DirListBox1 to that drive, but FileListBox1 follows only when a
        ' folder in DirListBox1 is double-clicked, so uploads and downloads can use different
        ' local folders.
        DirListBox1.Path = DriveListBox1.Drive
    End Sub

    Private Sub DirListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DirListBox1.SelectedIndexChanged

    End Sub

    Private Sub DirListBox1_DoubleClick(sender As Object, e As EventArgs) Handles DirListBox1.DoubleClick
        ' Double-clicking is the only step here that syncs FileListBox1 to DirListBox1's folder,
        ' and Button1 reads its upload source from FileListBox1.
        FileListBox1.Path = DirListBox1.Path

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        mkdirfile.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Button5 and Button6 both open the same mkdirfile form.
        mkdirfile.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        chmod.Show()
    End Sub

    ''' <summary>
    ''' Runs on each LanguageChanged event and reloads the captions from Form1's resources.
    ''' ComponentResourceManager.GetString looks up the current UI culture first and falls back to
    ''' the neutral resources, so captions change only if the culture was switched before the event
    ''' fired.
    ''' </summary>
    Protected Overridable Sub ml_UpdateControls()

        ' A new manager is built on each call; the keys follow the designer pattern of control
        ' name plus ".Text", with "$this.Text" for the form's own title.
        Dim resources As New ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Text = resources.GetString("$this.Text")
        Button1.Text = resources.GetString("Button1.Text")
        Button2.Text = resources.GetString("Button2.Text")
        Button3.Text = resources.GetString("Button3.Text")
        Button4.Text = resources.GetString("Button4.Text")
        Button5.Text = resources.GetString("Button5.Text")
        Button6.Text = resources.GetString("Button6.Text")
        Button7.Text = resources.GetString("Button7.Text")
        Button8.Text = resources.GetString("Button8.Text")
        ColumnHeader1.Text = resources.GetString("ColumnHeader1.Text")
        ColumnHeader2.Text = resources.GetString("ColumnHeader2.Text")
        ColumnHeader3.Text = resources.GetString("ColumnHeader3.Text")
        ColumnHeader4.Text = resources.GetString("ColumnHeader4.Text")
        MenuItem1.Text = resources.GetString("MenuItem1.Text")
        MenuItem2.Text = resources.GetString("MenuItem2.Text")
        MenuItem3.Text = resources.GetString("MenuItem3.Text")
        MenuItem4.Text = resources.GetString("MenuItem4.Text")
        MenuItem5.Text = resources.GetString("MenuItem5.Text")
        MenuItem6.Text = resources.GetString("MenuItem6.Text")
        MenuItem7.Text = resources.GetString("MenuItem7.Text")
        MenuItem8.Text = resources.GetString("MenuItem8.Text")

    End Sub

    ''' <summary>
    ''' Detaches the handler added in New; otherwise the shared LanguageChanged event would keep a
    ''' reference to the disposed form and call ml_UpdateControls on disposed controls.
    ''' </summary>
    Private Sub Form1_Disposed(sender As Object, e As EventArgs) _
    Handles Me.Disposed
        RemoveHandler MLRuntime.MLRuntime.LanguageChanged, AddressOf ml_UpdateControls
    End Sub

    ''' <summary>
    ''' Ends the session but keeps the form open; disabling MenuItem4 blocks a second Disconnect
    ''' from this menu, and nothing in this form re-enables it.
    ''' </summary>
    Private Sub MenuItem4_Click(sender As Object, e As EventArgs) Handles MenuItem4.Click
        '//DISCONNECT
        ListView2.Items.Clear()

        fc.Disconnect()
        ListBox1.Items.Add("Disconnected Successfully !!!")
        MenuItem4.Enabled = False

    End Sub

    ''' <summary>
    ''' Closes the connection before this form closes, then shows Form2's default instance, whose
    ''' text boxes are the ones Form1_Load reads its settings from.
    ''' </summary>
    Private Sub MenuItem2_Click(sender As Object, e As EventArgs) Handles MenuItem2.Click
        fc.Disconnect()
        ListView2.Items.Clear()
        Form2.Show()
        Me.Close()
    End Sub

    Private Sub MenuItem5_Click(sender As Object, e As EventArgs) Handles MenuItem5.Click
        MsgBox("Copywright &copy; BeldaLor 2021")

    End Sub
End Class
