' Stand-in for the Windows shell's "Shell.Application" object (Shell32.Shell), of which the program
' uses NameSpace(path) and Folder.CopyHere(Items, options) to unzip a downloaded update. There is no
' COM here; the work is done with the framework's file and zip classes. A zip file opens as a
' folder of its entries; CopyHere of them extracts them, folders included, over what is there.
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.InteropServices

Namespace Global.Shell32

    <ComVisible(True), ProgId("Shell.Application")>
    Public Class Shell

        ''' <summary>The folder (or zip file) at the path; Nothing when there is none, as the shell gives.</summary>
        Public Function [NameSpace](vDir As Object) As Folder
            ' A number, such as a special-folder constant that the real NameSpace accepts, is
            ' taken here as a path. Only an existing directory or a zip file that opens gives a
            ' Folder.
            Dim p As String = Folder.LocalPath(CStr(vDir))
            If Directory.Exists(p) Then Return New Folder(p, False)
            If File.Exists(p) AndAlso IsZip(p) Then Return New Folder(p, True)
            Return Nothing
        End Function

        Private Shared Function IsZip(p As String) As Boolean
            Try
                Using z As ZipArchive = ZipFile.OpenRead(p)
                    Return True
                End Using
            Catch ex As InvalidDataException
                Return False
            End Try
        End Function
    End Class

    Public Class Folder
        Friend ReadOnly FullPath As String
        Friend ReadOnly IsZip As Boolean

        Friend Sub New(path As String, isZip As Boolean)
            FullPath = path
            Me.IsZip = isZip
        End Sub

        Friend Shared Function LocalPath(p As String) As String
            If Path.DirectorySeparatorChar = "\"c Then Return p
            Return p.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Public ReadOnly Property Title As String
            Get
                Return Path.GetFileName(FullPath.TrimEnd(Path.DirectorySeparatorChar))
            End Get
        End Property

        ''' <summary>The top-level entries of the folder or zip.</summary>
        Public Function Items() As FolderItems
            Dim list As New List(Of FolderItem)
            If IsZip Then
                Dim tops As New SortedSet(Of String)(StringComparer.OrdinalIgnoreCase)
                Using z As ZipArchive = ZipFile.OpenRead(FullPath)
                    For Each e As ZipArchiveEntry In z.Entries
                        Dim name As String = e.FullName.Replace("\"c, "/"c)
                        Dim slash As Integer = name.IndexOf("/"c)
                        tops.Add(If(slash >= 0, name.Substring(0, slash + 1), name))
                    Next
                End Using
                For Each t As String In tops
                    list.Add(New FolderItem(Me, t))
                Next
            Else
                For Each e As String In Directory.GetFileSystemEntries(FullPath)
                    list.Add(New FolderItem(Me, Path.GetFileName(e)))
                Next
            End If
            Return New FolderItems(list)
        End Function

        ''' <summary>
        ''' Copies into this folder: the items of a zip are extracted, files and folders are copied. The
        ''' options (no progress dialog, yes to all ...) change nothing here: nothing is asked, existing
        ''' files are replaced.
        ''' </summary>
        Public Sub CopyHere(vItem As Object, Optional vOptions As Object = Nothing)
            Dim items As IEnumerable(Of FolderItem)
            If TypeOf vItem Is FolderItems Then
                items = CType(vItem, FolderItems).List
            ElseIf TypeOf vItem Is FolderItem Then
                items = {CType(vItem, FolderItem)}
            ElseIf TypeOf vItem Is Folder Then
                items = CType(vItem, Folder).Items().List
            Else
                Dim p As String = LocalPath(CStr(vItem))
                Dim parent As New Folder(Path.GetDirectoryName(p), False)
                items = {New FolderItem(parent, Path.GetFileName(p))}
            End If
            ' The copying is finished before CopyHere returns. The real shell may still be copying
            ' in the background after it returns, notably when extracting from a zip.
            For Each it As FolderItem In items
                it.CopyTo(FullPath)
            Next
        End Sub
    End Class

    Public Class FolderItem
        Private ReadOnly _parent As Folder
        Private ReadOnly _name As String

        Friend Sub New(parent As Folder, name As String)
            _parent = parent
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name.TrimEnd("/"c)
            End Get
        End Property

        Public ReadOnly Property Path As String
            Get
                Return IO.Path.Combine(_parent.FullPath, Name)
            End Get
        End Property

        Friend Sub CopyTo(target As String)
            If _parent.IsZip Then
                Using z As ZipArchive = ZipFile.OpenRead(_parent.FullPath)
                    For Each e As ZipArchiveEntry In z.Entries
                        Dim entry As String = e.FullName.Replace("\"c, "/"c)
                        If Not (entry = _name OrElse (_name.EndsWith("/") AndAlso entry.StartsWith(_name, StringComparison.OrdinalIgnoreCase))) Then Continue For
                        Dim dest As String = IO.Path.Combine(target, entry.Replace("/"c, IO.Path.DirectorySeparatorChar))
                        If entry.EndsWith("/") Then
                            Directory.CreateDirectory(dest)
                        Else
                            Directory.CreateDirectory(IO.Path.GetDirectoryName(dest))
                            e.ExtractToFile(dest, True)
                        End If
                    Next
                End Using
            ElseIf Directory.Exists(Path) Then
                CopyDirectory(Path, IO.Path.Combine(target, Name))
            Else
                File.Copy(Path, IO.Path.Combine(target, Name), True)
            End If
        End Sub

        Private Shared Sub CopyDirectory(source As String, dest As String)
            Directory.CreateDirectory(dest)
            For Each f As String In Directory.GetFiles(source)
                File.Copy(f, IO.Path.Combine(dest, IO.Path.GetFileName(f)), True)
            Next
            For Each d As String In Directory.GetDirectories(source)
                CopyDirectory(d, IO.Path.Combine(dest, IO.Path.GetFileName(d)))
            Next
        End Sub
    End Class

    Public Class FolderItems
        Implements IEnumerable
        Friend ReadOnly List As List(Of FolderItem)

        Friend Sub New(list As List(Of FolderItem))
            Me.List = list
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Function Item(Optional index As Object = Nothing) As FolderItem
            Return List(CInt(index))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

End Namespace
