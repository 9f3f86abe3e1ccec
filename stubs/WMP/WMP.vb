' Stand-in for the Windows Media Player control (AxWMPLib.AxWindowsMediaPlayer, WMPLib.IWMPSettings).
' There is no COM and no media player here, and Mono's AxHost cannot host an ActiveX control, so
' this is a plain control: it keeps the URL it is given and its volume, and plays nothing.
' OcxState takes what the designer code gives it (Nothing when the form's resources hold no state).
Imports System.ComponentModel

Namespace Global.WMPLib

    Public Interface IWMPSettings
        Property volume As Integer
        Property autoStart As Boolean
        Property mute As Boolean
    End Interface

    Friend Class WMPSettings
        Implements IWMPSettings
        Public Property volume As Integer = 50 Implements IWMPSettings.volume
        Public Property autoStart As Boolean = True Implements IWMPSettings.autoStart
        Public Property mute As Boolean Implements IWMPSettings.mute
    End Class

End Namespace

Namespace Global.AxWMPLib

    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements ISupportInitialize

        Private ReadOnly _settings As New WMPLib.WMPSettings()
        Private _url As String = ""

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As System.Windows.Forms.AxHost.State

        ''' <summary>The media the player is given (nothing is played here).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property URL As String
            Get
                Return _url
            End Get
            Set(value As String)
                _url = If(value, "")
                Invalidate()
            End Set
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property settings As WMPLib.IWMPSettings
            Get
                Return _settings
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.Clear(System.Drawing.Color.Black)
            If _url <> "" Then
                System.Windows.Forms.TextRenderer.DrawText(e.Graphics, System.IO.Path.GetFileName(_url), Font, ClientRectangle, System.Drawing.Color.White)
            End If
        End Sub
    End Class

End Namespace
