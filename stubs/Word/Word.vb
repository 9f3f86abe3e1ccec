' Stand-in for Microsoft.Office.Interop.Word (Word is not to be had here, and there is no COM).
' Only what the program calls: Documents.Open(file) and Document.PrintOut(). There is no printer
' on this machine, so PrintOut sends nothing anywhere. "Word.Application" is the ProgId, so
' CreateObject("Word.Application") gives this Application.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.Microsoft.Office.Interop.Word

    ''' <summary>
    ''' Imitates the part of Word the program uses: Application owns one Documents list, Open adds a
    ''' Document for an existing file, and Quit empties the list.
    ''' </summary>
    <ComVisible(True), ProgId("Word.Application")>
    Public Class Application
        Private ReadOnly _documents As New Documents()

        Public Property Visible As Boolean

        Public ReadOnly Property Documents As Documents
            Get
                Return _documents
            End Get
        End Property

        Public Sub Quit(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
            _documents.List.Clear()
        End Sub
    End Class

    <ComVisible(True)>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Documents
        Friend ReadOnly List As New List(Of Document)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>Opens an existing file; like Word, fails when there is none.</summary>
        Public Function Open(FileName As Object, Optional ConfirmConversions As Object = Nothing, Optional [ReadOnly] As Object = Nothing,
                             Optional AddToRecentFiles As Object = Nothing, Optional PasswordDocument As Object = Nothing, Optional PasswordTemplate As Object = Nothing,
                             Optional Revert As Object = Nothing, Optional WritePasswordDocument As Object = Nothing, Optional WritePasswordTemplate As Object = Nothing,
                             Optional Format As Object = Nothing, Optional Encoding As Object = Nothing, Optional Visible As Object = Nothing) As Document
            Dim path As String = CStr(FileName)
            If System.IO.Path.DirectorySeparatorChar <> "\"c Then path = path.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            If Not File.Exists(path) Then Throw New COMException("This file could not be found." & vbCrLf & "(" & CStr(FileName) & ")")
            Dim doc As New Document()
            doc.FullName = path
            List.Add(doc)
            Return doc
        End Function
    End Class

    Public Class Document
        Public Property FullName As String

        Public ReadOnly Property Name As String
            Get
                Return Path.GetFileName(FullName)
            End Get
        End Property

        ''' <summary>No printer here: nothing is printed.</summary>
        Public Sub PrintOut(Optional Background As Object = Nothing, Optional Append As Object = Nothing, Optional Range As Object = Nothing,
                            Optional OutputFileName As Object = Nothing, Optional From As Object = Nothing, Optional [To] As Object = Nothing,
                            Optional Item As Object = Nothing, Optional Copies As Object = Nothing, Optional Pages As Object = Nothing,
                            Optional PageType As Object = Nothing, Optional PrintToFile As Object = Nothing, Optional Collate As Object = Nothing,
                            Optional FileName As Object = Nothing)
        End Sub

        ''' <summary>
        ''' In Word, Close takes the document out of Documents; here it does nothing, so Count still
        ''' holds it until Quit.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional OriginalFormat As Object = Nothing, Optional RouteDocument As Object = Nothing)
        End Sub
    End Class

    Public Class DocumentClass
        Inherits Document
    End Class

End Namespace
