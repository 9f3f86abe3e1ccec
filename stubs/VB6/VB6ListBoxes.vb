' Stand-in for the file-system list boxes of Microsoft.VisualBasic.Compatibility.VB6 (the VB6
' compatibility library is not to be had here): DriveListBox lists the drives (on this machine the
' mounted file systems), DirListBox the folders of its Path (the chain from the root down, then the
' sub-folders; a double-click or Enter opens one), FileListBox the files of its Path that match
' Pattern. Only the members the program uses, plus what makes them work.
Imports System.IO
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits ComboBox

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each d As DriveInfo In DriveInfo.GetDrives()
                Items.Add(d.Name)
            Next
            Dim current As String = System.IO.Path.GetPathRoot(Directory.GetCurrentDirectory())
            Dim i As Integer = Items.IndexOf(current)
            If i >= 0 Then SelectedIndex = i
        End Sub

        ''' <summary>The selected drive's root ("C:\" on Windows, "/" or a mount point here).</summary>
        Public Property Drive As String
            Get
                Return If(SelectedIndex >= 0, CStr(Items(SelectedIndex)), "")
            End Get
            Set(value As String)
                For i As Integer = 0 To Items.Count - 1
                    If String.Equals(CStr(Items(i)), value, StringComparison.OrdinalIgnoreCase) OrElse
                       (value.Length >= 2 AndAlso CStr(Items(i)).StartsWith(value.Substring(0, 2), StringComparison.OrdinalIgnoreCase)) Then
                        SelectedIndex = i
                        Return
                    End If
                Next
                Throw New IOException("Device unavailable: " & value)
            End Set
        End Property
    End Class

    Public Class DirListBox
        Inherits ListBox

        Private Class DirItem
            Public FullPath As String
            Public Shown As String
            Public Overrides Function ToString() As String
                Return Shown
            End Function
        End Class

        Private _path As String = ""
        Private _current As Integer = -1

        Public Sub New()
            Path = Directory.GetCurrentDirectory()
        End Sub

        ''' <summary>The open folder. Setting it lists the folder and raises SelectedIndexChanged.</summary>
        Public Property Path As String
            Get
                Return _path
            End Get
            Set(value As String)
                Dim full As String = System.IO.Path.GetFullPath(If(value, ""))
                If Not Directory.Exists(full) Then Throw New DirectoryNotFoundException("Path not found: " & value)
                _path = full
                Fill()
            End Set
        End Property

        ''' <summary>The full path of entry i, as the VB6 control's DirList(i).</summary>
        Public ReadOnly Property DirList(index As Integer) As String
            Get
                Return CType(Items(index), DirItem).FullPath
            End Get
        End Property

        Private Sub Fill()
            BeginUpdate()
            Items.Clear()
            Dim chain As New List(Of String)
            Dim d As DirectoryInfo = New DirectoryInfo(_path)
            While d IsNot Nothing
                chain.Insert(0, d.FullName)
                d = d.Parent
            End While
            For level As Integer = 0 To chain.Count - 1
                Dim name As String = If(level = 0, chain(level), System.IO.Path.GetFileName(chain(level)))
                Items.Add(New DirItem With {.FullPath = chain(level), .Shown = New String(" "c, level * 2) & name})
            Next
            _current = Items.Count - 1
            Dim subs As String() = {}
            Try
                subs = Directory.GetDirectories(_path)
            Catch ex As UnauthorizedAccessException
            End Try
            Array.Sort(subs, StringComparer.OrdinalIgnoreCase)
            For Each s As String In subs
                Items.Add(New DirItem With {.FullPath = s, .Shown = New String(" "c, chain.Count * 2) & System.IO.Path.GetFileName(s)})
            Next
            EndUpdate()
            SelectedIndex = _current
        End Sub

        Private Sub OpenSelected()
            If SelectedIndex >= 0 AndAlso SelectedIndex <> _current Then
                Path = CType(Items(SelectedIndex), DirItem).FullPath
            End If
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            OpenSelected()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.Enter Then OpenSelected()
        End Sub
    End Class

    Public Class FileListBox
        Inherits ListBox

        Private _path As String = ""
        Private _pattern As String = "*.*"

        Public Sub New()
            _path = Directory.GetCurrentDirectory()
            Fill()
        End Sub

        ''' <summary>The folder listed. Setting it lists that folder's files.</summary>
        Public Property Path As String
            Get
                Return _path
            End Get
            Set(value As String)
                Dim full As String = System.IO.Path.GetFullPath(If(value, ""))
                If Not Directory.Exists(full) Then Throw New DirectoryNotFoundException("Path not found: " & value)
                _path = full
                Fill()
            End Set
        End Property

        ''' <summary>Which files are listed: one or more wildcards separated by ";" ("*.*" is every file).</summary>
        Public Property Pattern As String
            Get
                Return _pattern
            End Get
            Set(value As String)
                _pattern = If(value, "*.*")
                Fill()
            End Set
        End Property

        Public ReadOnly Property FileName As String
            Get
                Return If(SelectedIndex >= 0, CStr(Items(SelectedIndex)), "")
            End Get
        End Property

        Private Sub Fill()
            Dim names As New SortedSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Try
                For Each p As String In _pattern.Split(";"c)
                    Dim w As String = p.Trim()
                    If w = "" Then Continue For
                    If w = "*.*" Then w = "*"
                    For Each f As String In Directory.GetFiles(_path, w)
                        names.Add(System.IO.Path.GetFileName(f))
                    Next
                Next
            Catch ex As UnauthorizedAccessException
            End Try
            BeginUpdate()
            Items.Clear()
            For Each n As String In names
                Items.Add(n)
            Next
            EndUpdate()
        End Sub
    End Class

End Namespace
