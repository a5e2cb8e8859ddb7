Partial Public Class frmPedidos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmdEliminarPedido = New System.Windows.Forms.Button()
        Me.cmdNuevoPedido = New System.Windows.Forms.Button()
        Me.cmdGrabarPedido = New System.Windows.Forms.Button()
        Me.cmdCancelarPedido = New System.Windows.Forms.Button()
        Me.cmdImprimir = New System.Windows.Forms.Button()
        Me.cmdEnviar = New System.Windows.Forms.Button()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.cmdYoutube = New System.Windows.Forms.Button()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtImpuesto = New System.Windows.Forms.TextBox()
        Me.frFinPedido = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNeto = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.frDatosProducto = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblUltPedido = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblUltCoste = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblStockActual = New System.Windows.Forms.Label()
        Me.lblFechaUltPedido = New System.Windows.Forms.Label()
        Me.lblNomProducto = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtUnidades = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmdPedir = New System.Windows.Forms.Button()
        Me.txtCoste = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gridOtrosProveedores = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.frDetallesPedido = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gridPedido = New System.Windows.Forms.DataGridView()
        Me.codigo_producto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomprod_pedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Impuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblNumPedido = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.frProductos = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.txtBuscaNombre = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtBuscaCodigo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.gridProductos = New System.Windows.Forms.DataGridView()
        Me.Nombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.coste = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ult_Pedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Stock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codprod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codprov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomprov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codigoExtra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codHijo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tipoImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblNomProveedor = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.frProveedores = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.panelProveedor = New PanelTactil.PanelTactil()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.picBuscaProveedor = New System.Windows.Forms.PictureBox()
        Me.picNuevoProveedor = New System.Windows.Forms.PictureBox()
        Me.fr_botones.SuspendLayout()
        Me.fr_cabecera.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.frFinPedido.SuspendLayout()
        Me.frDatosProducto.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.gridOtrosProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frDetallesPedido.SuspendLayout()
        CType(Me.gridPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frProductos.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frProveedores.SuspendLayout()
        CType(Me.picBuscaProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNuevoProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.cmdEliminarPedido)
        Me.fr_botones.Controls.Add(Me.cmdNuevoPedido)
        Me.fr_botones.Controls.Add(Me.cmdGrabarPedido)
        Me.fr_botones.Controls.Add(Me.cmdCancelarPedido)
        Me.fr_botones.Controls.Add(Me.cmdImprimir)
        Me.fr_botones.Controls.Add(Me.cmdEnviar)
        Me.fr_botones.Controls.Add(Me.cmdAyuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Controls.Add(Me.cmdYoutube)
        Me.fr_botones.Location = New System.Drawing.Point(0, 0)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(1108, 72)
        Me.fr_botones.TabIndex = 206
        '
        'cmdEliminarPedido
        '
        Me.cmdEliminarPedido.BackColor = System.Drawing.Color.White
        Me.cmdEliminarPedido.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEliminarPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEliminarPedido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEliminarPedido.Image = CType(resources.GetObject("cmdEliminarPedido.Image"), System.Drawing.Image)
        Me.cmdEliminarPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdEliminarPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEliminarPedido.Location = New System.Drawing.Point(524, 6)
        Me.cmdEliminarPedido.Name = "cmdEliminarPedido"
        Me.cmdEliminarPedido.Size = New System.Drawing.Size(90, 60)
        Me.cmdEliminarPedido.TabIndex = 232
        Me.cmdEliminarPedido.Text = "Eliminar"
        Me.cmdEliminarPedido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdEliminarPedido.UseVisualStyleBackColor = False
        Me.cmdEliminarPedido.Visible = False
        '
        'cmdNuevoPedido
        '
        Me.cmdNuevoPedido.BackColor = System.Drawing.Color.White
        Me.cmdNuevoPedido.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdNuevoPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNuevoPedido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevoPedido.Image = CType(resources.GetObject("cmdNuevoPedido.Image"), System.Drawing.Image)
        Me.cmdNuevoPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNuevoPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdNuevoPedido.Location = New System.Drawing.Point(619, 6)
        Me.cmdNuevoPedido.Name = "cmdNuevoPedido"
        Me.cmdNuevoPedido.Size = New System.Drawing.Size(100, 60)
        Me.cmdNuevoPedido.TabIndex = 231
        Me.cmdNuevoPedido.Text = "Nuevo"
        Me.cmdNuevoPedido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdNuevoPedido.UseVisualStyleBackColor = False
        Me.cmdNuevoPedido.Visible = False
        '
        'cmdGrabarPedido
        '
        Me.cmdGrabarPedido.BackColor = System.Drawing.Color.White
        Me.cmdGrabarPedido.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdGrabarPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGrabarPedido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrabarPedido.Image = CType(resources.GetObject("cmdGrabarPedido.Image"), System.Drawing.Image)
        Me.cmdGrabarPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdGrabarPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdGrabarPedido.Location = New System.Drawing.Point(722, 6)
        Me.cmdGrabarPedido.Name = "cmdGrabarPedido"
        Me.cmdGrabarPedido.Size = New System.Drawing.Size(92, 60)
        Me.cmdGrabarPedido.TabIndex = 230
        Me.cmdGrabarPedido.Text = "Grabar"
        Me.cmdGrabarPedido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdGrabarPedido.UseVisualStyleBackColor = False
        Me.cmdGrabarPedido.Visible = False
        '
        'cmdCancelarPedido
        '
        Me.cmdCancelarPedido.BackColor = System.Drawing.Color.White
        Me.cmdCancelarPedido.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdCancelarPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancelarPedido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelarPedido.Image = CType(resources.GetObject("cmdCancelarPedido.Image"), System.Drawing.Image)
        Me.cmdCancelarPedido.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancelarPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancelarPedido.Location = New System.Drawing.Point(820, 6)
        Me.cmdCancelarPedido.Name = "cmdCancelarPedido"
        Me.cmdCancelarPedido.Size = New System.Drawing.Size(104, 60)
        Me.cmdCancelarPedido.TabIndex = 229
        Me.cmdCancelarPedido.Text = "Cancelar"
        Me.cmdCancelarPedido.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCancelarPedido.UseVisualStyleBackColor = False
        Me.cmdCancelarPedido.Visible = False
        '
        'cmdImprimir
        '
        Me.cmdImprimir.BackColor = System.Drawing.Color.White
        Me.cmdImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImprimir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimir.Image = CType(resources.GetObject("cmdImprimir.Image"), System.Drawing.Image)
        Me.cmdImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdImprimir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdImprimir.Location = New System.Drawing.Point(924, 11)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(84, 57)
        Me.cmdImprimir.TabIndex = 228
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdImprimir.UseVisualStyleBackColor = False
        Me.cmdImprimir.Visible = False
        '
        'cmdEnviar
        '
        Me.cmdEnviar.BackColor = System.Drawing.Color.White
        Me.cmdEnviar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEnviar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnviar.Image = CType(resources.GetObject("cmdEnviar.Image"), System.Drawing.Image)
        Me.cmdEnviar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdEnviar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEnviar.Location = New System.Drawing.Point(998, 11)
        Me.cmdEnviar.Name = "cmdEnviar"
        Me.cmdEnviar.Size = New System.Drawing.Size(100, 57)
        Me.cmdEnviar.TabIndex = 227
        Me.cmdEnviar.Text = "Enviar"
        Me.cmdEnviar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdEnviar.UseVisualStyleBackColor = False
        Me.cmdEnviar.Visible = False
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        Me.cmdAyuda.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAyuda.Image = CType(resources.GetObject("cmdAyuda.Image"), System.Drawing.Image)
        Me.cmdAyuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAyuda.Location = New System.Drawing.Point(420, 3)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.Size = New System.Drawing.Size(100, 60)
        Me.cmdAyuda.TabIndex = 226
        Me.cmdAyuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAyuda.UseVisualStyleBackColor = False
        Me.cmdAyuda.Visible = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        Me.cmd_Salir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(1005, 3)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(100, 60)
        Me.cmd_Salir.TabIndex = 224
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'cmdYoutube
        '
        Me.cmdYoutube.BackColor = System.Drawing.Color.White
        Me.cmdYoutube.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdYoutube.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYoutube.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYoutube.ForeColor = System.Drawing.Color.Black
        Me.cmdYoutube.Image = CType(resources.GetObject("cmdYoutube.Image"), System.Drawing.Image)
        Me.cmdYoutube.Location = New System.Drawing.Point(844, 6)
        Me.cmdYoutube.Name = "cmdYoutube"
        Me.cmdYoutube.Size = New System.Drawing.Size(62, 54)
        Me.cmdYoutube.TabIndex = 225
        Me.cmdYoutube.UseVisualStyleBackColor = False
        Me.cmdYoutube.Visible = False
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Location = New System.Drawing.Point(0, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(64, 64)
        Me.fr_cabecera.TabIndex = 207
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 15.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(6, 12)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(47, 40)
        Me.lblTitulo.TabIndex = 6
        Me.lblTitulo.Text = "Pedidos"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txtImpuesto)
        Me.Panel1.Controls.Add(Me.frFinPedido)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtNeto)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.frDatosProducto)
        Me.Panel1.Controls.Add(Me.txtTotal)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.frDetallesPedido)
        Me.Panel1.Controls.Add(Me.frProductos)
        Me.Panel1.Controls.Add(Me.frProveedores)
        Me.Panel1.Location = New System.Drawing.Point(274, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(894, 615)
        Me.Panel1.TabIndex = 521
        '
        'txtImpuesto
        '
        Me.txtImpuesto.BackColor = System.Drawing.Color.White
        Me.txtImpuesto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtImpuesto.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpuesto.Location = New System.Drawing.Point(-546, -125)
        Me.txtImpuesto.Name = "txtImpuesto"
        Me.txtImpuesto.ReadOnly = True
        Me.txtImpuesto.Size = New System.Drawing.Size(105, 22)
        Me.txtImpuesto.TabIndex = 622
        Me.txtImpuesto.Text = "0"
        Me.txtImpuesto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtImpuesto.Visible = False
        '
        'frFinPedido
        '
        Me.frFinPedido.BackColor = System.Drawing.Color.Maroon
        Me.frFinPedido.Controls.Add(Me.Label20)
        Me.frFinPedido.Controls.Add(Me.Label19)
        Me.frFinPedido.Controls.Add(Me.Label18)
        Me.frFinPedido.Controls.Add(Me.Label17)
        Me.frFinPedido.Location = New System.Drawing.Point(83, 438)
        Me.frFinPedido.Name = "frFinPedido"
        Me.frFinPedido.Size = New System.Drawing.Size(156, 151)
        Me.frFinPedido.TabIndex = 621
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(13, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(122, 17)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Cierre de Pedido"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(14, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(121, 13)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "F8 Agrupar Pedido"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(24, 55)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 13)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "F9 Grabar Pedido"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(24, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 15)
        Me.Label17.TabIndex = 98
        Me.Label17.Text = "F12 Cancelar Pedido"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(142, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 23)
        Me.Label9.TabIndex = 602
        Me.Label9.Text = "Impuesto"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Visible = False
        '
        'txtNeto
        '
        Me.txtNeto.BackColor = System.Drawing.Color.White
        Me.txtNeto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNeto.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNeto.Location = New System.Drawing.Point(164, 4)
        Me.txtNeto.Name = "txtNeto"
        Me.txtNeto.ReadOnly = True
        Me.txtNeto.Size = New System.Drawing.Size(80, 22)
        Me.txtNeto.TabIndex = 603
        Me.txtNeto.Text = "0"
        Me.txtNeto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNeto.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(17, 401)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(213, 19)
        Me.Label7.TabIndex = 604
        Me.Label7.Text = "NETO Sin Impuesto"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Visible = False
        '
        'frDatosProducto
        '
        Me.frDatosProducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frDatosProducto.Controls.Add(Me.GroupBox1)
        Me.frDatosProducto.Controls.Add(Me.lblNomProducto)
        Me.frDatosProducto.Controls.Add(Me.Label4)
        Me.frDatosProducto.Controls.Add(Me.Panel6)
        Me.frDatosProducto.Controls.Add(Me.cmdPedir)
        Me.frDatosProducto.Controls.Add(Me.txtCoste)
        Me.frDatosProducto.Controls.Add(Me.Label8)
        Me.frDatosProducto.Controls.Add(Me.gridOtrosProveedores)
        Me.frDatosProducto.Location = New System.Drawing.Point(0, 0)
        Me.frDatosProducto.Name = "frDatosProducto"
        Me.frDatosProducto.Size = New System.Drawing.Size(304, 280)
        Me.frDatosProducto.TabIndex = 520
        Me.frDatosProducto.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lblUltPedido)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lblUltCoste)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblStockActual)
        Me.GroupBox1.Controls.Add(Me.lblFechaUltPedido)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 97)
        Me.GroupBox1.TabIndex = 723
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Último pedido"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(19, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 14)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Fecha:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUltPedido
        '
        Me.lblUltPedido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUltPedido.Location = New System.Drawing.Point(118, 50)
        Me.lblUltPedido.Name = "lblUltPedido"
        Me.lblUltPedido.Size = New System.Drawing.Size(170, 16)
        Me.lblUltPedido.TabIndex = 9
        Me.lblUltPedido.Text = "€"
        Me.lblUltPedido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(19, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 14)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Últ Pedido"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUltCoste
        '
        Me.lblUltCoste.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltCoste.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUltCoste.Location = New System.Drawing.Point(118, 35)
        Me.lblUltCoste.Name = "lblUltCoste"
        Me.lblUltCoste.Size = New System.Drawing.Size(169, 15)
        Me.lblUltCoste.TabIndex = 8
        Me.lblUltCoste.Text = "€"
        Me.lblUltCoste.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(19, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Stock:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStockActual
        '
        Me.lblStockActual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStockActual.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStockActual.Location = New System.Drawing.Point(118, 70)
        Me.lblStockActual.Name = "lblStockActual"
        Me.lblStockActual.Size = New System.Drawing.Size(170, 19)
        Me.lblStockActual.TabIndex = 11
        Me.lblStockActual.Text = ""
        Me.lblStockActual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFechaUltPedido
        '
        Me.lblFechaUltPedido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaUltPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFechaUltPedido.Location = New System.Drawing.Point(118, 20)
        Me.lblFechaUltPedido.Name = "lblFechaUltPedido"
        Me.lblFechaUltPedido.Size = New System.Drawing.Size(170, 15)
        Me.lblFechaUltPedido.TabIndex = 10
        Me.lblFechaUltPedido.Text = "Sin Pedido"
        Me.lblFechaUltPedido.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNomProducto
        '
        Me.lblNomProducto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomProducto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblNomProducto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomProducto.Location = New System.Drawing.Point(90, 3)
        Me.lblNomProducto.Name = "lblNomProducto"
        Me.lblNomProducto.Size = New System.Drawing.Size(210, 28)
        Me.lblNomProducto.TabIndex = 722
        Me.lblNomProducto.Text = "ASPIRINA"
        Me.lblNomProducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(13, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 24)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Producto"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.txtUnidades)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Location = New System.Drawing.Point(5, 185)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(219, 39)
        Me.Panel6.TabIndex = 121
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTotal.Location = New System.Drawing.Point(107, 7)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(101, 23)
        Me.lblTotal.TabIndex = 622
        Me.lblTotal.Text = "€"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(15, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 19)
        Me.Label15.TabIndex = 614
        Me.Label15.Text = "Total:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnidades
        '
        Me.txtUnidades.BackColor = System.Drawing.Color.White
        Me.txtUnidades.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnidades.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidades.Location = New System.Drawing.Point(66, 76)
        Me.txtUnidades.Name = "txtUnidades"
        Me.txtUnidades.Size = New System.Drawing.Size(29, 22)
        Me.txtUnidades.TabIndex = 604
        Me.txtUnidades.Text = "0"
        Me.txtUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(115, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 23)
        Me.Label13.TabIndex = 603
        Me.Label13.Text = "Unidades"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdPedir
        '
        Me.cmdPedir.BackColor = System.Drawing.Color.White
        Me.cmdPedir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdPedir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPedir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPedir.Image = CType(resources.GetObject("cmdPedir.Image"), System.Drawing.Image)
        Me.cmdPedir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPedir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdPedir.Location = New System.Drawing.Point(230, 195)
        Me.cmdPedir.Name = "cmdPedir"
        Me.cmdPedir.Size = New System.Drawing.Size(62, 29)
        Me.cmdPedir.TabIndex = 625
        Me.cmdPedir.Text = "Pedir"
        Me.cmdPedir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPedir.UseVisualStyleBackColor = False
        Me.cmdPedir.Visible = False
        '
        'txtCoste
        '
        Me.txtCoste.BackColor = System.Drawing.Color.White
        Me.txtCoste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCoste.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Location = New System.Drawing.Point(164, 132)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Size = New System.Drawing.Size(72, 22)
        Me.txtCoste.TabIndex = 605
        Me.txtCoste.Text = "0"
        Me.txtCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(91, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 37)
        Me.Label8.TabIndex = 601
        Me.Label8.Text = "Coste:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gridOtrosProveedores
        '
        Me.gridOtrosProveedores.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gridOtrosProveedores.AllowUserToAddRows = False
        Me.gridOtrosProveedores.AllowUserToDeleteRows = False
        Me.gridOtrosProveedores.AllowUserToResizeColumns = False
        Me.gridOtrosProveedores.AllowUserToResizeRows = False
        Me.gridOtrosProveedores.BackgroundColor = System.Drawing.Color.White
        Me.gridOtrosProveedores.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridOtrosProveedores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridOtrosProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridOtrosProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridOtrosProveedores.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridOtrosProveedores.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridOtrosProveedores.Location = New System.Drawing.Point(1, 228)
        Me.gridOtrosProveedores.Name = "gridOtrosProveedores"
        Me.gridOtrosProveedores.ReadOnly = True
        Me.gridOtrosProveedores.RowHeadersVisible = False
        Me.gridOtrosProveedores.RowTemplate.Height = 21
        Me.gridOtrosProveedores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridOtrosProveedores.Size = New System.Drawing.Size(292, 49)
        Me.gridOtrosProveedores.TabIndex = 591
        Me.gridOtrosProveedores.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Proveedor"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Prov."
        Me.DataGridViewTextBoxColumn2.Name = "nomprov"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Coste"
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Coste"
        Me.DataGridViewTextBoxColumn3.Name = "costeprov"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.White
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(3, 298)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(76, 22)
        Me.txtTotal.TabIndex = 590
        Me.txtTotal.Text = " 0"
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTotal.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(7, 342)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(186, 19)
        Me.Label2.TabIndex = 591
        Me.Label2.Text = "Total"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'frDetallesPedido
        '
        Me.frDetallesPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.frDetallesPedido.Controls.Add(Me.Label16)
        Me.frDetallesPedido.Controls.Add(Me.Label6)
        Me.frDetallesPedido.Controls.Add(Me.gridPedido)
        Me.frDetallesPedido.Controls.Add(Me.lblNumPedido)
        Me.frDetallesPedido.Controls.Add(Me.Label1)
        Me.frDetallesPedido.Location = New System.Drawing.Point(311, 12)
        Me.frDetallesPedido.Name = "frDetallesPedido"
        Me.frDetallesPedido.Size = New System.Drawing.Size(303, 520)
        Me.frDetallesPedido.TabIndex = 311
        Me.frDetallesPedido.Visible = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(110, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 18)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "12/08/2012"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(13, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 14)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "Fecha:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridPedido
        '
        Me.gridPedido.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gridPedido.AllowUserToAddRows = False
        Me.gridPedido.AllowUserToDeleteRows = False
        Me.gridPedido.AllowUserToResizeColumns = False
        Me.gridPedido.AllowUserToResizeRows = False
        Me.gridPedido.BackgroundColor = System.Drawing.Color.White
        Me.gridPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridPedido.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gridPedido.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridPedido.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.codigo_producto, Me.nomprod_pedido, Me.Cant, Me.Importe, Me.Impuesto})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridPedido.DefaultCellStyle = DataGridViewCellStyle4
        Me.gridPedido.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridPedido.Location = New System.Drawing.Point(1, 29)
        Me.gridPedido.Name = "gridPedido"
        Me.gridPedido.ReadOnly = True
        Me.gridPedido.RowHeadersVisible = False
        Me.gridPedido.RowTemplate.Height = 21
        Me.gridPedido.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridPedido.Size = New System.Drawing.Size(298, 465)
        Me.gridPedido.TabIndex = 2
        '
        'codigo_producto
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.codigo_producto.DefaultCellStyle = DataGridViewCellStyle5
        Me.codigo_producto.HeaderText = "Código"
        Me.codigo_producto.Name = "Código"
        Me.codigo_producto.ReadOnly = True
        Me.codigo_producto.Visible = False
        '
        'nomprod_pedido
        '
        Me.nomprod_pedido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.nomprod_pedido.DataPropertyName = "nombre"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.nomprod_pedido.DefaultCellStyle = DataGridViewCellStyle6
        Me.nomprod_pedido.HeaderText = "Pedido"
        Me.nomprod_pedido.Name = "Producto"
        Me.nomprod_pedido.ReadOnly = True
        '
        'Cant
        '
        Me.Cant.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Cant.DefaultCellStyle = DataGridViewCellStyle7
        Me.Cant.FillWeight = 60.0!
        Me.Cant.HeaderText = "Uds"
        Me.Cant.Name = "Cant"
        Me.Cant.ReadOnly = True
        '
        'Importe
        '
        Me.Importe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Importe.DefaultCellStyle = DataGridViewCellStyle8
        Me.Importe.FillWeight = 60.0!
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        '
        'Impuesto
        '
        Me.Impuesto.HeaderText = "Impuesto"
        Me.Impuesto.Name = "Impuesto"
        Me.Impuesto.ReadOnly = True
        Me.Impuesto.Visible = False
        '
        'lblNumPedido
        '
        Me.lblNumPedido.AutoSize = True
        Me.lblNumPedido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNumPedido.Location = New System.Drawing.Point(0, 0)
        Me.lblNumPedido.Name = "lblNumPedido"
        Me.lblNumPedido.Size = New System.Drawing.Size(101, 13)
        Me.lblNumPedido.TabIndex = 0
        Me.lblNumPedido.Text = "Sin Pedido"
        Me.lblNumPedido.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Detalles"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frProductos
        '
        Me.frProductos.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.frProductos.Controls.Add(Me.Panel7)
        Me.frProductos.Controls.Add(Me.gridProductos)
        Me.frProductos.Controls.Add(Me.lblNomProveedor)
        Me.frProductos.Controls.Add(Me.Label24)
        Me.frProductos.Location = New System.Drawing.Point(620, 6)
        Me.frProductos.Name = "frProductos"
        Me.frProductos.Size = New System.Drawing.Size(270, 350)
        Me.frProductos.TabIndex = 6
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.Controls.Add(Me.txtBuscaNombre)
        Me.Panel7.Controls.Add(Me.PictureBox1)
        Me.Panel7.Controls.Add(Me.txtBuscaCodigo)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label14)
        Me.Panel7.Location = New System.Drawing.Point(2, 187)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(265, 156)
        Me.Panel7.TabIndex = 26
        '
        'txtBuscaNombre
        '
        Me.txtBuscaNombre.BackColor = System.Drawing.Color.White
        Me.txtBuscaNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBuscaNombre.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaNombre.ForeColor = System.Drawing.Color.Black
        Me.txtBuscaNombre.Location = New System.Drawing.Point(32, 67)
        Me.txtBuscaNombre.Name = "txtBuscaNombre"
        Me.txtBuscaNombre.Size = New System.Drawing.Size(212, 22)
        Me.txtBuscaNombre.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(128, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(17, 18)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'txtBuscaCodigo
        '
        Me.txtBuscaCodigo.BackColor = System.Drawing.Color.White
        Me.txtBuscaCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBuscaCodigo.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscaCodigo.ForeColor = System.Drawing.Color.Black
        Me.txtBuscaCodigo.Location = New System.Drawing.Point(32, 14)
        Me.txtBuscaCodigo.Name = "txtBuscaCodigo"
        Me.txtBuscaCodigo.Size = New System.Drawing.Size(93, 22)
        Me.txtBuscaCodigo.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 27)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "1"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(8, 71)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 16)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "2"
        '
        'gridProductos
        '
        Me.gridProductos.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gridProductos.AllowUserToAddRows = False
        Me.gridProductos.AllowUserToDeleteRows = False
        Me.gridProductos.AllowUserToResizeColumns = False
        Me.gridProductos.AllowUserToResizeRows = False
        Me.gridProductos.BackgroundColor = System.Drawing.Color.White
        Me.gridProductos.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridProductos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.gridProductos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridProductos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nombre, Me.coste, Me.ult_Pedido, Me.Stock, Me.CodigoCliente, Me.codprod, Me.codprov, Me.nomprov, Me.codigoExtra, Me.codHijo, Me.tipoImpuesto})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridProductos.DefaultCellStyle = DataGridViewCellStyle10
        Me.gridProductos.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridProductos.Location = New System.Drawing.Point(0, 32)
        Me.gridProductos.Name = "gridProductos"
        Me.gridProductos.ReadOnly = True
        Me.gridProductos.RowHeadersVisible = False
        Me.gridProductos.RowTemplate.Height = 21
        Me.gridProductos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridProductos.Size = New System.Drawing.Size(266, 148)
        Me.gridProductos.TabIndex = 822
        '
        'Nombre
        '
        Me.Nombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Nombre.DataPropertyName = "Descripcion"
        Me.Nombre.HeaderText = "Pedido"
        Me.Nombre.Name = "Descripcion"
        Me.Nombre.ReadOnly = True
        '
        'coste
        '
        Me.coste.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.coste.DataPropertyName = "costeRef"
        Me.coste.FillWeight = 60.0!
        Me.coste.HeaderText = "Coste"
        Me.coste.Name = "costeRef"
        Me.coste.ReadOnly = True
        '
        'ult_Pedido
        '
        Me.ult_Pedido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ult_Pedido.FillWeight = 60.0!
        Me.ult_Pedido.HeaderText = "Últ Pedido"
        Me.ult_Pedido.Name = "ult_Pedido"
        Me.ult_Pedido.ReadOnly = True
        '
        'Stock
        '
        Me.Stock.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Stock.DataPropertyName = "Stock"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Stock.DefaultCellStyle = DataGridViewCellStyle11
        Me.Stock.FillWeight = 60.0!
        Me.Stock.HeaderText = "Stock"
        Me.Stock.Name = "Stock"
        Me.Stock.ReadOnly = True
        '
        'CodigoCliente
        '
        Me.CodigoCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.CodigoCliente.DataPropertyName = "COD_MAQUINA"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CodigoCliente.DefaultCellStyle = DataGridViewCellStyle12
        Me.CodigoCliente.FillWeight = 60.0!
        Me.CodigoCliente.HeaderText = "Código Evlaria"
        Me.CodigoCliente.Name = "IdCliente"
        Me.CodigoCliente.ReadOnly = True
        Me.CodigoCliente.Visible = False
        '
        'codprod
        '
        Me.codprod.DataPropertyName = "idArticulo"
        Me.codprod.HeaderText = "Id Producto"
        Me.codprod.Name = "idArticulo"
        Me.codprod.ReadOnly = True
        Me.codprod.Visible = False
        '
        'codprov
        '
        Me.codprov.DataPropertyName = "Id_Proveedor"
        Me.codprov.HeaderText = "Id_Proveedor"
        Me.codprov.Name = "Id_Proveedor"
        Me.codprov.ReadOnly = True
        Me.codprov.Visible = False
        '
        'nomprov
        '
        Me.nomprov.DataPropertyName = "Proveedor"
        Me.nomprov.HeaderText = "Proveedor"
        Me.nomprov.Name = "Proveedor"
        Me.nomprov.ReadOnly = True
        Me.nomprov.Visible = False
        '
        'codigoExtra
        '
        Me.codigoExtra.DataPropertyName = "Codigo"
        Me.codigoExtra.HeaderText = "Codigo Extra"
        Me.codigoExtra.Name = "Codigo Extra"
        Me.codigoExtra.ReadOnly = True
        Me.codigoExtra.Visible = False
        '
        'codHijo
        '
        Me.codHijo.DataPropertyName = "producto_hijo"
        Me.codHijo.HeaderText = "producto_hijo"
        Me.codHijo.Name = "producto_hijo"
        Me.codHijo.ReadOnly = True
        Me.codHijo.Visible = False
        '
        'tipoImpuesto
        '
        Me.tipoImpuesto.DataPropertyName = "Impuesto"
        Me.tipoImpuesto.HeaderText = "Tipo"
        Me.tipoImpuesto.Name = "Tipo"
        Me.tipoImpuesto.ReadOnly = True
        Me.tipoImpuesto.Visible = False
        '
        'lblNomProveedor
        '
        Me.lblNomProveedor.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblNomProveedor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomProveedor.Location = New System.Drawing.Point(97, 5)
        Me.lblNomProveedor.Name = "lblNomProveedor"
        Me.lblNomProveedor.Size = New System.Drawing.Size(160, 21)
        Me.lblNomProveedor.TabIndex = 721
        Me.lblNomProveedor.Text = "Proveedor"
        Me.lblNomProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(12, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 14)
        Me.Label24.TabIndex = 651
        Me.Label24.Text = "Proveedor"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frProveedores
        '
        Me.frProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.frProveedores.Controls.Add(Me.Label22)
        Me.frProveedores.Controls.Add(Me.Label21)
        Me.frProveedores.Controls.Add(Me.panelProveedor)
        Me.frProveedores.Controls.Add(Me.Label3)
        Me.frProveedores.Controls.Add(Me.picBuscaProveedor)
        Me.frProveedores.Controls.Add(Me.picNuevoProveedor)
        Me.frProveedores.Location = New System.Drawing.Point(6, 8)
        Me.frProveedores.Name = "frProveedores"
        Me.frProveedores.Size = New System.Drawing.Size(300, 350)
        Me.frProveedores.TabIndex = 20
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(196, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 14)
        Me.Label22.TabIndex = 391
        Me.Label22.Text = "Buscar"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(259, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 13)
        Me.Label21.TabIndex = 392
        Me.Label21.Text = "Nuevo"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.panelProveedor.Location = New System.Drawing.Point(37, 35)
        Me.panelProveedor.MovimientoActivado = True
        Me.panelProveedor.MovimientoVisible = True
        Me.panelProveedor.Name = "panelProveedor"
        Me.panelProveedor.NumColumnasPanelInterno = 4
        Me.panelProveedor.NumFilasPanelInterno = 2
        Me.panelProveedor.Size = New System.Drawing.Size(228, 190)
        Me.panelProveedor.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(-5, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 17)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Proveedor"
        '
        'picBuscaProveedor
        '
        Me.picBuscaProveedor.Image = CType(resources.GetObject("picBuscaProveedor.Image"), System.Drawing.Image)
        Me.picBuscaProveedor.Location = New System.Drawing.Point(234, 7)
        Me.picBuscaProveedor.Name = "picBuscaProveedor"
        Me.picBuscaProveedor.Size = New System.Drawing.Size(19, 19)
        Me.picBuscaProveedor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBuscaProveedor.TabIndex = 360
        Me.picBuscaProveedor.TabStop = False
        '
        'picNuevoProveedor
        '
        Me.picNuevoProveedor.Image = CType(resources.GetObject("picNuevoProveedor.Image"), System.Drawing.Image)
        Me.picNuevoProveedor.Location = New System.Drawing.Point(269, 7)
        Me.picNuevoProveedor.Name = "picNuevoProveedor"
        Me.picNuevoProveedor.Size = New System.Drawing.Size(20, 19)
        Me.picNuevoProveedor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNuevoProveedor.TabIndex = 361
        Me.picNuevoProveedor.TabStop = False
        '
        'frmPedidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1111, 635)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.fr_botones)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1127, 674)
        Me.Name = "frmPedidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.fr_botones.ResumeLayout(False)
        Me.fr_cabecera.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.frFinPedido.ResumeLayout(False)
        Me.frFinPedido.PerformLayout()
        Me.frDatosProducto.ResumeLayout(False)
        Me.frDatosProducto.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.gridOtrosProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frDetallesPedido.ResumeLayout(False)
        Me.frDetallesPedido.PerformLayout()
        CType(Me.gridPedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frProductos.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frProveedores.ResumeLayout(False)
        Me.frProveedores.PerformLayout()
        CType(Me.picBuscaProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNuevoProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
