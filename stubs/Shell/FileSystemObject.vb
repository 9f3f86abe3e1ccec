' Stand-in for "Scripting.FileSystemObject" (the Windows scripting runtime; no COM here). The
' program uses GetFile(path).Delete() on old backups and GetDrive(GetDriveName(path)) with
' IsReady and SerialNumber. Work is done with the framework's file classes. On this machine a
' "drive" is the mounted file system that holds the path; its serial number is the file system id
' that statvfs gives (f_fsid), and 0 where the machine does not tell.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Scripting

    <ComVisible(True), ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        Friend Shared Function LocalPath(p As String) As String
            If Path.DirectorySeparatorChar = "\"c Then Return p
            Return p.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Public Function GetFile(FilePath As String) As File
            Dim p As String = LocalPath(FilePath)
            If Not IO.File.Exists(p) Then Throw New FileNotFoundException("File not found", FilePath)
            Return New File(p)
        End Function

        Public Function FileExists(FileSpec As String) As Boolean
            Return IO.File.Exists(LocalPath(FileSpec))
        End Function

        Public Function FolderExists(FolderSpec As String) As Boolean
            Return Directory.Exists(LocalPath(FolderSpec))
        End Function

        Public Sub DeleteFile(FileSpec As String, Optional Force As Boolean = False)
            Dim p As String = LocalPath(FileSpec)
            If Not IO.File.Exists(p) Then Throw New FileNotFoundException("File not found", FileSpec)
            If Force Then IO.File.SetAttributes(p, FileAttributes.Normal)
            IO.File.Delete(p)
        End Sub

        ''' <summary>"C:" for a Windows path; here the mount point that holds the path.</summary>
        Public Function GetDriveName(Path As String) As String
            If Path Is Nothing Then Return ""
            If Path.Length >= 2 AndAlso Path(1) = ":"c AndAlso Char.IsLetter(Path(0)) Then Return Path.Substring(0, 2)
            If IO.Path.DirectorySeparatorChar = "\"c OrElse Not Path.StartsWith("/") Then Return ""
            Dim best As String = ""
            For Each d As DriveInfo In DriveInfo.GetDrives()
                Dim root As String = d.Name
                Dim prefix As String = If(root.EndsWith("/"), root, root & "/")
                If (Path = root OrElse Path.StartsWith(prefix)) AndAlso root.Length > best.Length Then best = root
            Next
            Return best
        End Function

        Public Function GetDrive(DriveSpec As String) As Drive
            For Each d As DriveInfo In DriveInfo.GetDrives()
                If String.Equals(d.Name.TrimEnd("\"c), DriveSpec.TrimEnd("\"c), StringComparison.OrdinalIgnoreCase) OrElse
                   (IO.Path.DirectorySeparatorChar = "\"c AndAlso d.Name.StartsWith(DriveSpec, StringComparison.OrdinalIgnoreCase)) Then
                    Return New Drive(d)
                End If
            Next
            Throw New IOException("Device unavailable")
        End Function
    End Class

    Public Class File
        Private ReadOnly _path As String

        Friend Sub New(p As String)
            _path = p
        End Sub

        Public ReadOnly Property Path As String
            Get
                Return _path
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return IO.Path.GetFileName(_path)
            End Get
        End Property

        Public ReadOnly Property Size As Object
            Get
                Return New FileInfo(_path).Length
            End Get
        End Property

        Public Sub Delete(Optional Force As Boolean = False)
            If Force Then IO.File.SetAttributes(_path, FileAttributes.Normal)
            IO.File.Delete(_path)
        End Sub
    End Class

    Public Class Drive
        Private ReadOnly _info As DriveInfo

        Friend Sub New(info As DriveInfo)
            _info = info
        End Sub

        Public ReadOnly Property Path As String
            Get
                Return _info.Name
            End Get
        End Property

        Public ReadOnly Property IsReady As Boolean
            Get
                Return _info.IsReady
            End Get
        End Property

        Public ReadOnly Property SerialNumber As Integer
            Get
                Return VolumeSerial(_info.Name)
            End Get
        End Property

        <DllImport("libc", SetLastError:=True)>
        Private Shared Function statvfs(path As String, buf As Byte()) As Integer
        End Function

        ''' <summary>The file system id (statvfs f_fsid; glibc 64-bit layout puts it at byte 64), its low 32 bits; 0 where the machine does not tell.</summary>
        Private Shared Function VolumeSerial(root As String) As Integer
            If IO.Path.DirectorySeparatorChar = "\"c Then Return 0
            Try
                Dim buf(255) As Byte
                If statvfs(root, buf) <> 0 Then Return 0
                Return BitConverter.ToInt32(buf, 64)
            Catch ex As Exception
                Return 0
            End Try
        End Function
    End Class

End Namespace
