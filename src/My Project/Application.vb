Namespace My

    'Arranque: abre la conexión, las utilidades y los permisos del empleado, y muestra la pantalla
    'que nombra el primer argumento: pedidos (por defecto), entrada, historico o pagos.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Dim bd As ConexionBD.ConexionBD = ConexionBD.ConexionBD.AbrirConexion()
            Dim ut As New Utilidades.Utilidades1(bd.conexion, RUTA_FICHERO_LOG, RUTA_FICHERO_ERR, OrderReportHelper.ConfigurationName, System.Windows.Forms.Application.StartupPath)
            Dim permisos As New PermisosEmpleado.PermisosEmpleado(MisPermisosNombres.GESTION_PEDIDOS_VENTAS, "")
            Me.MainForm = CrearPantalla(If(CommandLineArgs.Count > 0, CommandLineArgs(0), "pedidos"), bd, ut, permisos)
        End Sub

        Friend Shared Function CrearPantalla(ByVal pantalla As String, ByVal bd As ConexionBD.ConexionBD, ByVal ut As Utilidades.Utilidades1, ByVal permisos As PermisosEmpleado.PermisosEmpleado) As System.Windows.Forms.Form
            Select Case pantalla.ToLower
                Case "entrada" : Return frmEntradaPedido.Instance(bd, ut, permisos)
                Case "historico" : Return frmHistorico.Instance(bd, ut, permisos)
                Case "pagos" : Return frmPagosPendientes.Instance(bd, ut)
                Case Else : Return New frmPedidos(bd, ut, permisos)
            End Select
        End Function

    End Class

End Namespace
