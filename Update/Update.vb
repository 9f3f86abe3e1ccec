' Update.exe, the updater: opens frmUpdateNow of VeldeTra.exe, the program in the same folder, as its
' main window.
Imports System.Windows.Forms

Module Update
    Sub Main()
        Application.Run(Reflection.Assembly.LoadFrom(Application.StartupPath & "/VeldeTra.exe").CreateInstance("VeldeTra.frmUpdateNow"))
    End Sub
End Module
