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

    ''' <summary>
    ''' Declared WithEvents, so any handler bound with Handles supplierPanel follows this field.
    ''' Assigning a new ObjetoPanel unhooks the old object and hooks the new one. Setting it to
    ''' Nothing stops those handlers.
    ''' </summary>
    Friend WithEvents supplierPanel As PanelTactil.ObjetoPanel

    Dim _database As ConexionBD.ConexionBD

    'Una instancia de la clase utilidades1...
    Dim _utilities As Utilidades1

    ''' <summary>
    ''' Shared, so one reference serves every frmPedidos in the process. While it is set, the form
    ''' it points to cannot be garbage collected.
    ''' </summary>
    Private Shared _instance As frmPedidos

    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These designer fields are WithEvents, so every Handles clause on this form depends on these
    ''' exact names. Renaming one outside the designer, or replacing the control it holds, changes
    ''' which control raises the handler's events.
    ''' </summary>
    Friend WithEvents buttonsPanel As Panel
    Friend WithEvents helpButton As Button
    Friend WithEvents exitButton As Button
    Friend WithEvents headerPanel As Panel
    Friend WithEvents titleLabel As Label
    Friend WithEvents contentPanel As Panel
    Friend WithEvents suppliersPanel As Panel
    Friend WithEvents supplierTouchPanel As PanelTactil.PanelTactil
    Friend WithEvents supplierSearchPictureBox As PictureBox
    Friend WithEvents newSupplierPictureBox As PictureBox
    Friend WithEvents productDataPanel As Panel
    Friend WithEvents unitsTextBox As TextBox
    Friend WithEvents currentStockLabel As Label
    Friend WithEvents lastOrderLabel As Label
    Friend WithEvents costTextBox As TextBox
    Friend WithEvents lastOrderDateLabel As Label
    Friend WithEvents lastCostLabel As Label
    Friend WithEvents otherSuppliersGrid As DataGridView
    Friend WithEvents productNameLabel As Label
    Friend WithEvents totalTextBox As TextBox
    Friend WithEvents orderDetailsPanel As Panel
    Friend WithEvents orderGrid As DataGridView
    Friend WithEvents productsPanel As Panel
    Friend WithEvents productsGrid As DataGridView
    Friend WithEvents printButton As Button
    Friend WithEvents sendButton As Button
    Friend WithEvents totalLabel As Label
    Friend WithEvents orderButton As Button
    Friend WithEvents orderNumberLabel As Label
    Friend WithEvents supplierNameLabel As Label
    Friend WithEvents taxTextBox As TextBox
    Friend WithEvents netTextBox As TextBox
    Friend WithEvents searchNameTextBox As TextBox
    Friend WithEvents searchCodeTextBox As TextBox
    Friend WithEvents firstLabel As Label
    Friend WithEvents nameColumn As DataGridViewTextBoxColumn
    Friend WithEvents costColumn As DataGridViewTextBoxColumn
    Friend WithEvents lastOrderColumn As DataGridViewTextBoxColumn
    Friend WithEvents stockColumn As DataGridViewTextBoxColumn
    Friend WithEvents customerCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents productIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents providerCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents providerNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents extraCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents childCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents taxTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents cancelOrderButton As Button
    Friend WithEvents column2 As DataGridViewTextBoxColumn
    Friend WithEvents column3 As DataGridViewTextBoxColumn
    Friend WithEvents saveOrderButton As Button
    Friend WithEvents newOrderButton As Button
    Friend WithEvents orderEndPanel As Panel
    Friend WithEvents eighteenthLabel As Label
    Friend WithEvents productCodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents orderProductNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents quantityColumn As DataGridViewTextBoxColumn
    Friend WithEvents amountColumn As DataGridViewTextBoxColumn
    Friend WithEvents taxColumn As DataGridViewTextBoxColumn
    Friend WithEvents groupBox As GroupBox
    Friend WithEvents deleteOrderButton As Button
    Friend WithEvents youtubeButton As Button

End Class
