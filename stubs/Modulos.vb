' Stand-ins for the suite's modules Empleados, Familias and Productos, whole programs that are not
' in this repository: each is a plain window whose title names its module.
Public Class ModuloNet(Of T As {Form, New})
    Inherits Form
    Private Shared mInstancia As T

    ' The window is made once; later calls activate it, until it is closed.
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String) As T
        Get
            If mInstancia Is Nothing OrElse mInstancia.IsDisposed Then
                mInstancia = New T
            Else
                mInstancia.Activate()
            End If
            Return mInstancia
        End Get
    End Property
End Class

Namespace Empleados
    Public Class frmPrincipal
        Inherits ModuloNet(Of frmPrincipal)
        Public Sub New()
            Text = "Empleados"
        End Sub
    End Class
End Namespace

Namespace Familias
    Public Class frmSelTipoFamilia
        Inherits ModuloNet(Of frmSelTipoFamilia)
        Public Sub New()
            Text = "Familias"
        End Sub
    End Class
End Namespace

Namespace Productos
    Public Class frmPrincipal
        Inherits ModuloNet(Of frmPrincipal)
        Public Sub New()
            Text = "Productos"
        End Sub
    End Class
End Namespace
