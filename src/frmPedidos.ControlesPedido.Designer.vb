Partial Class frmPedidos
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtBuscaCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents coste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ult_Pedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Stock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodigoCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codprod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codprov As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomprov As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codigoExtra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codHijo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tipoImpuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdCancelarPedido As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdGrabarPedido As System.Windows.Forms.Button
    Friend WithEvents cmdNuevoPedido As System.Windows.Forms.Button
    Friend WithEvents frFinPedido As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents codigo_producto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomprod_pedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Impuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdEliminarPedido As System.Windows.Forms.Button
    Friend WithEvents cmdYoutube As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
