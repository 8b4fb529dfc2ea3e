' Stand-in for UtilidadesNet.VariablesInicialesNet of the maker's utility library: the form only
' creates it.
Namespace UtilidadesNet
    Public Class VariablesInicialesNet
    End Class
End Namespace
