Partial Public Class frmEntradaPedido
    Inherits System.Windows.Forms.Form

    'Prepara las rejillas antes de mostrar el formulario: la de entradas empieza vacía, y las de
    'pedidos y líneas toman sus columnas de los datos que se les asignan
    Private Sub CARGARCOMBOS()
        gridEntrada.Rows.Clear()
        gridPedidos.AutoGenerateColumns = True
        gridDetallesPedido.AutoGenerateColumns = True
    End Sub

End Class
