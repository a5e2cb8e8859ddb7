Partial Class frmEntradaPedido
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As Panel
    Friend WithEvents frDatosProducto As Panel
    Friend WithEvents txtPedido As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents txtUnidades As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents cmdAceptar As Button
    Friend WithEvents txtCoste As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents frPedidos As Panel
    Friend WithEvents gridPedidos As DataGridView
    Friend WithEvents Label24 As Label
    Friend WithEvents frProveedores As Panel
    Friend WithEvents panelProveedor As PanelTactil.PanelTactil
    Friend WithEvents Label3 As Label
    Friend WithEvents picBuscaProveedor As PictureBox
    Friend WithEvents picNuevoProveedor As PictureBox
    Friend WithEvents fr_botones As Panel
    Friend WithEvents cmdAyuda As Button
    Friend WithEvents cmd_Salir As Button
    Friend WithEvents fr_cabecera As Panel
    Friend WithEvents lblTitulo As Label
    Friend WithEvents txtEntrega As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lblNomProducto As Label
    Friend WithEvents txtObservaciones As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cmdImprimir As Button
    Friend WithEvents cmdCerrarPedido As Button
    Friend WithEvents frDetallesPedido As Panel
    Friend WithEvents gridDetallesPedido As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents tmrBajaDatosProd As Timer
    Friend WithEvents Label7 As Label
    Friend WithEvents tmrSubeDetallesPedido As Timer
    Friend WithEvents frEntrada As Panel
    Friend WithEvents gridEntrada As DataGridView
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents txtCodProducto As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cmdSinPedido As Button
    Friend WithEvents tmrResaltoProveedor As Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmdImprimir = New System.Windows.Forms.Button()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.cmdYoutube = New System.Windows.Forms.Button()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.frEntradaOK = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.frDatosProducto = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblNomProducto = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblCodBarras = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCoste = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPrecio = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtBeneficio = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtUnidades = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmdSinPedido = New System.Windows.Forms.Button()
        Me.frEntrada = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.gridEntrada = New System.Windows.Forms.DataGridView()
        Me.codBarrasEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codProductoEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nombreEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cantEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.costeUnitarioEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.precioEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.observacionEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.frDetallesPedido = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gridDetallesPedido = New System.Windows.Forms.DataGridView()
        Me.codigo_producto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomprod_pedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.costeUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.costeTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Precio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Impuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipoImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.frPedidos = New System.Windows.Forms.Panel()
        Me.frInfoPedido = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblNumPedido = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblFecha = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblImporte = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.gridPedidos = New System.Windows.Forms.DataGridView()
        Me.ver = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Pedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numEntradaPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numGastoEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.frProveedores = New System.Windows.Forms.Panel()
        Me.frInfoSeleccion = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblNomProveedor = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.picBuscaProveedor = New System.Windows.Forms.PictureBox()
        Me.picNuevoProveedor = New System.Windows.Forms.PictureBox()
        Me.panelProveedor = New PanelTactil.PanelTactil()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPedido = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEntrega = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCodProducto = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmdCerrarPedido = New System.Windows.Forms.Button()
        Me.tmrBajaDatosProd = New System.Windows.Forms.Timer(Me._components)
        Me.tmrSubeDetallesPedido = New System.Windows.Forms.Timer(Me._components)
        Me.tmrResaltoProveedor = New System.Windows.Forms.Timer(Me._components)
        Me.tmrPanelPedidos = New System.Windows.Forms.Timer(Me._components)
        Me.fr_botones.SuspendLayout()
        Me.fr_cabecera.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.frEntradaOK.SuspendLayout()
        Me.frDatosProducto.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.frEntrada.SuspendLayout()
        CType(Me.gridEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frDetallesPedido.SuspendLayout()
        CType(Me.gridDetallesPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frPedidos.SuspendLayout()
        Me.frInfoPedido.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frProveedores.SuspendLayout()
        Me.frInfoSeleccion.SuspendLayout()
        CType(Me.picBuscaProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNuevoProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.cmdImprimir)
        Me.fr_botones.Controls.Add(Me.cmdAyuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Controls.Add(Me.cmdYoutube)
        Me.fr_botones.Location = New System.Drawing.Point(0, 565)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(1111, 66)
        Me.fr_botones.TabIndex = 3
        '
        'cmdImprimir
        '
        Me.cmdImprimir.BackColor = System.Drawing.Color.White
        Me.cmdImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImprimir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimir.Location = New System.Drawing.Point(899, 3)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(100, 60)
        Me.cmdImprimir.TabIndex = 2
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.UseVisualStyleBackColor = False
        Me.cmdImprimir.Visible = False
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        Me.cmdAyuda.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAyuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAyuda.Location = New System.Drawing.Point(6, 3)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.Size = New System.Drawing.Size(100, 60)
        Me.cmdAyuda.TabIndex = 0
        Me.cmdAyuda.Text = "Ayuda"
        Me.cmdAyuda.UseVisualStyleBackColor = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        Me.cmd_Salir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Location = New System.Drawing.Point(1005, 3)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(100, 60)
        Me.cmd_Salir.TabIndex = 3
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'cmdYoutube
        '
        Me.cmdYoutube.BackColor = System.Drawing.Color.White
        Me.cmdYoutube.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdYoutube.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYoutube.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYoutube.ForeColor = System.Drawing.Color.Black
        Me.cmdYoutube.Location = New System.Drawing.Point(112, 3)
        Me.cmdYoutube.Name = "cmdYoutube"
        Me.cmdYoutube.Size = New System.Drawing.Size(100, 60)
        Me.cmdYoutube.TabIndex = 1
        Me.cmdYoutube.Text = "Vídeos"
        Me.cmdYoutube.UseVisualStyleBackColor = False
        Me.cmdYoutube.Visible = False
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Location = New System.Drawing.Point(0, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(1111, 44)
        Me.fr_cabecera.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 15.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.Location = New System.Drawing.Point(6, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(400, 36)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "Entrada - Pedido"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.frEntradaOK)
        Me.Panel1.Controls.Add(Me.frDatosProducto)
        Me.Panel1.Controls.Add(Me.cmdSinPedido)
        Me.Panel1.Controls.Add(Me.frDetallesPedido)
        Me.Panel1.Controls.Add(Me.frEntrada)
        Me.Panel1.Controls.Add(Me.frPedidos)
        Me.Panel1.Controls.Add(Me.frProveedores)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtPedido)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtEntrega)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtCodProducto)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.txtNombre)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cmdCerrarPedido)
        Me.Panel1.Location = New System.Drawing.Point(0, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1111, 515)
        Me.Panel1.TabIndex = 1
        '
        'frEntradaOK
        '
        Me.frEntradaOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frEntradaOK.Controls.Add(Me.Label21)
        Me.frEntradaOK.Location = New System.Drawing.Point(798, 6)
        Me.frEntradaOK.Name = "frEntradaOK"
        Me.frEntradaOK.Size = New System.Drawing.Size(307, 50)
        Me.frEntradaOK.TabIndex = 0
        Me.frEntradaOK.Visible = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(295, 24)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "LINEA AÑADIDA AL PEDIDO"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frDatosProducto
        '
        Me.frDatosProducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.frDatosProducto.Controls.Add(Me.Label12)
        Me.frDatosProducto.Controls.Add(Me.lblNomProducto)
        Me.frDatosProducto.Controls.Add(Me.Label16)
        Me.frDatosProducto.Controls.Add(Me.lblCodBarras)
        Me.frDatosProducto.Controls.Add(Me.Label8)
        Me.frDatosProducto.Controls.Add(Me.txtCoste)
        Me.frDatosProducto.Controls.Add(Me.Label14)
        Me.frDatosProducto.Controls.Add(Me.Label26)
        Me.frDatosProducto.Controls.Add(Me.txtPrecio)
        Me.frDatosProducto.Controls.Add(Me.Label27)
        Me.frDatosProducto.Controls.Add(Me.Label29)
        Me.frDatosProducto.Controls.Add(Me.txtBeneficio)
        Me.frDatosProducto.Controls.Add(Me.Label23)
        Me.frDatosProducto.Controls.Add(Me.Label5)
        Me.frDatosProducto.Controls.Add(Me.txtObservaciones)
        Me.frDatosProducto.Controls.Add(Me.cmdAceptar)
        Me.frDatosProducto.Controls.Add(Me.Panel6)
        Me.frDatosProducto.Location = New System.Drawing.Point(798, 6)
        Me.frDatosProducto.Name = "frDatosProducto"
        Me.frDatosProducto.Size = New System.Drawing.Size(307, 503)
        Me.frDatosProducto.TabIndex = 1
        Me.frDatosProducto.Visible = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Producto"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomProducto
        '
        Me.lblNomProducto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomProducto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblNomProducto.Location = New System.Drawing.Point(110, 6)
        Me.lblNomProducto.Name = "lblNomProducto"
        Me.lblNomProducto.Size = New System.Drawing.Size(191, 40)
        Me.lblNomProducto.TabIndex = 1
        Me.lblNomProducto.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 20)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Cód. barras"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCodBarras
        '
        Me.lblCodBarras.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodBarras.Location = New System.Drawing.Point(110, 50)
        Me.lblCodBarras.Name = "lblCodBarras"
        Me.lblCodBarras.Size = New System.Drawing.Size(191, 20)
        Me.lblCodBarras.TabIndex = 3
        Me.lblCodBarras.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 22)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Coste"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCoste
        '
        Me.txtCoste.BackColor = System.Drawing.Color.White
        Me.txtCoste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCoste.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Location = New System.Drawing.Point(110, 84)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Size = New System.Drawing.Size(90, 22)
        Me.txtCoste.TabIndex = 2
        Me.txtCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(204, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 22)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "€"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 114)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(98, 22)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Precio venta"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPrecio
        '
        Me.txtPrecio.BackColor = System.Drawing.Color.White
        Me.txtPrecio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrecio.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecio.Location = New System.Drawing.Point(110, 114)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(90, 22)
        Me.txtPrecio.TabIndex = 3
        Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(204, 114)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 22)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "€"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(6, 144)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(98, 22)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "Beneficio"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBeneficio
        '
        Me.txtBeneficio.BackColor = System.Drawing.Color.White
        Me.txtBeneficio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBeneficio.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeneficio.Location = New System.Drawing.Point(110, 144)
        Me.txtBeneficio.Name = "txtBeneficio"
        Me.txtBeneficio.Size = New System.Drawing.Size(90, 22)
        Me.txtBeneficio.TabIndex = 4
        Me.txtBeneficio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(204, 144)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 22)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "%"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 18)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Observaciones"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtObservaciones
        '
        Me.txtObservaciones.BackColor = System.Drawing.Color.White
        Me.txtObservaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtObservaciones.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(6, 200)
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(295, 90)
        Me.txtObservaciones.TabIndex = 5
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.Color.White
        Me.cmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAceptar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Location = New System.Drawing.Point(181, 392)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(120, 44)
        Me.cmdAceptar.TabIndex = 6
        Me.cmdAceptar.Text = "Aceptar"
        Me.cmdAceptar.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Controls.Add(Me.txtUnidades)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Location = New System.Drawing.Point(0, 330)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(307, 50)
        Me.Panel6.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 22)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Unidades"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidades
        '
        Me.txtUnidades.BackColor = System.Drawing.Color.White
        Me.txtUnidades.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnidades.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidades.Location = New System.Drawing.Point(84, 14)
        Me.txtUnidades.Name = "txtUnidades"
        Me.txtUnidades.Size = New System.Drawing.Size(60, 22)
        Me.txtUnidades.TabIndex = 1
        Me.txtUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(160, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 18)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Total"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(160, 24)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(100, 22)
        Me.lblTotal.TabIndex = 3
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(262, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 22)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "€"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSinPedido
        '
        Me.cmdSinPedido.BackColor = System.Drawing.Color.White
        Me.cmdSinPedido.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdSinPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSinPedido.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSinPedido.Location = New System.Drawing.Point(798, 6)
        Me.cmdSinPedido.Name = "cmdSinPedido"
        Me.cmdSinPedido.Size = New System.Drawing.Size(307, 50)
        Me.cmdSinPedido.TabIndex = 2
        Me.cmdSinPedido.Text = "Entrada sin pedido"
        Me.cmdSinPedido.UseVisualStyleBackColor = False
        '
        'frEntrada
        '
        Me.frEntrada.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.frEntrada.Controls.Add(Me.Label9)
        Me.frEntrada.Controls.Add(Me.Label7)
        Me.frEntrada.Controls.Add(Me.gridEntrada)
        Me.frEntrada.Location = New System.Drawing.Point(312, 172)
        Me.frEntrada.Name = "frEntrada"
        Me.frEntrada.Size = New System.Drawing.Size(480, 337)
        Me.frEntrada.TabIndex = 4
        Me.frEntrada.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(220, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Entrada de mercancía"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(230, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(244, 20)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Pulse una línea para eliminarla"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gridEntrada
        '
        Me.gridEntrada.AllowUserToAddRows = False
        Me.gridEntrada.AllowUserToDeleteRows = False
        Me.gridEntrada.AllowUserToResizeRows = False
        Me.gridEntrada.BackgroundColor = System.Drawing.Color.White
        Me.gridEntrada.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridEntrada.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridEntrada.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridEntrada.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codBarrasEntrada, Me.codProductoEntrada, Me.nombreEntrada, Me.cantEntrada, Me.costeUnitarioEntrada, Me.precioEntrada, Me.observacionEntrada})
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.gridEntrada.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridEntrada.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridEntrada.Location = New System.Drawing.Point(3, 28)
        Me.gridEntrada.MultiSelect = False
        Me.gridEntrada.Name = "gridEntrada"
        Me.gridEntrada.ReadOnly = True
        Me.gridEntrada.RowHeadersVisible = False
        Me.gridEntrada.RowTemplate.Height = 21
        Me.gridEntrada.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridEntrada.Size = New System.Drawing.Size(474, 306)
        Me.gridEntrada.TabIndex = 2
        '
        'codBarrasEntrada
        '
        Me.codBarrasEntrada.HeaderText = "Cód. barras"
        Me.codBarrasEntrada.Name = "CODBARRAS"
        Me.codBarrasEntrada.ReadOnly = True
        Me.codBarrasEntrada.Width = 90
        '
        'codProductoEntrada
        '
        Me.codProductoEntrada.HeaderText = "Código"
        Me.codProductoEntrada.Name = "Codigo"
        Me.codProductoEntrada.ReadOnly = True
        Me.codProductoEntrada.Visible = False
        '
        'nombreEntrada
        '
        Me.nombreEntrada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.nombreEntrada.HeaderText = "Producto"
        Me.nombreEntrada.Name = "NOMBRE"
        Me.nombreEntrada.ReadOnly = True
        '
        'cantEntrada
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cantEntrada.DefaultCellStyle = DataGridViewCellStyle3
        Me.cantEntrada.HeaderText = "Uds"
        Me.cantEntrada.Name = "UNIDADES"
        Me.cantEntrada.ReadOnly = True
        Me.cantEntrada.Width = 50
        '
        'costeUnitarioEntrada
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.costeUnitarioEntrada.DefaultCellStyle = DataGridViewCellStyle4
        Me.costeUnitarioEntrada.HeaderText = "Coste ud."
        Me.costeUnitarioEntrada.Name = "PRECIO COMPRA"
        Me.costeUnitarioEntrada.ReadOnly = True
        Me.costeUnitarioEntrada.Width = 70
        '
        'precioEntrada
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        Me.precioEntrada.DefaultCellStyle = DataGridViewCellStyle5
        Me.precioEntrada.HeaderText = "Total"
        Me.precioEntrada.Name = "TOTAL COMPRA"
        Me.precioEntrada.ReadOnly = True
        Me.precioEntrada.Width = 70
        '
        'observacionEntrada
        '
        Me.observacionEntrada.HeaderText = "Observaciones"
        Me.observacionEntrada.Name = "OBSERVACIONES"
        Me.observacionEntrada.ReadOnly = True
        Me.observacionEntrada.Width = 90
        '
        'frDetallesPedido
        '
        Me.frDetallesPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.frDetallesPedido.Controls.Add(Me.Label6)
        Me.frDetallesPedido.Controls.Add(Me.Label2)
        Me.frDetallesPedido.Controls.Add(Me.gridDetallesPedido)
        Me.frDetallesPedido.Location = New System.Drawing.Point(312, 6)
        Me.frDetallesPedido.Name = "frDetallesPedido"
        Me.frDetallesPedido.Size = New System.Drawing.Size(480, 160)
        Me.frDetallesPedido.TabIndex = 3
        Me.frDetallesPedido.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Líneas del pedido"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(162, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(312, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridDetallesPedido
        '
        Me.gridDetallesPedido.AllowUserToAddRows = False
        Me.gridDetallesPedido.AllowUserToDeleteRows = False
        Me.gridDetallesPedido.AllowUserToResizeRows = False
        Me.gridDetallesPedido.AutoGenerateColumns = True
        Me.gridDetallesPedido.BackgroundColor = System.Drawing.Color.White
        Me.gridDetallesPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridDetallesPedido.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.gridDetallesPedido.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridDetallesPedido.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridDetallesPedido.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridDetallesPedido.Location = New System.Drawing.Point(3, 28)
        Me.gridDetallesPedido.MultiSelect = False
        Me.gridDetallesPedido.Name = "gridDetallesPedido"
        Me.gridDetallesPedido.ReadOnly = True
        Me.gridDetallesPedido.RowHeadersVisible = False
        Me.gridDetallesPedido.RowTemplate.Height = 21
        Me.gridDetallesPedido.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridDetallesPedido.Size = New System.Drawing.Size(474, 129)
        Me.gridDetallesPedido.TabIndex = 2
        '
        'codigo_producto
        '
        Me.codigo_producto.HeaderText = "Código"
        Me.codigo_producto.Name = "codigo_producto"
        Me.codigo_producto.ReadOnly = True
        Me.codigo_producto.Visible = False
        '
        'codProducto
        '
        Me.codProducto.HeaderText = "Cód. barras"
        Me.codProducto.Name = "codProducto"
        Me.codProducto.ReadOnly = True
        '
        'nomprod_pedido
        '
        Me.nomprod_pedido.HeaderText = "Producto"
        Me.nomprod_pedido.Name = "nomprod_pedido"
        Me.nomprod_pedido.ReadOnly = True
        '
        'Cant
        '
        Me.Cant.HeaderText = "Uds"
        Me.Cant.Name = "Cant"
        Me.Cant.ReadOnly = True
        '
        'Stock
        '
        Me.Stock.HeaderText = "Stock"
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        '
        'costeUnitario
        '
        Me.costeUnitario.HeaderText = "Coste ud."
        Me.costeUnitario.Name = "costeUnitario"
        Me.costeUnitario.ReadOnly = True
        '
        'costeTotal
        '
        Me.costeTotal.HeaderText = "Coste total"
        Me.costeTotal.Name = "costeTotal"
        Me.costeTotal.ReadOnly = True
        '
        'Precio
        '
        Me.Precio.HeaderText = "Precio"
        Me.Precio.Name = "Precio"
        Me.Precio.ReadOnly = True
        '
        'Impuesto
        '
        Me.Impuesto.HeaderText = "Impuesto"
        Me.Impuesto.Name = "Impuesto"
        Me.Impuesto.ReadOnly = True
        '
        'tipoImpuesto
        '
        Me.tipoImpuesto.HeaderText = "Tipo"
        Me.tipoImpuesto.Name = "tipoImpuesto"
        Me.tipoImpuesto.ReadOnly = True
        Me.tipoImpuesto.Visible = False
        '
        'frPedidos
        '
        Me.frPedidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.frPedidos.Controls.Add(Me.frInfoPedido)
        Me.frPedidos.Controls.Add(Me.Label24)
        Me.frPedidos.Controls.Add(Me.PictureBox2)
        Me.frPedidos.Controls.Add(Me.Label18)
        Me.frPedidos.Controls.Add(Me.gridPedidos)
        Me.frPedidos.Location = New System.Drawing.Point(312, 6)
        Me.frPedidos.Name = "frPedidos"
        Me.frPedidos.Size = New System.Drawing.Size(480, 503)
        Me.frPedidos.TabIndex = 5
        '
        'frInfoPedido
        '
        Me.frInfoPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.frInfoPedido.Controls.Add(Me.Label19)
        Me.frInfoPedido.Controls.Add(Me.lblNumPedido)
        Me.frInfoPedido.Controls.Add(Me.Label22)
        Me.frInfoPedido.Controls.Add(Me.lblFecha)
        Me.frInfoPedido.Controls.Add(Me.Label25)
        Me.frInfoPedido.Controls.Add(Me.lblImporte)
        Me.frInfoPedido.Controls.Add(Me.Button1)
        Me.frInfoPedido.Controls.Add(Me.Button2)
        Me.frInfoPedido.Location = New System.Drawing.Point(0, 0)
        Me.frInfoPedido.Name = "frInfoPedido"
        Me.frInfoPedido.Size = New System.Drawing.Size(480, 503)
        Me.frInfoPedido.TabIndex = 0
        Me.frInfoPedido.Visible = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(16, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 22)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Pedido"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumPedido
        '
        Me.lblNumPedido.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumPedido.Location = New System.Drawing.Point(120, 12)
        Me.lblNumPedido.Name = "lblNumPedido"
        Me.lblNumPedido.Size = New System.Drawing.Size(200, 22)
        Me.lblNumPedido.TabIndex = 1
        Me.lblNumPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 22)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Fecha"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFecha
        '
        Me.lblFecha.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(120, 40)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(200, 22)
        Me.lblFecha.TabIndex = 3
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 68)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 22)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Importe"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblImporte
        '
        Me.lblImporte.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporte.Location = New System.Drawing.Point(120, 68)
        Me.lblImporte.Name = "lblImporte"
        Me.lblImporte.Size = New System.Drawing.Size(200, 22)
        Me.lblImporte.TabIndex = 5
        Me.lblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(16, 108)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 36)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Cambiar de pedido"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(324, 451)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 36)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Ver detalles"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(6, 4)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(260, 20)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Pedidos pendientes de recibir"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(330, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(348, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 20)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Sin reserva"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridPedidos
        '
        Me.gridPedidos.AllowUserToAddRows = False
        Me.gridPedidos.AllowUserToDeleteRows = False
        Me.gridPedidos.AllowUserToResizeRows = False
        Me.gridPedidos.AutoGenerateColumns = True
        Me.gridPedidos.BackgroundColor = System.Drawing.Color.White
        Me.gridPedidos.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridPedidos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.gridPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridPedidos.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridPedidos.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridPedidos.Location = New System.Drawing.Point(3, 28)
        Me.gridPedidos.MultiSelect = False
        Me.gridPedidos.Name = "gridPedidos"
        Me.gridPedidos.ReadOnly = True
        Me.gridPedidos.RowHeadersVisible = False
        Me.gridPedidos.RowTemplate.Height = 21
        Me.gridPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridPedidos.Size = New System.Drawing.Size(474, 472)
        Me.gridPedidos.TabIndex = 4
        '
        'ver
        '
        Me.ver.HeaderText = "Ver"
        Me.ver.Name = "ver"
        Me.ver.ReadOnly = True
        '
        'Pedido
        '
        Me.Pedido.HeaderText = "Pedido"
        Me.Pedido.Name = "Pedido"
        Me.Pedido.ReadOnly = True
        '
        'Fecha
        '
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        '
        'Proveedor
        '
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.ReadOnly = True
        '
        'Importe
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        Me.Importe.DefaultCellStyle = DataGridViewCellStyle8
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        '
        'codProveedor
        '
        Me.codProveedor.HeaderText = "Cód. proveedor"
        Me.codProveedor.Name = "codProveedor"
        Me.codProveedor.ReadOnly = True
        Me.codProveedor.Visible = False
        '
        'numEntradaPedido
        '
        Me.numEntradaPedido.HeaderText = "Nº entrada"
        Me.numEntradaPedido.Name = "numEntradaPedido"
        Me.numEntradaPedido.ReadOnly = True
        Me.numEntradaPedido.Visible = False
        '
        'numGastoEntrada
        '
        Me.numGastoEntrada.HeaderText = "Nº gasto"
        Me.numGastoEntrada.Name = "numGastoEntrada"
        Me.numGastoEntrada.ReadOnly = True
        Me.numGastoEntrada.Visible = False
        '
        'frProveedores
        '
        Me.frProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.frProveedores.Controls.Add(Me.frInfoSeleccion)
        Me.frProveedores.Controls.Add(Me.Label3)
        Me.frProveedores.Controls.Add(Me.picBuscaProveedor)
        Me.frProveedores.Controls.Add(Me.picNuevoProveedor)
        Me.frProveedores.Controls.Add(Me.panelProveedor)
        Me.frProveedores.Location = New System.Drawing.Point(6, 6)
        Me.frProveedores.Name = "frProveedores"
        Me.frProveedores.Size = New System.Drawing.Size(300, 160)
        Me.frProveedores.TabIndex = 6
        '
        'frInfoSeleccion
        '
        Me.frInfoSeleccion.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.frInfoSeleccion.Controls.Add(Me.Label20)
        Me.frInfoSeleccion.Controls.Add(Me.lblNomProveedor)
        Me.frInfoSeleccion.Location = New System.Drawing.Point(0, 0)
        Me.frInfoSeleccion.Name = "frInfoSeleccion"
        Me.frInfoSeleccion.Size = New System.Drawing.Size(300, 160)
        Me.frInfoSeleccion.TabIndex = 0
        Me.frInfoSeleccion.Visible = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(288, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Proveedor seleccionado"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomProveedor
        '
        Me.lblNomProveedor.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblNomProveedor.Location = New System.Drawing.Point(6, 32)
        Me.lblNomProveedor.Name = "lblNomProveedor"
        Me.lblNomProveedor.Size = New System.Drawing.Size(288, 40)
        Me.lblNomProveedor.TabIndex = 1
        Me.lblNomProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 22)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Proveedor"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picBuscaProveedor
        '
        Me.picBuscaProveedor.BackColor = System.Drawing.Color.White
        Me.picBuscaProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBuscaProveedor.Location = New System.Drawing.Point(240, 4)
        Me.picBuscaProveedor.Name = "picBuscaProveedor"
        Me.picBuscaProveedor.Size = New System.Drawing.Size(22, 22)
        Me.picBuscaProveedor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBuscaProveedor.TabIndex = 2
        Me.picBuscaProveedor.TabStop = False
        '
        'picNuevoProveedor
        '
        Me.picNuevoProveedor.BackColor = System.Drawing.Color.White
        Me.picNuevoProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNuevoProveedor.Location = New System.Drawing.Point(270, 4)
        Me.picNuevoProveedor.Name = "picNuevoProveedor"
        Me.picNuevoProveedor.Size = New System.Drawing.Size(22, 22)
        Me.picNuevoProveedor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNuevoProveedor.TabIndex = 3
        Me.picNuevoProveedor.TabStop = False
        '
        'panelProveedor
        '
        Me.panelProveedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.panelProveedor.ColorActivado = True
        Me.panelProveedor.ColorPanel_1 = System.Drawing.Color.Transparent
        Me.panelProveedor.ColorPanel_2 = System.Drawing.Color.Transparent
        Me.panelProveedor.ColorPanel_3 = System.Drawing.Color.Transparent
        Me.panelProveedor.ColorVisible = False
        Me.panelProveedor.FlechaDerVisible = True
        Me.panelProveedor.FlechaIzqVisible = True
        Me.panelProveedor.Location = New System.Drawing.Point(6, 30)
        Me.panelProveedor.MovimientoActivado = True
        Me.panelProveedor.MovimientoVisible = True
        Me.panelProveedor.Name = "panelProveedor"
        Me.panelProveedor.NumColumnasPanelInterno = 3
        Me.panelProveedor.NumFilasPanelInterno = 2
        Me.panelProveedor.Size = New System.Drawing.Size(288, 124)
        Me.panelProveedor.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 22)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Nº pedido"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPedido
        '
        Me.txtPedido.BackColor = System.Drawing.Color.White
        Me.txtPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPedido.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedido.Location = New System.Drawing.Point(112, 176)
        Me.txtPedido.Name = "txtPedido"
        Me.txtPedido.Size = New System.Drawing.Size(194, 22)
        Me.txtPedido.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 22)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Albarán"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEntrega
        '
        Me.txtEntrega.BackColor = System.Drawing.Color.White
        Me.txtEntrega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEntrega.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntrega.Location = New System.Drawing.Point(112, 204)
        Me.txtEntrega.Name = "txtEntrega"
        Me.txtEntrega.Size = New System.Drawing.Size(194, 22)
        Me.txtEntrega.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 22)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Código"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodProducto
        '
        Me.txtCodProducto.BackColor = System.Drawing.Color.White
        Me.txtCodProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCodProducto.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodProducto.Location = New System.Drawing.Point(112, 232)
        Me.txtCodProducto.Name = "txtCodProducto"
        Me.txtCodProducto.Size = New System.Drawing.Size(168, 22)
        Me.txtCodProducto.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(284, 233)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 260)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 22)
        Me.Label28.TabIndex = 14
        Me.Label28.Text = "Nombre"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNombre
        '
        Me.txtNombre.BackColor = System.Drawing.Color.White
        Me.txtNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNombre.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(112, 260)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(168, 22)
        Me.txtNombre.TabIndex = 15
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(284, 261)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 288)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(300, 20)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Pulse Intro para buscar el producto en el pedido"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCerrarPedido
        '
        Me.cmdCerrarPedido.BackColor = System.Drawing.Color.White
        Me.cmdCerrarPedido.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdCerrarPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCerrarPedido.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCerrarPedido.Location = New System.Drawing.Point(6, 449)
        Me.cmdCerrarPedido.Name = "cmdCerrarPedido"
        Me.cmdCerrarPedido.Size = New System.Drawing.Size(300, 60)
        Me.cmdCerrarPedido.TabIndex = 18
        Me.cmdCerrarPedido.Text = "Cerrar pedido"
        Me.cmdCerrarPedido.UseVisualStyleBackColor = False
        Me.cmdCerrarPedido.Visible = False
        '
        'tmrBajaDatosProd
        '
        Me.tmrBajaDatosProd.Interval = 20
        '
        'tmrSubeDetallesPedido
        '
        Me.tmrSubeDetallesPedido.Interval = 10
        '
        'tmrResaltoProveedor
        '
        Me.tmrResaltoProveedor.Interval = 100
        '
        'tmrPanelPedidos
        '
        Me.tmrPanelPedidos.Interval = 10
        '
        'frmEntradaPedido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1111, 635)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.fr_botones)
        Me.Controls.Add(Me.fr_cabecera)
        Me.MinimumSize = New System.Drawing.Size(1127, 674)
        Me.Name = "frmEntradaPedido"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entrada de pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.fr_botones.ResumeLayout(False)
        Me.fr_cabecera.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.frEntradaOK.ResumeLayout(False)
        Me.frDatosProducto.ResumeLayout(False)
        Me.frDatosProducto.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.frEntrada.ResumeLayout(False)
        CType(Me.gridEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frDetallesPedido.ResumeLayout(False)
        CType(Me.gridDetallesPedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frPedidos.ResumeLayout(False)
        Me.frInfoPedido.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frProveedores.ResumeLayout(False)
        Me.frInfoSeleccion.ResumeLayout(False)
        CType(Me.picBuscaProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNuevoProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
