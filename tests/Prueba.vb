' What the tests share: client databases made from the stand-in's SQL, the form as Instance builds
' and shows it, and closing every window after each test.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class Prueba
    Implements IDisposable

    Protected Shared ReadOnly Carpeta As String = AppDomain.CurrentDomain.BaseDirectory

    ' Runs the stand-in's SQL and then extra into a new SQLite file; without a name, a unique one.
    Protected Shared Function CrearBase(ByVal sqlBase As String, ByVal extra As String, Optional ByVal fichero As String = Nothing) As String
        If fichero Is Nothing Then fichero = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")
        IO.File.Delete(fichero)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & fichero)
            cn.Open()
            Using comando As Data.Common.DbCommand = cn.CreateCommand()
                comando.CommandText = IO.File.ReadAllText(IO.Path.Combine(Carpeta, sqlBase)) & extra
                comando.ExecuteNonQuery()
            End Using
        End Using
        Return fichero
    End Function

    Protected Shared Function Jet(ByVal fichero As String) As OleDb.OleDbConnection
        Return New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fichero)
    End Function

    Protected Shared Function Abrir(ByVal conexion As OleDb.OleDbConnection, ByVal idiomaTrad As String, ParamArray lista() As String) As frmComprobacionesCaja
        Dim tamaño As New UtilidadesNet.RedimensionarNet(conexion, "", "")
        Abrir = frmComprobacionesCaja.Instance(conexion, "C:\", "Caja\", tamaño, idiomaTrad, New List(Of String)(lista))
        Abrir.Show()
    End Function

    Protected Shared Function Control(ByVal formulario As Form, ByVal nombre As String) As Control
        Return formulario.Controls.Find(nombre, True)(0)
    End Function

    Protected Shared Sub Salir(ByVal formulario As Form)
        CType(Control(formulario, "cmd_Salir"), Button).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each ventana As Form In Application.OpenForms.Cast(Of Form).ToList()
            If TypeOf ventana Is frmComprobacionesCaja Then Salir(ventana) Else ventana.Close()
        Next
    End Sub
End Class
