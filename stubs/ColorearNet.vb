' Stand-in for UtilidadesNet.ColorearNet of the maker's utility library: applies the colour scheme
' saved under a form's key in the table Colores of the client database.
Namespace UtilidadesNet
    Public Class ColorearNet
        Private mConexion As OleDb.OleDbConnection
        Private mClave As String
        Private mColorLetra As Color

        Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal clave As String)
            mConexion = conexion
            mClave = clave
        End Sub

        ' Without a saved scheme the designer's colours stay.
        Public Sub ColorearFormulario(ByVal formulario As Form)
            mColorLetra = formulario.ForeColor
            Dim esquema As DataTableReader = New ConexionNet(mConexion).ConsultaBD_DataTableReader("Select fondo, letra, borde From Colores Where clave = ?", mClave)
            If esquema.Read Then
                mColorLetra = ColorTranslator.FromHtml(esquema("letra"))
                Colorear(formulario, ColorTranslator.FromHtml(esquema("fondo")), ColorTranslator.FromHtml(esquema("borde")))
            End If
        End Sub

        Public Function Obtenercolorletra() As Color
            Return mColorLetra
        End Function

        Private Sub Colorear(ByVal control As Control, ByVal fondo As Color, ByVal borde As Color)
            For Each hijo As Control In control.Controls
                If TypeOf hijo Is Panel Then hijo.BackColor = fondo
                If TypeOf hijo Is Label Then hijo.ForeColor = mColorLetra
                If TypeOf hijo Is Button AndAlso CType(hijo, Button).FlatStyle = FlatStyle.Flat Then CType(hijo, Button).FlatAppearance.BorderColor = borde
                Colorear(hijo, fondo, borde)
            Next
        End Sub
    End Class
End Namespace
