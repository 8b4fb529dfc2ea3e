' Stand-in for UtilidadesNet.ConexionNet of the maker's utility library: runs a query on a
' connection and hands back its rows.
Namespace UtilidadesNet
    Public Class ConexionNet
        Public _conexion As OleDb.OleDbConnection

        Public Sub New(ByVal conexion As OleDb.OleDbConnection)
            _conexion = conexion
        End Sub

        ' The values fill the ? marks in order. A closed connection is opened for the query and
        ' closed again after, as a data adapter does.
        Public Function ConsultaBD_DataTableReader(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTableReader
            Dim comando As System.Data.Common.DbCommand = _conexion.CreateCommand()
            comando.CommandText = sql
            For Each valor As Object In valores
                Dim parametro As System.Data.Common.DbParameter = comando.CreateParameter()
                parametro.Value = valor
                comando.Parameters.Add(parametro)
            Next
            Dim cerrada As Boolean = _conexion.State <> ConnectionState.Open
            Dim tabla As New DataTable
            If cerrada Then _conexion.Open()
            Try
                tabla.Load(comando.ExecuteReader())
            Finally
                If cerrada Then _conexion.Close()
            End Try
            Return tabla.CreateDataReader()
        End Function
    End Class
End Namespace
