' Stand-in for System.Windows.Forms.DateTimePicker, compiled into the program so that it takes the
' place of the framework's class of that name. Mono's picker reads text given to Text only in the
' picker's own format (its CustomFormat, e.g. dd-MMM-yy) and throws on any other; .NET's reads any
' date text of the current culture, and the program's lines rely on that (dtpToday.Text = Today,
' dtpFYear1.Text = <a date column>.ToString). Everything else is the framework's picker.
Namespace Global.System.Windows.Forms
    Public Class DateTimePicker
        Inherits Global.WinFormsFramework.DateTimePicker

        Public Overrides Property Text As String
            Get
                ' Mono's picker gives "" until its window exists; .NET's formats the value either
                ' way, and the program reads pickers of forms not shown (MDIForm2.dtpToday from
                ' frmAttendance opened by the school menu).
                If IsHandleCreated Then Return MyBase.Text
                Select Case Format
                    Case DateTimePickerFormat.Custom : Return Value.ToString(CustomFormat)
                    Case DateTimePickerFormat.Short : Return Value.ToShortDateString()
                    Case DateTimePickerFormat.Time : Return Value.ToLongTimeString()
                    Case Else : Return Value.ToLongDateString()
                End Select
            End Get
            Set(ByVal value As String)
                If value Is Nothing OrElse value.Length = 0 Then
                    MyBase.Text = value
                Else
                    Me.Value = Date.Parse(value, Globalization.CultureInfo.CurrentCulture)
                End If
            End Set
        End Property
    End Class
End Namespace
