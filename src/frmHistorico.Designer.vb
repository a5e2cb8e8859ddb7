Partial Class frmHistorico
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmdAyuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.lblSubTitulo = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.frEstadoPedido = New System.Windows.Forms.Panel()
        Me.lblNomProvDetalles = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gridPedido = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTotalPedido = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotalEntrega = New System.Windows.Forms.TextBox()
        Me.cmdImprimir = New System.Windows.Forms.Button()
        Me.cmdCerrarDetalles = New System.Windows.Forms.Button()
        Me.frProveedores = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblNomProveedor = New System.Windows.Forms.Label()
        Me.picBuscaProveedor = New System.Windows.Forms.PictureBox()
        Me.picNuevoProveedor = New System.Windows.Forms.PictureBox()
        Me.panelProveedor = New PanelTactil.PanelTactil()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gridHistorico = New System.Windows.Forms.DataGridView()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Entrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ver = New System.Windows.Forms.DataGridViewImageColumn()
        Me.enviar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.frDatos = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblFecha = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblImporte = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblProveedor = New System.Windows.Forms.Label()
        Me.cmdVer = New System.Windows.Forms.Button()
        Me.frAcciones = New System.Windows.Forms.GroupBox()
        Me.cmdEnviar = New System.Windows.Forms.Button()
        Me.cmdImprimirPedido = New System.Windows.Forms.Button()
        Me.cmdEntrada = New System.Windows.Forms.Button()
        Me.cmdModificar = New System.Windows.Forms.Button()
        Me.cmdEliminar = New System.Windows.Forms.Button()
        Me.tmrDetalles = New System.Windows.Forms.Timer(Me.components)
        Me.fr_botones.SuspendLayout()
        Me.fr_cabecera.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.frEstadoPedido.SuspendLayout()
        CType(Me.gridPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frProveedores.SuspendLayout()
        CType(Me.picBuscaProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNuevoProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frDatos.SuspendLayout()
        Me.frAcciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.cmdAyuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(0, 596)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(1111, 72)
        Me.fr_botones.TabIndex = 206
        '
        'cmdAyuda
        '
        Me.cmdAyuda.BackColor = System.Drawing.Color.White
        Me.cmdAyuda.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAyuda.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAyuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAyuda.Location = New System.Drawing.Point(6, 6)
        Me.cmdAyuda.Name = "cmdAyuda"
        Me.cmdAyuda.Size = New System.Drawing.Size(100, 60)
        Me.cmdAyuda.TabIndex = 226
        Me.cmdAyuda.Text = "Ayuda"
        Me.cmdAyuda.UseVisualStyleBackColor = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        Me.cmd_Salir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(1005, 6)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(100, 60)
        Me.cmd_Salir.TabIndex = 224
        Me.cmd_Salir.Text = "Salir"
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Controls.Add(Me.lblSubTitulo)
        Me.fr_cabecera.Location = New System.Drawing.Point(0, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(1111, 64)
        Me.fr_cabecera.TabIndex = 207
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 15.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(6, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(700, 32)
        Me.lblTitulo.TabIndex = 6
        Me.lblTitulo.Text = "Histórico de pedidos"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSubTitulo
        '
        Me.lblSubTitulo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSubTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSubTitulo.Location = New System.Drawing.Point(8, 38)
        Me.lblSubTitulo.Name = "lblSubTitulo"
        Me.lblSubTitulo.Size = New System.Drawing.Size(700, 20)
        Me.lblSubTitulo.TabIndex = 7
        Me.lblSubTitulo.Text = "Pedidos hechos a los proveedores entre dos fechas"
        Me.lblSubTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.frEstadoPedido)
        Me.Panel1.Controls.Add(Me.frProveedores)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dtpDesde)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dtpHasta)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.gridHistorico)
        Me.Panel1.Controls.Add(Me.frDatos)
        Me.Panel1.Controls.Add(Me.frAcciones)
        Me.Panel1.Location = New System.Drawing.Point(0, 70)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1111, 520)
        Me.Panel1.TabIndex = 521
        '
        'frEstadoPedido
        '
        Me.frEstadoPedido.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(188, Byte), Integer))
        Me.frEstadoPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.frEstadoPedido.Controls.Add(Me.lblNomProvDetalles)
        Me.frEstadoPedido.Controls.Add(Me.Label4)
        Me.frEstadoPedido.Controls.Add(Me.gridPedido)
        Me.frEstadoPedido.Controls.Add(Me.Label9)
        Me.frEstadoPedido.Controls.Add(Me.txtTotalPedido)
        Me.frEstadoPedido.Controls.Add(Me.Label5)
        Me.frEstadoPedido.Controls.Add(Me.txtTotalEntrega)
        Me.frEstadoPedido.Controls.Add(Me.cmdImprimir)
        Me.frEstadoPedido.Controls.Add(Me.cmdCerrarDetalles)
        Me.frEstadoPedido.Location = New System.Drawing.Point(505, 6)
        Me.frEstadoPedido.Name = "frEstadoPedido"
        Me.frEstadoPedido.Size = New System.Drawing.Size(600, 508)
        Me.frEstadoPedido.TabIndex = 311
        Me.frEstadoPedido.Visible = False
        '
        'lblNomProvDetalles
        '
        Me.lblNomProvDetalles.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomProvDetalles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblNomProvDetalles.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomProvDetalles.Location = New System.Drawing.Point(100, 6)
        Me.lblNomProvDetalles.Name = "lblNomProvDetalles"
        Me.lblNomProvDetalles.Size = New System.Drawing.Size(490, 22)
        Me.lblNomProvDetalles.TabIndex = 722
        Me.lblNomProvDetalles.Text = "Proveedor"
        Me.lblNomProvDetalles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(6, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 22)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Pedido de"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridPedido
        '
        Me.gridPedido.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gridPedido.AllowUserToAddRows = False
        Me.gridPedido.AllowUserToDeleteRows = False
        Me.gridPedido.AllowUserToResizeColumns = False
        Me.gridPedido.AllowUserToResizeRows = False
        Me.gridPedido.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridPedido.BackgroundColor = System.Drawing.Color.White
        Me.gridPedido.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridPedido.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridPedido.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridPedido.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridPedido.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridPedido.Location = New System.Drawing.Point(6, 34)
        Me.gridPedido.Name = "gridPedido"
        Me.gridPedido.ReadOnly = True
        Me.gridPedido.RowHeadersVisible = False
        Me.gridPedido.RowTemplate.Height = 21
        Me.gridPedido.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridPedido.Size = New System.Drawing.Size(586, 380)
        Me.gridPedido.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(6, 422)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 22)
        Me.Label9.TabIndex = 602
        Me.Label9.Text = "Total pedido"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalPedido
        '
        Me.txtTotalPedido.BackColor = System.Drawing.Color.White
        Me.txtTotalPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalPedido.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPedido.Location = New System.Drawing.Point(120, 422)
        Me.txtTotalPedido.Name = "txtTotalPedido"
        Me.txtTotalPedido.ReadOnly = True
        Me.txtTotalPedido.Size = New System.Drawing.Size(100, 22)
        Me.txtTotalPedido.TabIndex = 603
        Me.txtTotalPedido.Text = "0"
        Me.txtTotalPedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(240, 422)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 22)
        Me.Label5.TabIndex = 604
        Me.Label5.Text = "Total entregado"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalEntrega
        '
        Me.txtTotalEntrega.BackColor = System.Drawing.Color.White
        Me.txtTotalEntrega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTotalEntrega.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalEntrega.Location = New System.Drawing.Point(364, 422)
        Me.txtTotalEntrega.Name = "txtTotalEntrega"
        Me.txtTotalEntrega.ReadOnly = True
        Me.txtTotalEntrega.Size = New System.Drawing.Size(100, 22)
        Me.txtTotalEntrega.TabIndex = 605
        Me.txtTotalEntrega.Text = "0"
        Me.txtTotalEntrega.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdImprimir
        '
        Me.cmdImprimir.BackColor = System.Drawing.Color.White
        Me.cmdImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImprimir.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdImprimir.Location = New System.Drawing.Point(6, 454)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(120, 46)
        Me.cmdImprimir.TabIndex = 606
        Me.cmdImprimir.Text = "Imprimir"
        Me.cmdImprimir.UseVisualStyleBackColor = False
        '
        'cmdCerrarDetalles
        '
        Me.cmdCerrarDetalles.BackColor = System.Drawing.Color.White
        Me.cmdCerrarDetalles.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdCerrarDetalles.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCerrarDetalles.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCerrarDetalles.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCerrarDetalles.Location = New System.Drawing.Point(472, 454)
        Me.cmdCerrarDetalles.Name = "cmdCerrarDetalles"
        Me.cmdCerrarDetalles.Size = New System.Drawing.Size(120, 46)
        Me.cmdCerrarDetalles.TabIndex = 607
        Me.cmdCerrarDetalles.Text = "Cerrar"
        Me.cmdCerrarDetalles.UseVisualStyleBackColor = False
        '
        'frProveedores
        '
        Me.frProveedores.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.frProveedores.Controls.Add(Me.Label24)
        Me.frProveedores.Controls.Add(Me.lblNomProveedor)
        Me.frProveedores.Controls.Add(Me.picBuscaProveedor)
        Me.frProveedores.Controls.Add(Me.picNuevoProveedor)
        Me.frProveedores.Controls.Add(Me.panelProveedor)
        Me.frProveedores.Location = New System.Drawing.Point(6, 6)
        Me.frProveedores.Name = "frProveedores"
        Me.frProveedores.Size = New System.Drawing.Size(300, 350)
        Me.frProveedores.TabIndex = 20
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(6, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 14)
        Me.Label24.TabIndex = 651
        Me.Label24.Text = "Proveedor"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNomProveedor
        '
        Me.lblNomProveedor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblNomProveedor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNomProveedor.Location = New System.Drawing.Point(66, 5)
        Me.lblNomProveedor.Name = "lblNomProveedor"
        Me.lblNomProveedor.Size = New System.Drawing.Size(162, 21)
        Me.lblNomProveedor.TabIndex = 721
        Me.lblNomProveedor.Text = "TODOS LOS PROVEEDORES"
        Me.lblNomProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picBuscaProveedor
        '
        Me.picBuscaProveedor.BackColor = System.Drawing.Color.White
        Me.picBuscaProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBuscaProveedor.Location = New System.Drawing.Point(234, 7)
        Me.picBuscaProveedor.Name = "picBuscaProveedor"
        Me.picBuscaProveedor.Size = New System.Drawing.Size(19, 19)
        Me.picBuscaProveedor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBuscaProveedor.TabIndex = 360
        Me.picBuscaProveedor.TabStop = False
        '
        'picNuevoProveedor
        '
        Me.picNuevoProveedor.BackColor = System.Drawing.Color.White
        Me.picNuevoProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNuevoProveedor.Location = New System.Drawing.Point(269, 7)
        Me.picNuevoProveedor.Name = "picNuevoProveedor"
        Me.picNuevoProveedor.Size = New System.Drawing.Size(20, 19)
        Me.picNuevoProveedor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNuevoProveedor.TabIndex = 361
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
        Me.panelProveedor.Location = New System.Drawing.Point(6, 35)
        Me.panelProveedor.MovimientoActivado = True
        Me.panelProveedor.MovimientoVisible = True
        Me.panelProveedor.Name = "panelProveedor"
        Me.panelProveedor.NumColumnasPanelInterno = 3
        Me.panelProveedor.NumFilasPanelInterno = 3
        Me.panelProveedor.Size = New System.Drawing.Size(288, 305)
        Me.panelProveedor.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(6, 366)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 18)
        Me.Label1.TabIndex = 175
        Me.Label1.Text = "Desde"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpDesde
        '
        Me.dtpDesde.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDesde.Location = New System.Drawing.Point(52, 364)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(100, 20)
        Me.dtpDesde.TabIndex = 177
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(158, 366)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 18)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Hasta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpHasta
        '
        Me.dtpHasta.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHasta.Location = New System.Drawing.Point(202, 364)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(100, 20)
        Me.dtpHasta.TabIndex = 178
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(6, 392)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(296, 36)
        Me.Button1.TabIndex = 179
        Me.Button1.Text = "Buscar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'gridHistorico
        '
        Me.gridHistorico.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gridHistorico.AllowUserToAddRows = False
        Me.gridHistorico.AllowUserToDeleteRows = False
        Me.gridHistorico.AllowUserToResizeColumns = False
        Me.gridHistorico.AllowUserToResizeRows = False
        Me.gridHistorico.AutoGenerateColumns = False
        Me.gridHistorico.BackgroundColor = System.Drawing.Color.White
        Me.gridHistorico.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridHistorico.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gridHistorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridHistorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Fecha, Me.Pedido, Me.proveedor, Me.codProveedor, Me.Importe, Me.Estado, Me.Entrega, Me.Ver, Me.enviar})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridHistorico.DefaultCellStyle = DataGridViewCellStyle4
        Me.gridHistorico.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridHistorico.Location = New System.Drawing.Point(312, 6)
        Me.gridHistorico.MultiSelect = False
        Me.gridHistorico.Name = "gridHistorico"
        Me.gridHistorico.ReadOnly = True
        Me.gridHistorico.RowHeadersVisible = False
        Me.gridHistorico.RowTemplate.Height = 21
        Me.gridHistorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridHistorico.Size = New System.Drawing.Size(793, 300)
        Me.gridHistorico.TabIndex = 180
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle5.Format = "dd/MM/yyyy"
        Me.Fecha.DefaultCellStyle = DataGridViewCellStyle5
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 80
        '
        'Pedido
        '
        Me.Pedido.DataPropertyName = "Pedido"
        Me.Pedido.HeaderText = "Pedido"
        Me.Pedido.Name = "Pedido"
        Me.Pedido.ReadOnly = True
        Me.Pedido.Width = 60
        '
        'proveedor
        '
        Me.proveedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.proveedor.DataPropertyName = "Proveedor"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.proveedor.DefaultCellStyle = DataGridViewCellStyle6
        Me.proveedor.HeaderText = "Proveedor"
        Me.proveedor.Name = "proveedor"
        Me.proveedor.ReadOnly = True
        '
        'codProveedor
        '
        Me.codProveedor.DataPropertyName = "codProveedor"
        Me.codProveedor.HeaderText = "codProveedor"
        Me.codProveedor.Name = "codProveedor"
        Me.codProveedor.ReadOnly = True
        Me.codProveedor.Visible = False
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "Importe"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Importe.DefaultCellStyle = DataGridViewCellStyle7
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 80
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "Estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 80
        '
        'Entrega
        '
        Me.Entrega.DataPropertyName = "Entrega"
        DataGridViewCellStyle8.Format = "dd/MM/yyyy"
        Me.Entrega.DefaultCellStyle = DataGridViewCellStyle8
        Me.Entrega.HeaderText = "Entrega"
        Me.Entrega.Name = "Entrega"
        Me.Entrega.ReadOnly = True
        Me.Entrega.Width = 80
        '
        'Ver
        '
        Me.Ver.HeaderText = "Ver"
        Me.Ver.Name = "Ver"
        Me.Ver.ReadOnly = True
        Me.Ver.Width = 40
        '
        'enviar
        '
        Me.enviar.HeaderText = "Enviar"
        Me.enviar.Name = "enviar"
        Me.enviar.ReadOnly = True
        Me.enviar.Width = 50
        '
        'frDatos
        '
        Me.frDatos.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.frDatos.Controls.Add(Me.Label12)
        Me.frDatos.Controls.Add(Me.Label3)
        Me.frDatos.Controls.Add(Me.lblNumero)
        Me.frDatos.Controls.Add(Me.Label6)
        Me.frDatos.Controls.Add(Me.lblFecha)
        Me.frDatos.Controls.Add(Me.Label7)
        Me.frDatos.Controls.Add(Me.lblImporte)
        Me.frDatos.Controls.Add(Me.Label8)
        Me.frDatos.Controls.Add(Me.lblProveedor)
        Me.frDatos.Controls.Add(Me.cmdVer)
        Me.frDatos.Location = New System.Drawing.Point(312, 312)
        Me.frDatos.Name = "frDatos"
        Me.frDatos.Size = New System.Drawing.Size(396, 202)
        Me.frDatos.TabIndex = 181
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(6, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(250, 22)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Pedido seleccionado"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(12, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Número:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumero
        '
        Me.lblNumero.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNumero.Location = New System.Drawing.Point(96, 32)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(290, 16)
        Me.lblNumero.TabIndex = 8
        Me.lblNumero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(12, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Fecha:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFecha
        '
        Me.lblFecha.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFecha.Location = New System.Drawing.Point(96, 54)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(290, 16)
        Me.lblFecha.TabIndex = 10
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(12, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Importe:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblImporte
        '
        Me.lblImporte.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporte.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblImporte.Location = New System.Drawing.Point(96, 76)
        Me.lblImporte.Name = "lblImporte"
        Me.lblImporte.Size = New System.Drawing.Size(290, 16)
        Me.lblImporte.TabIndex = 12
        Me.lblImporte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(12, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Proveedor:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProveedor
        '
        Me.lblProveedor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProveedor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(1, Byte), Integer))
        Me.lblProveedor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblProveedor.Location = New System.Drawing.Point(96, 98)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(290, 16)
        Me.lblProveedor.TabIndex = 14
        Me.lblProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdVer
        '
        Me.cmdVer.BackColor = System.Drawing.Color.White
        Me.cmdVer.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdVer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdVer.Location = New System.Drawing.Point(12, 130)
        Me.cmdVer.Name = "cmdVer"
        Me.cmdVer.Size = New System.Drawing.Size(120, 60)
        Me.cmdVer.TabIndex = 15
        Me.cmdVer.Text = "Ver pedido"
        Me.cmdVer.UseVisualStyleBackColor = False
        '
        'frAcciones
        '
        Me.frAcciones.Controls.Add(Me.cmdEnviar)
        Me.frAcciones.Controls.Add(Me.cmdImprimirPedido)
        Me.frAcciones.Controls.Add(Me.cmdEntrada)
        Me.frAcciones.Controls.Add(Me.cmdModificar)
        Me.frAcciones.Controls.Add(Me.cmdEliminar)
        Me.frAcciones.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frAcciones.Location = New System.Drawing.Point(714, 312)
        Me.frAcciones.Name = "frAcciones"
        Me.frAcciones.Size = New System.Drawing.Size(391, 202)
        Me.frAcciones.TabIndex = 182
        Me.frAcciones.TabStop = False
        Me.frAcciones.Text = "Acciones"
        '
        'cmdEnviar
        '
        Me.cmdEnviar.BackColor = System.Drawing.Color.White
        Me.cmdEnviar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEnviar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnviar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEnviar.Location = New System.Drawing.Point(10, 22)
        Me.cmdEnviar.Name = "cmdEnviar"
        Me.cmdEnviar.Size = New System.Drawing.Size(120, 60)
        Me.cmdEnviar.TabIndex = 227
        Me.cmdEnviar.Text = "Enviar"
        Me.cmdEnviar.UseVisualStyleBackColor = False
        '
        'cmdImprimirPedido
        '
        Me.cmdImprimirPedido.BackColor = System.Drawing.Color.White
        Me.cmdImprimirPedido.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdImprimirPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImprimirPedido.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimirPedido.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdImprimirPedido.Location = New System.Drawing.Point(136, 22)
        Me.cmdImprimirPedido.Name = "cmdImprimirPedido"
        Me.cmdImprimirPedido.Size = New System.Drawing.Size(120, 60)
        Me.cmdImprimirPedido.TabIndex = 228
        Me.cmdImprimirPedido.Text = "Imprimir"
        Me.cmdImprimirPedido.UseVisualStyleBackColor = False
        '
        'cmdEntrada
        '
        Me.cmdEntrada.BackColor = System.Drawing.Color.White
        Me.cmdEntrada.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEntrada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEntrada.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEntrada.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEntrada.Location = New System.Drawing.Point(262, 22)
        Me.cmdEntrada.Name = "cmdEntrada"
        Me.cmdEntrada.Size = New System.Drawing.Size(120, 60)
        Me.cmdEntrada.TabIndex = 229
        Me.cmdEntrada.Text = "Entrada"
        Me.cmdEntrada.UseVisualStyleBackColor = False
        '
        'cmdModificar
        '
        Me.cmdModificar.BackColor = System.Drawing.Color.White
        Me.cmdModificar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdModificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdModificar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModificar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdModificar.Location = New System.Drawing.Point(10, 90)
        Me.cmdModificar.Name = "cmdModificar"
        Me.cmdModificar.Size = New System.Drawing.Size(120, 60)
        Me.cmdModificar.TabIndex = 230
        Me.cmdModificar.Text = "Modificar"
        Me.cmdModificar.UseVisualStyleBackColor = False
        '
        'cmdEliminar
        '
        Me.cmdEliminar.BackColor = System.Drawing.Color.White
        Me.cmdEliminar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdEliminar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEliminar.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEliminar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdEliminar.Location = New System.Drawing.Point(136, 90)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.Size = New System.Drawing.Size(120, 60)
        Me.cmdEliminar.TabIndex = 231
        Me.cmdEliminar.Text = "Eliminar"
        Me.cmdEliminar.UseVisualStyleBackColor = False
        '
        'tmrDetalles
        '
        Me.tmrDetalles.Interval = 10
        '
        'frmHistorico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1111, 670)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.fr_botones)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Name = "frmHistorico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Histórico de pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.fr_botones.ResumeLayout(False)
        Me.fr_cabecera.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.frEstadoPedido.ResumeLayout(False)
        Me.frEstadoPedido.PerformLayout()
        CType(Me.gridPedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frProveedores.ResumeLayout(False)
        CType(Me.picBuscaProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNuevoProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frDatos.ResumeLayout(False)
        Me.frAcciones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents fr_botones As System.Windows.Forms.Panel
    Friend WithEvents cmdAyuda As System.Windows.Forms.Button
    Friend WithEvents cmd_Salir As System.Windows.Forms.Button
    Friend WithEvents fr_cabecera As System.Windows.Forms.Panel
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents frProveedores As System.Windows.Forms.Panel
    Friend WithEvents panelProveedor As PanelTactil.PanelTactil
    Friend WithEvents picBuscaProveedor As System.Windows.Forms.PictureBox
    Friend WithEvents picNuevoProveedor As System.Windows.Forms.PictureBox
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNomProveedor As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents gridHistorico As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents frEstadoPedido As System.Windows.Forms.Panel
    Friend WithEvents lblNomProvDetalles As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gridPedido As System.Windows.Forms.DataGridView
    Friend WithEvents cmdImprimir As System.Windows.Forms.Button
    Friend WithEvents txtTotalPedido As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTotalEntrega As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdCerrarDetalles As System.Windows.Forms.Button
    Friend WithEvents tmrDetalles As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents frDatos As System.Windows.Forms.Panel
    Friend WithEvents cmdVer As System.Windows.Forms.Button
    Friend WithEvents frAcciones As System.Windows.Forms.GroupBox
    Friend WithEvents cmdEnviar As System.Windows.Forms.Button
    Friend WithEvents cmdEntrada As System.Windows.Forms.Button
    Friend WithEvents cmdImprimirPedido As System.Windows.Forms.Button
    Friend WithEvents cmdEliminar As System.Windows.Forms.Button
    Friend WithEvents cmdModificar As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSubTitulo As System.Windows.Forms.Label
    Friend WithEvents lblProveedor As System.Windows.Forms.Label
    Friend WithEvents lblImporte As System.Windows.Forms.Label
    Friend WithEvents lblFecha As System.Windows.Forms.Label
    Friend WithEvents lblNumero As System.Windows.Forms.Label
    Friend WithEvents Fecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents proveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Estado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Entrega As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ver As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents enviar As System.Windows.Forms.DataGridViewImageColumn
End Class
