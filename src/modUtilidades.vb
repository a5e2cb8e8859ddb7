'Constantes y utilidades comunes de las pantallas de pedidos
Public Module modUtilidades

    Public Const STRING_VACIO As String = ""
    Public Const STRING_CERO As String = "0"
    Public Const GRID_VACIO As Integer = -1
    Public Const IS_TRUE_INTEGER As Integer = 1
    Public Const GAP_PANELES As Integer = 6
    Public Const ID_PEDIDO_NULO As Long = MyGlobals.Enums.ID_PEDIDO_NULO
    Public Const ID_PROV_NULO As Long = 0
    Public Const RUTA_FICHERO_LOG As String = "pedidos.log"
    Public Const RUTA_FICHERO_ERR As String = "pedidos.err"
    Public Const USUARIO_ADMIN As String = "ADMIN"
    Public Const USUARIO_PROGRAMADOR As String = "PROGRAMADOR"

    'El usuario que ha entrado en el programa, según la configuración
    Public usuarioActual As String = Configuration.ConfigurationManager.AppSettings("Usuario")

    'Lee una consulta nueva con sus valores como parámetros (@p0, @p1...)
    Public Function ConsultarSQL(ByVal bd As ConexionBD.ConexionBD, ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim tabla As New DataTable
        Using cmd As Common.DbCommand = CrearComando(bd, sql, valores), lector As Common.DbDataReader = cmd.ExecuteReader()
            tabla.Load(lector)
        End Using
        Return tabla
    End Function

    'Ejecuta una sentencia nueva con sus valores como parámetros (@p0, @p1...) y devuelve las filas tocadas
    Public Function EjecutarSQL(ByVal bd As ConexionBD.ConexionBD, ByVal sql As String, ByVal ParamArray valores() As Object) As Integer
        Using cmd As Common.DbCommand = CrearComando(bd, sql, valores)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Function CrearComando(ByVal bd As ConexionBD.ConexionBD, ByVal sql As String, ByVal valores() As Object) As Common.DbCommand
        Dim cmd As Common.DbCommand = bd.conexion.CreateCommand()
        cmd.CommandText = sql
        For i As Integer = 0 To valores.Length - 1
            Dim p As Common.DbParameter = cmd.CreateParameter()
            p.ParameterName = "@p" & i
            p.Value = valores(i)
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

    'Abre el fichero de ayuda de la pantalla (su título sin " - ", en minúsculas, .pdf) o dice dónde lo ha buscado
    Public Sub AbrirAyuda(ByVal titulo As String)
        Dim fichero As String = LCase(Replace(titulo, " - ", "", 1, -1, CompareMethod.Binary)) & ".pdf"
        If IO.File.Exists(Application.StartupPath & LOCAL_AYUDA_10 & fichero) Then
            System.Diagnostics.Process.Start(Application.StartupPath & LOCAL_AYUDA_10 & fichero)
        Else
            MsgBox("No se encuentra el fichero " & fichero & " en el directorio " & Application.StartupPath & LOCAL_AYUDA_10, MsgBoxStyle.Information, TITLE_APP)
        End If
    End Sub

End Module

Namespace MyGlobals
    Public Module Enums
        Public Const ID_PRODUCTO_NULO As Long = -1
        Public Const ID_PEDIDO_NULO As Long = -1
    End Module
End Namespace

'Nombres de los permisos de empleado
Public Module MisPermisosNombres
    Public Const GESTION_PEDIDOS_VENTAS As String = "GESTION_PEDIDOS_VENTAS"
End Module

'Colores de la tienda que comparten los formularios
Public Module FormColoring
    Public Colorer As Redimensionar.Colorear
End Module

'Tablas y valores de la base de datos que leen los pagos
Public Module BD
    Public Const NOMBRE_TABLA_BANCOS As String = "bancos"
    Public Const NOMBRE_TABLA_FORMAPAGO As String = "formaspago"
    Public Const ESTADO_PEDIDO_PENDIENTE As String = "0"
    Public Const PAGADO_NO As Integer = 0
End Module

'Columnas de la tabla de pedidos pendientes de pago tal como las muestra gridHistorico
Public Module NOMBRE_COLUMNA_PEDIDOS
    Public Const TIENE_PAGO_PARCIAL As String = "tienepagoparcial"
    Public Const FECHA_PAGO As String = "FechaPago"
    Public Const IMPRIMIR As String = "Ver"
    Public Const ID As String = "id"
    Public Const FECHA_ALTA As String = "Fecha"
End Module

'Tablas y columnas que usa la entrada de mercancía
Public Class Tablas

    Public Class EntradaMercancia
        Public Const nombreTabla As String = "entrada_mercancia"
        Public Const num_entrada As String = "num_entrada"
        Public Const num_pedido As String = "num_pedido"
        Public Const cod_articulo As String = "cod_articulo"
        Public Const cod_barras As String = "cod_barras"
        Public Const nombre As String = "nombre"
        Public Const unidades As String = "unidades"
        Public Const importe_total As String = "importe_total"
        Public Const observaciones As String = "observaciones"
    End Class

    Public Class LineaPedido
        Public Const nombreTabla As String = "lineasPedido"
        Public Const unidades_pedidas As String = "cantidad"
        Public Const unidades_recibidas As String = "recibidas"
        Public Const num_pedido_proveedor As String = "pedido"
        Public Const cod_articulo As String = "producto"
    End Class

    Public Class PedidoProveedor
        Public Const nombreTabla As String = "pedidos"
        Public Const recibido As String = "recibido"
        Public Const num_pedido As String = "id"
    End Class

End Class
