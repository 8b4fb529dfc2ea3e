' The suite's main program's part: opens the client database named first on the command line and
' shows the form with the option tokens that follow, e.g. +EMPLEADOS +FAMILIAS +PRODUCTOS +$.
Module Program
    Sub Main(ByVal args() As String)
        Dim conexion As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & args(0))
        conexion.Open()
        Dim idiomaTrad As String = "Es-Es"
        Dim cliente As DataTableReader = New UtilidadesNet.ConexionNet(conexion).ConsultaBD_DataTableReader("Select idioma_trad From Clientes")
        If cliente.Read AndAlso Not IsDBNull(cliente("idioma_trad")) Then idiomaTrad = cliente("idioma_trad")
        Dim lista As New List(Of String)(args)
        lista.RemoveAt(0)
        Dim tamaño As New UtilidadesNet.RedimensionarNet(conexion, "", "")
        Application.Run(ComprobacionesCaja.frmComprobacionesCaja.Instance(conexion, "", "", tamaño, idiomaTrad, lista))
    End Sub
End Module
