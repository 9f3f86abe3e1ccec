''' <summary>Class Routine: opened from the school menu (MDIForm); it holds no entries of its own in this edition.</summary>
Public Class frmClassRoutine

End Class
