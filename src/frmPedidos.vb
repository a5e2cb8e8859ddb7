' Partial form class holding per-form fields for a supplier, a database connection and a utilities
' object, plus one class-wide form reference.
Imports Proveedores
Imports PanelTactil
Imports Pedidos.ComprobacionesPedido
Imports Utilidades
Imports Comprobaciones
Imports ConexionBD
Imports EnvioEmail
Imports ServicioCorreos
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPedidos
    Inherits System.Windows.Forms.Form

    Dim _supplier As Proveedor

    Dim _database As ConexionBD.ConexionBD

    'Una instancia de la clase utilidades1...
    Dim _utilities As Utilidades1

    ''' <summary>
    ''' Shared, so this single reference belongs to the class itself and is the same for every
    ''' frmPedidos instance.
    ''' </summary>
    Private Shared _instance As frmPedidos

End Class
