''' <summary>
''' Opens a client Access database and shows buttons that launch the employee, family, product and
''' relation forms, each shown only when the caller's flag list contains its flag. The six-argument
''' constructor takes its connection, paths, sizing helper and language from the caller. The
''' parameterless one instead reads disk and processor from CAJA.MDB beside the executable, asks the
''' user for a client .mdb and reads the language from the Clientes table. Both constructors finish
''' in lanzarPrincipal, which builds, colours, resizes and translates the controls. The Load handler
''' rewraps the connection, and PantallaInicial then applies the flags.
''' </summary>
Public Class frmComprobacionesCaja
    Private mConexion As OleDb.OleDbConnection
    Private mConexionInformes As OleDb.OleDbConnection
    Private mTamaño As UtilidadesNet.RedimensionarNet
    Private mColorear As UtilidadesNet.ColorearNet
    Private mVariablesIniciales As UtilidadesNet.VariablesInicialesNet = New UtilidadesNet.VariablesInicialesNet
    Private mDisco As String
    Private mProcesador As String
    Private mAncho As Double
    Private mAlto As Double
    Private mIdiomaTrad As String
    Private mRuta As String
    Private mNombreBD As String
    Private mIdiomas As UtilidadesNet.IdiomasNet
    Private mColorBorde As Color
    Private mColorLetra As Color
    Private mLista As List(Of String)
    ''' <summary>
    ''' Reused by Instance until the form is disposed or the exit button clears it.
    ''' </summary>
    Private Shared mInstancia As frmComprobacionesCaja
    Private mConexionNet As UtilidadesNet.ConexionNet

    Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As UtilidadesNet.RedimensionarNet, ByVal idiomaTrad As String, ByVal lista As List(Of String))
        mConexion = conexion
        ' Must exist before obtenerNombreBD runs, because that function reads the connection
        ' string through this wrapper.
        mConexionNet = New UtilidadesNet.ConexionNet(mConexion)
        mDisco = disco
        mProcesador = proc
        mColorear = New UtilidadesNet.ColorearNet(mConexion, mDisco, mProcesador, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name + "." + Me.GetType.ToString)
        mTamaño = tamaño
        mIdiomaTrad = idiomaTrad
        mRuta = mDisco + mProcesador
        ' Only builds the reports connection object; nothing here opens it.
        AbroConexionInformes()
        mNombreBD = obtenerNombreBD()
        mLista = lista
        lanzarPrincipal()
    End Sub

    Public Sub New()
        mLista = New List(Of String)
        ' Runs before SeleccionarBaseDatos, and every helper built afterwards needs mConexion,
        ' which that dialog sets.
        ObtenerDisco_Procesador(mDisco, mProcesador)
        SeleccionarBaseDatos()
        mConexionNet = New UtilidadesNet.ConexionNet(mConexion)
        mTamaño = New UtilidadesNet.RedimensionarNet(mConexion, mDisco, mProcesador)
        mColorear = New UtilidadesNet.ColorearNet(mConexion, mDisco, mProcesador, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name + "." + Me.GetType.ToString)
        mRuta = mDisco + mProcesador
        AbroConexionInformes()
        mNombreBD = obtenerNombreBD()
        mIdiomaTrad = "Es-Es"
        Dim reader As DataTableReader
        ' Only the first Clientes row is read, and a null idioma_trad keeps the Spanish default.
        reader = mConexionNet.ConsultaBD_DataTableReader("Select idioma_trad From Clientes")
        If reader.Read Then
            mIdiomaTrad = IIf(IsDBNull(reader("idioma_trad")), "Es-Es", reader("idioma_trad"))
        End If
        lanzarPrincipal()
    End Sub

    Public Shared ReadOnly Property Instance(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As UtilidadesNet.RedimensionarNet, ByVal idiomaTrad As String, ByVal lista As List(Of String)) As frmComprobacionesCaja
        Get
            ' A closed form is disposed, so a new one is built with the given arguments. Otherwise
            ' the existing window is brought forward and the new arguments are ignored.
            If mInstancia Is Nothing OrElse mInstancia.IsDisposed Then
                mInstancia = New frmComprobacionesCaja(conexion, disco, proc, tamaño, idiomaTrad, lista)
            Else
                mInstancia.Activate()
            End If
            Return mInstancia
        End Get
    End Property

    ''' <summary>
    ''' InitializeComponent is called here rather than by the designer's constructor, so it must run
    ''' before any control is touched, including cmd_Salir below.
    ''' </summary>
    Public Sub lanzarPrincipal()
        InitializeComponent()
        mColorear.ColorearFormulario(Me)
        ' The helper's target dimensions and the form's designed size go to CambiarTamaño. The
        ' fields then hold the size that actually resulted.
        mTamaño.ObtenerDimensiones(mAncho, mAlto)
        mTamaño.CambiarTamaño(Me, Me.Width, Me.Height, mAncho, mAlto, True)
        mAncho = Me.Width
        mAlto = Me.Height
        Traducir()
        mColorLetra = mColorear.Obtenercolorletra
        mColorBorde = Me.cmd_Salir.FlatAppearance.BorderColor
    End Sub

    Private Sub Traducir()
        ' Spanish is the language the controls are written in, so only other languages need
        ' translating.
        If mIdiomaTrad <> "Es-Es" Then
            mIdiomas = New UtilidadesNet.IdiomasNet
            mIdiomas.TraducirFormulario(mConexion, Me)
        End If
    End Sub

#Region "--> Obtener Disco y Procesador"
    ''' <summary>
    ''' Both outputs are set to empty first. They stay empty if Sistema has no rows, and only its
    ''' first row is used. An error from Open is not caught and leaves the method.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""
        Dim cad As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\CAJA.MDB"
        Dim cn As New OleDb.OleDbConnection(cad)
        cn.Open()
        Dim c As New UtilidadesNet.ConexionNet(cn)
        Dim reader As DataTableReader = c.ConsultaBD_DataTableReader("Select * From Sistema")
        If reader.Read Then
            disco = reader("Disco")
            procesador = reader("Procesador")
        End If
        cn.Close()
    End Sub
#End Region

#Region "--> Abro Conexión con el programa Informes"
    Public Sub AbroConexionInformes()
        ' The relative path resolves against the process's current directory, not the executable's
        ' folder.
        Dim cadCon As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=INF.MDB"
        mConexionInformes = New OleDb.OleDbConnection(cadCon)
    End Sub
#End Region

    ''' <summary>
    ''' Cancelling the dialog ends the whole application. A failed Open is swallowed and leaves
    ''' mConexion created but closed.
    ''' </summary>
    Private Sub SeleccionarBaseDatos()
        Dim openFileDialog As New OpenFileDialog With {
            .Title = "Selecciona una Base de Datos de Clientes",
            .InitialDirectory = "C:\",
            .Filter = "Fichero (*.mdb) | *.mdb",
            .FilterIndex = 2,
            .RestoreDirectory = True
        }
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Try
                Dim leer As String = openFileDialog.FileName
                If leer.Length > 0 Then
                    Dim cadCon As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & leer
                    mConexion = New OleDb.OleDbConnection(cadCon)
                    Try
                        mConexion.Open()
                    Catch ex As Exception           'Imposible acceder
                    End Try
                End If
            Catch ex As Exception
                MessageBox.Show("No puedo leer el disco duradex: " + ex.Message)
            End Try
        Else
            ' Without a client database the program cannot go on.
            End
        End If
    End Sub

    Public Function obtenerNombreBD() As String
        Dim nombreBD As String = ""
        ' For example, "C:\Datos\CLIENTES.MDB" gives "CLIENTES", which is upper-cased on return.
        nombreBD = Split(System.IO.Path.GetFileName(mConexion.DataSource), ".")(0)
        ' Jet connection strings contain "oledb" once lower-cased, so for connections built in
        ' this class the Database property replaces the file name.
        If LCase(mConexionNet._conexion.ConnectionString).Contains("access") = True Or LCase(mConexionNet._conexion.ConnectionString).Contains("oledb") = True Then
            nombreBD = mConexion.Database
        End If
        Return UCase(nombreBD)
    End Function

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        ' Clearing the shared field makes the next Instance call build a fresh form.
        mInstancia = Nothing
        Me.Close()
    End Sub

    Private Sub frmComprobacionesCaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The wrapper is rebuilt over whatever mConexion holds once the form loads.
        mConexionNet = New UtilidadesNet.ConexionNet(mConexion)
        PantallaInicial()
    End Sub

    Public Sub PantallaInicial()
        Dim vez As Integer = 1
        ' The match is exact and case-sensitive on each flag string. This method only makes
        ' controls visible and never hides any.
        If mLista.Contains("+EMPLEADOS") Then
            lblEmpleado.Visible = True : cmdEmpleado.Visible = True : vez += 1
        End If
        If mLista.Contains("+FAMILIAS") Then
            lblSeccion.Visible = True : cmdSeccion.Visible = True
        End If
        If mLista.Contains("+PRODUCTOS") Then
            lblProducto.Visible = True : cmdProducto.Visible = True
        End If
        If mLista.Contains("+$") Then
            lblRelacion.Visible = True : cmdRelacion.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Each button gets its target form through that form's Instance property, passing the
    ''' connection, disk, processor and language, and shows it.
    ''' </summary>
    Private Sub cmdEmpleado_Click(sender As Object, e As EventArgs) Handles cmdEmpleado.Click
        Dim frmMod As Empleados.frmPrincipal = Empleados.frmPrincipal.Instance(mConexion, mDisco, mProcesador, mIdiomaTrad)
        frmMod.Show()
    End Sub

    Private Sub cmdSeccion_Click(sender As Object, e As EventArgs) Handles cmdSeccion.Click
        Dim frmMod As Familias.frmSelTipoFamilia = Familias.frmSelTipoFamilia.Instance(mConexion, mDisco, mProcesador, mIdiomaTrad)
        frmMod.Show()
    End Sub

    Private Sub cmdProducto_Click(sender As Object, e As EventArgs) Handles cmdProducto.Click
        Dim frmMod As Productos.frmPrincipal = Productos.frmPrincipal.Instance(mConexion, mDisco, mProcesador, mIdiomaTrad)
        frmMod.Show()
    End Sub

    ''' <summary>
    ''' Opens the same family type selector as cmdSeccion, with the same arguments.
    ''' </summary>
    Private Sub cmdRelacion_Click(sender As Object, e As EventArgs) Handles cmdRelacion.Click
        Dim frmMod As Familias.frmSelTipoFamilia = Familias.frmSelTipoFamilia.Instance(mConexion, mDisco, mProcesador, mIdiomaTrad)
        frmMod.Show()
    End Sub
End Class
