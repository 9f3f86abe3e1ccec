''' <summary>Fee Collection Class Wise: opened from the school menu (MDIForm); it holds no entries of its own in this edition.</summary>
Public Class frmDaySheetClassWise

End Class
