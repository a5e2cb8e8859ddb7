' Plain stand-in for the maker's sign-in service (PermisosEmpleado), which is not rebuilt here: it
' answers the employee's code and rights from the program's settings.
Imports System.Configuration

Namespace PermisosEmpleado

    Public Class PermisosEmpleado

        Public codigo As String
        Public permiso As String
        Public VER As Boolean
        Public EDITAR As Boolean

        Public Sub New(ByVal permiso As String, ByVal clave As String)
            Me.permiso = permiso
            codigo = ConfigurationManager.AppSettings("Empleado")
            VER = ConfigurationManager.AppSettings("PermisoVer") = "1"
            EDITAR = ConfigurationManager.AppSettings("PermisoEditar") = "1"
        End Sub

    End Class

End Namespace
