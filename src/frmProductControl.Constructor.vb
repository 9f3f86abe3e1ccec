Partial Public Class frmProductControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates and lays out the form's designer-defined controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
