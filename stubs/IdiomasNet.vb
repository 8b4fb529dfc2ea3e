' Stand-in for UtilidadesNet.IdiomasNet of the maker's utility library: translates a form with the
' table Traducciones of the client database.
Namespace UtilidadesNet
    Public Class IdiomasNet
        ' The language is the first Clientes row's; a text with no translation stays.
        Public Sub TraducirFormulario(ByVal conexion As OleDb.OleDbConnection, ByVal formulario As Form)
            Dim consulta As New ConexionNet(conexion)
            Dim cliente As DataTableReader = consulta.ConsultaBD_DataTableReader("Select idioma_trad From Clientes")
            If Not cliente.Read Then Return
            Dim textos As New Dictionary(Of String, String)
            Dim filas As DataTableReader = consulta.ConsultaBD_DataTableReader("Select texto, traduccion From Traducciones Where idioma = ?", cliente("idioma_trad"))
            While filas.Read
                textos(filas("texto")) = filas("traduccion")
            End While
            Traducir(formulario, textos)
        End Sub

        Private Sub Traducir(ByVal control As Control, ByVal textos As Dictionary(Of String, String))
            If textos.ContainsKey(control.Text) Then control.Text = textos(control.Text)
            For Each hijo As Control In control.Controls
                Traducir(hijo, textos)
            Next
        End Sub
    End Class
End Namespace
