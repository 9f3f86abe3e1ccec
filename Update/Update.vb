' Update.exe: opens frmUpdateNow of VeldeTra.exe, the program in the same folder, as its main window
' (the updater's main form, as the first commit's application settings named it).
Imports System.Windows.Forms

Module Update
    Sub Main()
        Application.Run(Reflection.Assembly.LoadFrom(Application.StartupPath & "/VeldeTra.exe").CreateInstance("VeldeTra.frmUpdateNow"))
    End Sub
End Module
