''' <summary>Online Classes Enrollment: opened from the school menu (MDIForm); it holds no entries of its own in this edition.</summary>
Public Class frmOnlineClassesEnrollment

End Class
