' The form's jobs, through the form as Instance builds it, over the stand-ins of stubs/.
Public Class FormularioTests
    Inherits Prueba

    ''' <summary>
    ''' Runs the program twice and expects exit code 0 each time: first by choosing a client
    ''' database and pressing SALIR, then by cancelling the database dialog.
    ''' </summary>
    <Fact>
    Public Sub ArranqueLeeCajaYClientesYSalirCierra()
        ' CAJA.MDB is written into Carpeta, the folder that Arrancar starts the exe from.
        CrearBase("caja.sql", "", IO.Path.Combine(Carpeta, "CAJA.MDB"))
        Dim clientes As String = CrearBase("clientes.sql", "")
        Assert.Equal(0, Arrancar(Sub()
                                     Xdotool("search --sync --name ""^Selecciona una Base de Datos de Clientes$""")
                                     Xdotool("type --delay 20 """ & clientes & """")
                                     Xdotool("key Return")
                                     ' A search can print several window ids, one per line, and
                                     ' only the first is kept. The click then lands at x 400 and
                                     ' at 90% of the working-area height, e.g. y 900 for a
                                     ' 1000-pixel area.
                                     Dim ventana As String = Xdotool("search --sync --name ""^Comprobaciones de Caja$""").Split(ControlChars.Lf)(0)
                                     ' SALIR spans the foot of the form.
                                     Xdotool("mousemove --window " & ventana & " 400 " & (Screen.PrimaryScreen.WorkingArea.Height * 0.9).ToString("0") & " click 1")
                                 End Sub))
        ' Cancelling the dialog ends the program.
        Assert.Equal(0, Arrancar(Sub() Xdotool("search --sync --name ""^Selecciona una Base de Datos de Clientes$"" windowfocus --sync %1 key Escape")))
    End Sub

    ' Starts the exe, takes the steps and returns its exit code.
    Private Shared Function Arrancar(ByVal pasos As Action) As Integer
        ' The exe path is quoted so that a folder with spaces stays one argument for mono.
        Using programa As Process = Process.Start("mono", """" & IO.Path.Combine(Carpeta, "ComprobacionesCaja.exe") & """")
            Try
                pasos()
                ' If the program does not exit within 30 seconds, the assert throws before
                ' ExitCode is read.
                Assert.True(programa.WaitForExit(30000))
                Return programa.ExitCode
            Finally
                ' A program still running after a failed step or a timeout is killed, so its
                ' window cannot disturb the next test.
                If Not programa.HasExited Then programa.Kill()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Runs xdotool with the given arguments and returns its trimmed output. With search --sync it
    ''' blocks until the window appears, so the 30-second wait also bounds how long a missing window
    ''' is awaited.
    ''' </summary>
    Private Shared Function Xdotool(ByVal argumentos As String) As String
        Dim inicio As New ProcessStartInfo("xdotool", argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using orden As Process = Process.Start(inicio)
            Dim terminado As Boolean = orden.WaitForExit(30000)
            If Not terminado Then orden.Kill()
            ' AndAlso reads ExitCode only once the process has exited. The message names the
            ' failing command.
            Assert.True(terminado AndAlso orden.ExitCode = 0, "xdotool " & argumentos)
            Return orden.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

    <Fact>
    Public Sub NombreBD()
        ' A Jet string names no catalog: the name is mConexion.Database.
        Dim formulario As frmComprobacionesCaja = Abrir(Jet(CrearBase("clientes.sql", "")), "Es-Es")
        ' Matches OleDbConnection.Database, which always returns an empty string.
        Assert.Equal("", formulario.obtenerNombreBD())
        ' The form is closed so that the next Abrir builds a new form over the new connection,
        ' instead of returning this one.
        Salir(formulario)
        ' Neither "oledb" nor "access": the file name cut at its first dot, upper-cased.
        Dim fichero As String = CrearBase("clientes.sql", "", IO.Path.Combine(IO.Path.GetTempPath(), "Tienda.v2.mdb"))
        Assert.Equal("TIENDA", Abrir(New OleDb.OleDbConnection("Data Source=" & fichero), "Es-Es").obtenerNombreBD())
    End Sub

    <Fact>
    Public Sub TraducirConIdiomaDelCliente()
        Dim formulario As Form = Abrir(Jet(CrearBase("clientes.sql", "UPDATE Clientes SET idioma_trad = 'En-Gb';")), "En-Gb")
        Assert.Equal("EXIT", Control(formulario, "cmd_Salir").Text)
        Assert.Equal("Till Checks", formulario.Text)
        Assert.Equal("Explorar por Empleado", Control(formulario, "lblEmpleado").Text)
    End Sub

    <Fact>
    Public Sub ColoresGuardadosOLosDelDiseñador()
        Dim formulario As Form = Abrir(Jet(CrearBase("clientes.sql", "")), "Es-Es")
        ' Colours are compared by ToArgb because Color equality also compares the name, which a
        ' FromHtml colour may not share with Color.Gold.
        Assert.Equal(Color.Gold.ToArgb(), Control(formulario, "lblTitulo").ForeColor.ToArgb())
        Assert.Equal(Color.Orange.ToArgb(), CType(Control(formulario, "cmd_Salir"), Button).FlatAppearance.BorderColor.ToArgb())
        Salir(formulario)
        ' With no saved scheme, the designer's colours are expected, and the default border of a
        ' new Button is the reference.
        formulario = Abrir(Jet(CrearBase("clientes.sql", "DELETE FROM Colores;")), "Es-Es")
        Assert.Equal(Color.WhiteSmoke, Control(formulario, "lblTitulo").ForeColor)
        Assert.Equal(New Button().FlatAppearance.BorderColor, CType(Control(formulario, "cmd_Salir"), Button).FlatAppearance.BorderColor)
    End Sub

    <Fact>
    Public Sub TamañoDeLaPantalla()
        Dim formulario As Form = Abrir(Jet(CrearBase("clientes.sql", "")), "Es-Es")
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Size, formulario.Size)
        ' frHijo nearly fills the form in the designer.
        Dim hijo As Control = Control(formulario, "frHijo")
        Assert.InRange(hijo.Width, formulario.Width - 10, formulario.Width + 10)
        ' A height between 95% and 100% of the form's height passes, e.g. 950 to 1000 for a
        ' 1000-pixel form.
        Assert.InRange(hijo.Height, formulario.Height * 0.95, formulario.Height)
    End Sub

    <Fact>
    Public Sub OpcionesDeLaLista()
        Dim formulario As Form = Abrir(Jet(CrearBase("clientes.sql", "")), "Es-Es", "+EMPLEADOS", "+$", "+familias")
        For Each nombre As String In {"lblEmpleado", "cmdEmpleado", "lblRelacion", "cmdRelacion", "lblSeccion", "cmdSeccion", "lblProducto", "cmdProducto"}
            ' Only the Empleado and Relacion pairs are expected visible, so the lower-case
            ' "+familias" does not show Seccion.
            Assert.Equal(nombre.EndsWith("Empleado") OrElse nombre.EndsWith("Relacion"), Control(formulario, nombre).Visible)
        Next
        ' While the form is open, Abrir returns the same instance, even with no connection and
        ' other tokens.
        Assert.Same(formulario, Abrir(Nothing, "Es-Es", "+FAMILIAS"))
    End Sub

    <Fact>
    Public Sub SalirCierraYLaSiguienteEsNueva()
        Dim formulario As Form = Abrir(Jet(CrearBase("clientes.sql", "")), "Es-Es")
        Salir(formulario)
        Assert.True(formulario.IsDisposed)
        formulario = Abrir(Jet(CrearBase("clientes.sql", "")), "Es-Es")
        ' The window's own close, not SALIR.
        formulario.Close()
        ' Closing the window also makes the next Abrir build a new form.
        Assert.NotSame(formulario, Abrir(Jet(CrearBase("clientes.sql", "")), "Es-Es"))
    End Sub

    <Fact>
    Public Sub CadaOpcionAbreSuModulo()
        Dim formulario As Form = Abrir(Jet(CrearBase("clientes.sql", "")), "Es-Es", "+EMPLEADOS", "+FAMILIAS", "+PRODUCTOS", "+$")
        For Each opcion In {({"cmdEmpleado", "Empleados"}), ({"cmdSeccion", "Familias"}), ({"cmdProducto", "Productos"}), ({"cmdRelacion", "Familias"})}
            CType(Control(formulario, opcion(0)), Button).PerformClick()
            ' Single fails if no window or more than one has this title. Closing each module keeps
            ' the second Familias lookup unique.
            Dim modulo As Form = Application.OpenForms.Cast(Of Form).Single(Function(ventana) ventana.Text = opcion(1))
            modulo.Close()
        Next
    End Sub
End Class
