' Stand-in for the Adobe Reader control (AxAcroPDFLib.AxAcroPDF). There is no COM and no Acrobat
' here, and Mono's AxHost cannot host an ActiveX control, so this is a plain control: LoadFile
' checks the file and keeps its name (src), and shows that name; it does not render the PDF.
' OcxState takes what the designer code gives it (Nothing when the form's resources hold no state).
Imports System.ComponentModel
Imports System.IO

Namespace Global.AxAcroPDFLib

    Public Class AxAcroPDF
        Inherits System.Windows.Forms.Control
        Implements ISupportInitialize

        Private _src As String = ""

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As System.Windows.Forms.AxHost.State

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property src As String
            Get
                Return _src
            End Get
            Set(value As String)
                _src = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>True when the file is there and is a PDF (it starts with "%PDF").</summary>
        Public Function LoadFile(fileName As String) As Boolean
            Dim path As String = fileName
            If System.IO.Path.DirectorySeparatorChar <> "\"c Then path = path.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            If Not File.Exists(path) Then Return False
            Dim head(3) As Byte
            Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                If fs.Read(head, 0, 4) < 4 Then Return False
            End Using
            If System.Text.Encoding.ASCII.GetString(head) <> "%PDF" Then Return False
            src = fileName
            Return True
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.Clear(System.Drawing.Color.WhiteSmoke)
            If _src <> "" Then
                System.Windows.Forms.TextRenderer.DrawText(e.Graphics, System.IO.Path.GetFileName(_src), Font, ClientRectangle, System.Drawing.Color.Black)
            End If
        End Sub
    End Class

End Namespace
