' Stand-in for UtilidadesNet.RedimensionarNet of the maker's utility library: sizes a form to the
' screen.
Namespace UtilidadesNet
    Public Class RedimensionarNet
        Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String)
        End Sub

        ' The target size is the working area of the primary screen.
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
        End Sub

        ' Scales the form and all its controls from width x height to ancho x alto, and with fuentes
        ' their fonts as well.
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal width As Double, ByVal height As Double, ByVal ancho As Double, ByVal alto As Double, ByVal fuentes As Boolean)
            Dim factor As New SizeF(CSng(ancho / width), CSng(alto / height))
            For Each hijo As Control In formulario.Controls
                hijo.Scale(factor)
            Next
            formulario.Size = New Size(CInt(ancho), CInt(alto))
            If fuentes Then EscalarFuentes(formulario, Math.Min(factor.Width, factor.Height))
        End Sub

        ' Children go first, so a font inherited from the parent is scaled only once.
        Private Sub EscalarFuentes(ByVal control As Control, ByVal factor As Single)
            For Each hijo As Control In control.Controls
                EscalarFuentes(hijo, factor)
                hijo.Font = New Font(hijo.Font.FontFamily, hijo.Font.Size * factor, hijo.Font.Style)
            Next
        End Sub
    End Class
End Namespace
