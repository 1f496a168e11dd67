' Stand-in for DriveListBox, DirListBox and FileListBox of the VB6 compatibility library
' (Microsoft.VisualBasic.Compatibility.VB6), which these machines do not have: small working lists
' built on the Windows Forms list controls. They start on the current directory and its drive.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>Lists the drives (on Linux, the mount roots); Drive is the chosen one.</summary>
    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            Dim here = Directory.GetCurrentDirectory()
            For Each root In Environment.GetLogicalDrives()
                Items.Add(root)
                If here.StartsWith(root) AndAlso root.Length > Len(Drive) Then SelectedItem = root
            Next
        End Sub

        Public ReadOnly Property Drive As String
            Get
                Return CStr(SelectedItem)
            End Get
        End Property
    End Class

    ''' <summary>Lists the subfolders of Path and ".." for its parent. A double-click makes the
    ''' chosen entry the new Path before the form's DoubleClick handler runs.</summary>
    Public Class DirListBox
        Inherits ListBox

        Private folder As String

        Public Sub New()
            Sorted = True
            Path = Directory.GetCurrentDirectory()
        End Sub

        Public Property Path As String
            Get
                Return folder
            End Get
            Set(value As String)
                folder = IO.Path.GetFullPath(value)
                Items.Clear()
                If Directory.GetParent(folder) IsNot Nothing Then Items.Add("..")
                For Each entry In Directory.GetDirectories(folder)
                    Items.Add(IO.Path.GetFileName(entry))
                Next
            End Set
        End Property

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            If SelectedItem IsNot Nothing Then Path = IO.Path.Combine(folder, CStr(SelectedItem))
            MyBase.OnDoubleClick(e)
        End Sub
    End Class

    ''' <summary>Lists the files of Path that match Pattern; FileName is the selected one.</summary>
    Public Class FileListBox
        Inherits ListBox

        Private folder As String = Directory.GetCurrentDirectory()
        Private filter As String = "*.*"

        Public Sub New()
            Sorted = True
            Fill()
        End Sub

        Public Property Path As String
            Get
                Return folder
            End Get
            Set(value As String)
                folder = value
                Fill()
            End Set
        End Property

        Public Property Pattern As String
            Get
                Return filter
            End Get
            Set(value As String)
                filter = value
                Fill()
            End Set
        End Property

        Public ReadOnly Property FileName As String
            Get
                Return CStr(SelectedItem)
            End Get
        End Property

        Private Sub Fill()
            Items.Clear()
            For Each entry In Directory.GetFiles(folder, filter)
                Items.Add(IO.Path.GetFileName(entry))
            Next
        End Sub
    End Class
End Namespace
