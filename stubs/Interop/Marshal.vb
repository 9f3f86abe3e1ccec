' Stand-in for the one member of System.Runtime.InteropServices.Marshal the program calls:
' ReleaseComObject, which it calls on its Excel objects when done with them. There is no COM here:
' the Excel, Word and shell objects are the program's own stand-ins (stubs/Excel, stubs/Word,
' stubs/Shell), which hold no COM reference, so there is nothing to release and the count left is 0
' (the framework's own Marshal throws "Value must be a Com object" for them). Declared Friend in the
' program, it takes the place of the framework's Marshal for the program's code only.
Namespace Global.System.Runtime.InteropServices

    Friend NotInheritable Class Marshal

        Private Sub New()
        End Sub

        Public Shared Function ReleaseComObject(o As Object) As Integer
            If o Is Nothing Then Throw New NullReferenceException()
            If o.GetType().IsCOMObject Then
                Dim real As Type = GetType(Object).Assembly.GetType("System.Runtime.InteropServices.Marshal")
                Return CInt(real.GetMethod("ReleaseComObject").Invoke(Nothing, New Object() {o}))
            End If
            Return 0
        End Function
    End Class

End Namespace
