''' <summary>
''' One pyftpdlib server on a free loopback port over a temporary folder, for all the tests. User
''' "user" starts in "/", and user "home" in "/home", as on a server whose users start in their
''' home folder; both have the password "pass".
''' </summary>
Public Class FtpServer
    Implements IDisposable

    Private Const Script = "import sys
from pyftpdlib import authorizers, handlers, servers
users = authorizers.DummyAuthorizer()
for name in ('user', 'home'): users.add_user(name, 'pass', sys.argv[2], perm='elradfmwMT')
class Handler(handlers.FTPHandler):
    authorizer = users
    def on_login(self, name):
        if name == 'home': self.fs.cwd = '/home'
servers.FTPServer(('127.0.0.1', int(sys.argv[1])), Handler).serve_forever()"

    Public Shared Root As String = NewFolder()
    Public Shared Port As Integer
    Private ReadOnly server As Process

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Directory.CreateDirectory(Path.Combine(Root, "home"))
        server = Process.Start(New ProcessStartInfo("/bin/sh", $"-c ""exec /usr/bin/python3 - {Port} {Root} 2>/dev/null""") With {.UseShellExecute = False, .RedirectStandardInput = True})
        server.StandardInput.Write(Script)
        server.StandardInput.Close()
        For tries = 1 To 100
            Try
                Using New Net.Sockets.TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        Directory.Delete(Root, True)
    End Sub
End Class

<CollectionDefinition("ftp")>
Public Class FtpCollection
    Implements ICollectionFixture(Of FtpServer)
End Class

''' <summary>
''' What a user does to reach the forms, done through the program's own forms and handlers.
''' </summary>
Module Steps

    Function Forms() As MyFTP.My.MyProject.MyForms
        Return MyFTP.My.MyProject.Forms
    End Function

    ''' <summary>Closes every open form, fills Form2 and clicks Connect; returns the Form1 it opened.</summary>
    Function Connect(Optional port As String = Nothing, Optional user As String = "user") As MyFTP.Form1
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            open.Close()
        Next
        Dim f2 = Forms.Form2
        f2.TextBox1.Text = "127.0.0.1"
        f2.TextBox2.Text = user
        f2.TextBox3.Text = "pass"
        f2.TextBox4.Text = If(port, CStr(FtpServer.Port))
        f2.Show()
        f2.Button1.PerformClick()
        Return Forms.Form1
    End Function

    ''' <summary>Focuses the row of that name in Form1's list, as a click does.</summary>
    Function Row(f As MyFTP.Form1, name As String) As ListViewItem
        Dim item = f.ListView2.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name)
        f.ListView2.FocusedItem = item
        Return item
    End Function

    ''' <summary>Raises a control's event through its protected On... method.</summary>
    Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>Writes a file under the server's folder (or a local folder) and returns its path.</summary>
    Function Put(name As String, text As String, Optional folder As String = Nothing) As String
        Dim file = Path.Combine(If(folder, FtpServer.Root), name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function
End Module
