Partial Class frmPagosPendientes
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPagosPendientes))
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.frPago = New System.Windows.Forms.Panel()
        Me.frGridPagos = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gridPagos = New System.Windows.Forms.DataGridView()
        Me.FPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BancoPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codBanco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.codFPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImportePago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numpago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPendientePago = New System.Windows.Forms.Label()
        Me.cmdNuevoPago = New System.Windows.Forms.Button()
        Me.cmdSalirPago = New System.Windows.Forms.Button()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.cbFPago = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbBancos = New System.Windows.Forms.ComboBox()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.txtImporte = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTituloPagos = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblUltPago = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gridRemesa = New System.Windows.Forms.DataGridView()
        Me.BorrarRemesa = New System.Windows.Forms.DataGridViewImageColumn()
        Me.BancoRemesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pedidoRemesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProveedorRemesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteRemesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.numpagoRemesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fecharemesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdHistorialRemesas = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotalRemesa = New System.Windows.Forms.Label()
        Me.cmdImprimir = New System.Windows.Forms.Button()
        Me.lblNumRemesa = New System.Windows.Forms.Label()
        Me.cmdNuevaRemesa = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gridHistorico = New System.Windows.Forms.DataGridView()
        Me.Pedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ver = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Entrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Neto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Impuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPagado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pagado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.parcial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fr_botones = New System.Windows.Forms.Panel()
        Me.cmd_Ayuda = New System.Windows.Forms.Button()
        Me.cmd_Salir = New System.Windows.Forms.Button()
        Me.fr_cabecera = New System.Windows.Forms.Panel()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.tmrPago = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.frPago.SuspendLayout()
        Me.frGridPagos.SuspendLayout()
        CType(Me.gridPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.gridRemesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fr_botones.SuspendLayout()
        Me.fr_cabecera.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.frPago)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.gridHistorico)
        Me.Panel1.Controls.Add(Me.dtpHasta)
        Me.Panel1.Controls.Add(Me.dtpDesde)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(3, 85)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(941, 555)
        Me.Panel1.TabIndex = 8
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button4.Location = New System.Drawing.Point(374, 401)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(222, 125)
        Me.Button4.TabIndex = 227
        Me.Button4.Tag = "17"
        Me.Button4.Text = "FRACCIONAR ULTIMO PAGO"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button4.UseVisualStyleBackColor = False
        '
        'frPago
        '
        Me.frPago.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.frPago.Controls.Add(Me.frGridPagos)
        Me.frPago.Controls.Add(Me.Panel3)
        Me.frPago.Controls.Add(Me.cmdNuevoPago)
        Me.frPago.Controls.Add(Me.cmdSalirPago)
        Me.frPago.Controls.Add(Me.cmdAceptar)
        Me.frPago.Controls.Add(Me.cbFPago)
        Me.frPago.Controls.Add(Me.Label6)
        Me.frPago.Controls.Add(Me.dtpFecha)
        Me.frPago.Controls.Add(Me.Label3)
        Me.frPago.Controls.Add(Me.cbBancos)
        Me.frPago.Controls.Add(Me.cmdCancelar)
        Me.frPago.Controls.Add(Me.txtImporte)
        Me.frPago.Controls.Add(Me.Label9)
        Me.frPago.Controls.Add(Me.lblTituloPagos)
        Me.frPago.Controls.Add(Me.Label4)
        Me.frPago.Controls.Add(Me.lblUltPago)
        Me.frPago.Location = New System.Drawing.Point(40, 33)
        Me.frPago.Name = "frPago"
        Me.frPago.Size = New System.Drawing.Size(344, 443)
        Me.frPago.TabIndex = 226
        Me.frPago.Visible = False
        '
        'frGridPagos
        '
        Me.frGridPagos.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.frGridPagos.Controls.Add(Me.Button3)
        Me.frGridPagos.Controls.Add(Me.Button2)
        Me.frGridPagos.Controls.Add(Me.Label7)
        Me.frGridPagos.Controls.Add(Me.Label5)
        Me.frGridPagos.Controls.Add(Me.gridPagos)
        Me.frGridPagos.Location = New System.Drawing.Point(9, 197)
        Me.frGridPagos.Name = "frGridPagos"
        Me.frGridPagos.Size = New System.Drawing.Size(328, 187)
        Me.frGridPagos.TabIndex = 225
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button3.Location = New System.Drawing.Point(60, 154)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(206, 25)
        Me.Button3.TabIndex = 193
        Me.Button3.Text = "NUEVO"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(60, 133)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(206, 23)
        Me.Button2.TabIndex = 192
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(9, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 191
        Me.Label7.Text = "Pagos"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(108, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 13)
        Me.Label5.TabIndex = 186
        Me.Label5.Text = "Líneas de Pagos"
        '
        'gridPagos
        '
        Me.gridPagos.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gridPagos.AllowUserToAddRows = False
        Me.gridPagos.AllowUserToDeleteRows = False
        Me.gridPagos.AllowUserToResizeColumns = False
        Me.gridPagos.AllowUserToResizeRows = False
        Me.gridPagos.BackgroundColor = System.Drawing.Color.White
        Me.gridPagos.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridPagos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridPagos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridPagos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FPago, Me.BancoPago, Me.codBanco, Me.FormaPago, Me.codFPago, Me.ImportePago, Me.numpago})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridPagos.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridPagos.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridPagos.Location = New System.Drawing.Point(6, 19)
        Me.gridPagos.Name = "gridPagos"
        Me.gridPagos.ReadOnly = True
        Me.gridPagos.RowHeadersVisible = False
        Me.gridPagos.RowTemplate.Height = 20
        Me.gridPagos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridPagos.Size = New System.Drawing.Size(260, 130)
        Me.gridPagos.TabIndex = 188
        '
        'FPago
        '
        Me.FPago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.FPago.DataPropertyName = "fechapago"
        Me.FPago.FillWeight = 50.0!
        Me.FPago.HeaderText = "Fecha"
        Me.FPago.Name = "FPago"
        Me.FPago.ReadOnly = True
        '
        'BancoPago
        '
        Me.BancoPago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.BancoPago.DataPropertyName = "bcBanco"
        Me.BancoPago.FillWeight = 50.0!
        Me.BancoPago.HeaderText = "Banco"
        Me.BancoPago.Name = "BancoPago"
        Me.BancoPago.ReadOnly = True
        '
        'codBanco
        '
        Me.codBanco.DataPropertyName = "codBanco"
        Me.codBanco.HeaderText = "codBanco"
        Me.codBanco.Name = "codBanco"
        Me.codBanco.ReadOnly = True
        Me.codBanco.Visible = False
        '
        'FormaPago
        '
        Me.FormaPago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.FormaPago.DataPropertyName = "fpp"
        Me.FormaPago.FillWeight = 50.0!
        Me.FormaPago.HeaderText = "Forma Pago"
        Me.FormaPago.Name = "FormaPago"
        Me.FormaPago.ReadOnly = True
        '
        'codFPago
        '
        Me.codFPago.DataPropertyName = "codFormaPago"
        Me.codFPago.HeaderText = "codFPago"
        Me.codFPago.Name = "codFPago"
        Me.codFPago.ReadOnly = True
        Me.codFPago.Visible = False
        '
        'ImportePago
        '
        Me.ImportePago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ImportePago.DataPropertyName = "importe"
        Me.ImportePago.HeaderText = "Importe"
        Me.ImportePago.Name = "ImportePago"
        Me.ImportePago.ReadOnly = True
        '
        'numpago
        '
        Me.numpago.DataPropertyName = "numpago"
        Me.numpago.HeaderText = "numpago"
        Me.numpago.Name = "numpago"
        Me.numpago.ReadOnly = True
        Me.numpago.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.lblPendientePago)
        Me.Panel3.Location = New System.Drawing.Point(0, 35)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(344, 34)
        Me.Panel3.TabIndex = 224
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(4, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(164, 13)
        Me.Label11.TabIndex = 176
        Me.Label11.Text = "Pendiente de Pago"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPendientePago
        '
        Me.lblPendientePago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPendientePago.ForeColor = System.Drawing.Color.Black
        Me.lblPendientePago.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPendientePago.Location = New System.Drawing.Point(171, 4)
        Me.lblPendientePago.Name = "lblPendientePago"
        Me.lblPendientePago.Size = New System.Drawing.Size(73, 25)
        Me.lblPendientePago.TabIndex = 177
        Me.lblPendientePago.Text = "0.00"
        Me.lblPendientePago.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdNuevoPago
        '
        Me.cmdNuevoPago.BackColor = System.Drawing.Color.White
        Me.cmdNuevoPago.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdNuevoPago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNuevoPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevoPago.Image = CType(resources.GetObject("cmdNuevoPago.Image"), System.Drawing.Image)
        Me.cmdNuevoPago.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdNuevoPago.Location = New System.Drawing.Point(240, 402)
        Me.cmdNuevoPago.Name = "cmdNuevoPago"
        Me.cmdNuevoPago.Size = New System.Drawing.Size(100, 38)
        Me.cmdNuevoPago.TabIndex = 223
        Me.cmdNuevoPago.Text = "NUEVO"
        Me.cmdNuevoPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuevoPago.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdNuevoPago.UseVisualStyleBackColor = False
        '
        'cmdSalirPago
        '
        Me.cmdSalirPago.BackColor = System.Drawing.Color.White
        Me.cmdSalirPago.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdSalirPago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalirPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalirPago.Image = CType(resources.GetObject("cmdSalirPago.Image"), System.Drawing.Image)
        Me.cmdSalirPago.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdSalirPago.Location = New System.Drawing.Point(272, 82)
        Me.cmdSalirPago.Name = "cmdSalirPago"
        Me.cmdSalirPago.Size = New System.Drawing.Size(60, 50)
        Me.cmdSalirPago.TabIndex = 222
        Me.cmdSalirPago.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalirPago.UseVisualStyleBackColor = False
        Me.cmdSalirPago.Visible = False
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.Color.White
        Me.cmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Image = CType(resources.GetObject("cmdAceptar.Image"), System.Drawing.Image)
        Me.cmdAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAceptar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdAceptar.Location = New System.Drawing.Point(240, 360)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(100, 38)
        Me.cmdAceptar.TabIndex = 220
        Me.cmdAceptar.Text = "ACEPTAR"
        Me.cmdAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAceptar.UseVisualStyleBackColor = False
        '
        'cbFPago
        '
        Me.cbFPago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbFPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFPago.FormattingEnabled = True
        Me.cbFPago.Location = New System.Drawing.Point(92, 119)
        Me.cbFPago.Name = "cbFPago"
        Me.cbFPago.Size = New System.Drawing.Size(231, 21)
        Me.cbFPago.TabIndex = 206
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(8, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 13)
        Me.Label6.TabIndex = 227
        Me.Label6.Text = "Forma Pago"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpFecha
        '
        Me.dtpFecha.CalendarTitleBackColor = System.Drawing.Color.LightGray
        Me.dtpFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(92, 143)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(83, 20)
        Me.dtpFecha.TabIndex = 207
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(8, 145)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "Fecha"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbBancos
        '
        Me.cbBancos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbBancos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBancos.FormattingEnabled = True
        Me.cbBancos.Location = New System.Drawing.Point(92, 95)
        Me.cbBancos.Name = "cbBancos"
        Me.cbBancos.Size = New System.Drawing.Size(231, 21)
        Me.cbBancos.TabIndex = 205
        '
        'cmdCancelar
        '
        Me.cmdCancelar.BackColor = System.Drawing.Color.White
        Me.cmdCancelar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Image = CType(resources.GetObject("cmdCancelar.Image"), System.Drawing.Image)
        Me.cmdCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancelar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdCancelar.Location = New System.Drawing.Point(240, 8)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(100, 33)
        Me.cmdCancelar.TabIndex = 225
        Me.cmdCancelar.Text = "CANCELAR"
        Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancelar.UseVisualStyleBackColor = False
        '
        'txtImporte
        '
        Me.txtImporte.BackColor = System.Drawing.Color.White
        Me.txtImporte.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtImporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporte.Location = New System.Drawing.Point(92, 169)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Size = New System.Drawing.Size(154, 13)
        Me.txtImporte.TabIndex = 185
        Me.txtImporte.Text = "0.00"
        Me.txtImporte.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(11, 168)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 184
        Me.Label9.Text = "Importe"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTituloPagos
        '
        Me.lblTituloPagos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloPagos.ForeColor = System.Drawing.Color.Black
        Me.lblTituloPagos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTituloPagos.Location = New System.Drawing.Point(136, 9)
        Me.lblTituloPagos.Name = "lblTituloPagos"
        Me.lblTituloPagos.Size = New System.Drawing.Size(100, 13)
        Me.lblTituloPagos.TabIndex = 173
        Me.lblTituloPagos.Text = "Pago"
        Me.lblTituloPagos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(12, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 182
        Me.Label4.Text = "Banco"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUltPago
        '
        Me.lblUltPago.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltPago.ForeColor = System.Drawing.Color.Black
        Me.lblUltPago.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUltPago.Location = New System.Drawing.Point(32, 189)
        Me.lblUltPago.Name = "lblUltPago"
        Me.lblUltPago.Size = New System.Drawing.Size(60, 13)
        Me.lblUltPago.TabIndex = 212
        Me.lblUltPago.Text = "Líneas:"
        Me.lblUltPago.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblUltPago.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel2.Controls.Add(Me.gridRemesa)
        Me.Panel2.Controls.Add(Me.cmdHistorialRemesas)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.lblTotalRemesa)
        Me.Panel2.Controls.Add(Me.cmdImprimir)
        Me.Panel2.Controls.Add(Me.lblNumRemesa)
        Me.Panel2.Controls.Add(Me.cmdNuevaRemesa)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(41, 195)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(876, 200)
        Me.Panel2.TabIndex = 0
        '
        'gridRemesa
        '
        Me.gridRemesa.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gridRemesa.AllowUserToAddRows = False
        Me.gridRemesa.AllowUserToDeleteRows = False
        Me.gridRemesa.AllowUserToResizeColumns = False
        Me.gridRemesa.AllowUserToResizeRows = False
        Me.gridRemesa.BackgroundColor = System.Drawing.Color.White
        Me.gridRemesa.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(230, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridRemesa.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gridRemesa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridRemesa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BorrarRemesa, Me.BancoRemesa, Me.pedidoRemesa, Me.ProveedorRemesa, Me.ImporteRemesa, Me.numpagoRemesa, Me.fecharemesa})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridRemesa.DefaultCellStyle = DataGridViewCellStyle4
        Me.gridRemesa.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridRemesa.Location = New System.Drawing.Point(1, 26)
        Me.gridRemesa.Name = "gridRemesa"
        Me.gridRemesa.ReadOnly = True
        Me.gridRemesa.RowHeadersVisible = False
        Me.gridRemesa.RowTemplate.Height = 20
        Me.gridRemesa.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridRemesa.Size = New System.Drawing.Size(744, 129)
        Me.gridRemesa.TabIndex = 265
        '
        'BorrarRemesa
        '
        Me.BorrarRemesa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.BorrarRemesa.HeaderText = "Borrar"
        Me.BorrarRemesa.Image = CType(resources.GetObject("BorrarRemesa.Image"), System.Drawing.Image)
        Me.BorrarRemesa.Name = "BorrarRemesa"
        Me.BorrarRemesa.ReadOnly = True
        Me.BorrarRemesa.Width = 30
        '
        'BancoRemesa
        '
        Me.BancoRemesa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.BancoRemesa.DataPropertyName = "bcBanco"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.BancoRemesa.DefaultCellStyle = DataGridViewCellStyle5
        Me.BancoRemesa.FillWeight = 50.0!
        Me.BancoRemesa.HeaderText = "Banco"
        Me.BancoRemesa.Name = "BancoRemesa"
        Me.BancoRemesa.ReadOnly = True
        '
        'pedidoRemesa
        '
        Me.pedidoRemesa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.pedidoRemesa.DataPropertyName = "IdPedido"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.pedidoRemesa.DefaultCellStyle = DataGridViewCellStyle6
        Me.pedidoRemesa.FillWeight = 30.0!
        Me.pedidoRemesa.HeaderText = "Pedido"
        Me.pedidoRemesa.Name = "IdPedido"
        Me.pedidoRemesa.ReadOnly = True
        '
        'ProveedorRemesa
        '
        Me.ProveedorRemesa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ProveedorRemesa.DataPropertyName = "Nombre"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ProveedorRemesa.DefaultCellStyle = DataGridViewCellStyle7
        Me.ProveedorRemesa.HeaderText = "Proveedor"
        Me.ProveedorRemesa.Name = "Nombre"
        Me.ProveedorRemesa.ReadOnly = True
        '
        'ImporteRemesa
        '
        Me.ImporteRemesa.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ImporteRemesa.DataPropertyName = "importe"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "C2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.ImporteRemesa.DefaultCellStyle = DataGridViewCellStyle8
        Me.ImporteRemesa.FillWeight = 50.0!
        Me.ImporteRemesa.HeaderText = "Importe"
        Me.ImporteRemesa.Name = "Importe"
        Me.ImporteRemesa.ReadOnly = True
        '
        'numpagoRemesa
        '
        Me.numpagoRemesa.DataPropertyName = "numpago"
        Me.numpagoRemesa.HeaderText = "numpago"
        Me.numpagoRemesa.Name = "numpagoRemesa"
        Me.numpagoRemesa.ReadOnly = True
        Me.numpagoRemesa.Visible = False
        '
        'fecharemesa
        '
        Me.fecharemesa.DataPropertyName = "fechapago"
        Me.fecharemesa.HeaderText = "fechapago"
        Me.fecharemesa.Name = "fecharemesa"
        Me.fecharemesa.ReadOnly = True
        Me.fecharemesa.Visible = False
        '
        'cmdHistorialRemesas
        '
        Me.cmdHistorialRemesas.BackColor = System.Drawing.Color.White
        Me.cmdHistorialRemesas.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdHistorialRemesas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHistorialRemesas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHistorialRemesas.Image = CType(resources.GetObject("cmdHistorialRemesas.Image"), System.Drawing.Image)
        Me.cmdHistorialRemesas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHistorialRemesas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdHistorialRemesas.Location = New System.Drawing.Point(751, 26)
        Me.cmdHistorialRemesas.Name = "cmdHistorialRemesas"
        Me.cmdHistorialRemesas.Size = New System.Drawing.Size(118, 38)
        Me.cmdHistorialRemesas.TabIndex = 249
        Me.cmdHistorialRemesas.Text = "HISTORIAL"
        Me.cmdHistorialRemesas.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdHistorialRemesas.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(486, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 266
        Me.Label12.Text = "Pagos Parciales"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalRemesa
        '
        Me.lblTotalRemesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalRemesa.ForeColor = System.Drawing.Color.Black
        Me.lblTotalRemesa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTotalRemesa.Location = New System.Drawing.Point(579, 1)
        Me.lblTotalRemesa.Name = "lblTotalRemesa"
        Me.lblTotalRemesa.Size = New System.Drawing.Size(75, 13)
        Me.lblTotalRemesa.TabIndex = 222
        Me.lblTotalRemesa.Text = "0.00"
        Me.lblTotalRemesa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdImprimir
        '
        Me.cmdImprimir.BackColor = System.Drawing.Color.White
        Me.cmdImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimir.Image = CType(resources.GetObject("cmdImprimir.Image"), System.Drawing.Image)
        Me.cmdImprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdImprimir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdImprimir.Location = New System.Drawing.Point(751, 67)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.Size = New System.Drawing.Size(118, 38)
        Me.cmdImprimir.TabIndex = 224
        Me.cmdImprimir.Text = "IMPRIMIR"
        Me.cmdImprimir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdImprimir.UseVisualStyleBackColor = False
        '
        'lblNumRemesa
        '
        Me.lblNumRemesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumRemesa.ForeColor = System.Drawing.Color.Black
        Me.lblNumRemesa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNumRemesa.Location = New System.Drawing.Point(363, 169)
        Me.lblNumRemesa.Name = "lblNumRemesa"
        Me.lblNumRemesa.Size = New System.Drawing.Size(28, 20)
        Me.lblNumRemesa.TabIndex = 226
        Me.lblNumRemesa.Text = "0"
        Me.lblNumRemesa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdNuevaRemesa
        '
        Me.cmdNuevaRemesa.BackColor = System.Drawing.Color.White
        Me.cmdNuevaRemesa.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmdNuevaRemesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNuevaRemesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevaRemesa.Image = CType(resources.GetObject("cmdNuevaRemesa.Image"), System.Drawing.Image)
        Me.cmdNuevaRemesa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuevaRemesa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdNuevaRemesa.Location = New System.Drawing.Point(194, 158)
        Me.cmdNuevaRemesa.Name = "cmdNuevaRemesa"
        Me.cmdNuevaRemesa.Size = New System.Drawing.Size(163, 38)
        Me.cmdNuevaRemesa.TabIndex = 223
        Me.cmdNuevaRemesa.Text = "NUEVA REMESA"
        Me.cmdNuevaRemesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNuevaRemesa.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(123, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 20)
        Me.Label10.TabIndex = 225
        Me.Label10.Text = "Remesa:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(1, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Pagados"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(41, 167)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(307, 22)
        Me.Button1.TabIndex = 194
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'gridHistorico
        '
        Me.gridHistorico.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.gridHistorico.AllowUserToAddRows = False
        Me.gridHistorico.AllowUserToDeleteRows = False
        Me.gridHistorico.AllowUserToResizeColumns = False
        Me.gridHistorico.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Silver
        Me.gridHistorico.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.gridHistorico.BackgroundColor = System.Drawing.Color.White
        Me.gridHistorico.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridHistorico.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.gridHistorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridHistorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Pedido, Me.Ver, Me.Fecha, Me.Entrega, Me.proveedor, Me.Neto, Me.Impuesto, Me.Importe, Me.FechaPago, Me.TotalPagado, Me.Pagado, Me.parcial})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridHistorico.DefaultCellStyle = DataGridViewCellStyle11
        Me.gridHistorico.GridColor = System.Drawing.Color.WhiteSmoke
        Me.gridHistorico.Location = New System.Drawing.Point(0, 0)
        Me.gridHistorico.Name = "gridHistorico"
        Me.gridHistorico.ReadOnly = True
        Me.gridHistorico.RowHeadersVisible = False
        Me.gridHistorico.RowTemplate.Height = 20
        Me.gridHistorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridHistorico.Size = New System.Drawing.Size(898, 161)
        Me.gridHistorico.TabIndex = 180
        '
        'Pedido
        '
        Me.Pedido.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Pedido.DataPropertyName = "id"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Pedido.DefaultCellStyle = DataGridViewCellStyle12
        Me.Pedido.FillWeight = 30.0!
        Me.Pedido.HeaderText = "Pedido"
        Me.Pedido.Name = "id"
        Me.Pedido.ReadOnly = True
        '
        'Ver
        '
        Me.Ver.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.NullValue = CType(resources.GetObject("DataGridViewCellStyle13.NullValue"), Object)
        Me.Ver.DefaultCellStyle = DataGridViewCellStyle13
        Me.Ver.HeaderText = "Ver"
        Me.Ver.Image = CType(resources.GetObject("Ver.Image"), System.Drawing.Image)
        Me.Ver.Name = "Ver"
        Me.Ver.ReadOnly = True
        Me.Ver.Width = 30
        '
        'Fecha
        '
        Me.Fecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Fecha.DataPropertyName = "FechaPedido"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Fecha.DefaultCellStyle = DataGridViewCellStyle14
        Me.Fecha.FillWeight = 40.0!
        Me.Fecha.HeaderText = "Fecha"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        '
        'Entrega
        '
        Me.Entrega.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Entrega.DataPropertyName = "FechaEntrega"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Entrega.DefaultCellStyle = DataGridViewCellStyle15
        Me.Entrega.FillWeight = 40.0!
        Me.Entrega.HeaderText = "Entrega"
        Me.Entrega.Name = "Entrega"
        Me.Entrega.ReadOnly = True
        '
        'proveedor
        '
        Me.proveedor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.proveedor.DataPropertyName = "nombre"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.proveedor.DefaultCellStyle = DataGridViewCellStyle16
        Me.proveedor.FillWeight = 50.0!
        Me.proveedor.HeaderText = "Proveedor"
        Me.proveedor.Name = "proveedor"
        Me.proveedor.ReadOnly = True
        '
        'Neto
        '
        Me.Neto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Neto.DataPropertyName = "neto"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "C2"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.Neto.DefaultCellStyle = DataGridViewCellStyle17
        Me.Neto.FillWeight = 50.0!
        Me.Neto.HeaderText = "Neto"
        Me.Neto.Name = "Neto"
        Me.Neto.ReadOnly = True
        '
        'Impuesto
        '
        Me.Impuesto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Impuesto.DataPropertyName = "iva"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "C2"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.Impuesto.DefaultCellStyle = DataGridViewCellStyle18
        Me.Impuesto.FillWeight = 50.0!
        Me.Impuesto.HeaderText = "Impuesto"
        Me.Impuesto.Name = "Impuesto"
        Me.Impuesto.ReadOnly = True
        '
        'Importe
        '
        Me.Importe.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.Importe.DataPropertyName = "precio"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "C2"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.Importe.DefaultCellStyle = DataGridViewCellStyle19
        Me.Importe.FillWeight = 50.0!
        Me.Importe.HeaderText = "Total"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        '
        'FechaPago
        '
        Me.FechaPago.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.FechaPago.DataPropertyName = "FechaPago"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.FechaPago.DefaultCellStyle = DataGridViewCellStyle20
        Me.FechaPago.FillWeight = 40.0!
        Me.FechaPago.HeaderText = "FechaPago"
        Me.FechaPago.Name = "FechaPago"
        Me.FechaPago.ReadOnly = True
        '
        'TotalPagado
        '
        Me.TotalPagado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.TotalPagado.DataPropertyName = "importepagado"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "C2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.TotalPagado.DefaultCellStyle = DataGridViewCellStyle21
        Me.TotalPagado.FillWeight = 50.0!
        Me.TotalPagado.HeaderText = "Total"
        Me.TotalPagado.Name = "TotalPagado"
        Me.TotalPagado.ReadOnly = True
        '
        'Pagado
        '
        Me.Pagado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Pagado.DataPropertyName = "Pagado"
        Me.Pagado.HeaderText = "Pagado"
        Me.Pagado.Name = "Pagado"
        Me.Pagado.ReadOnly = True
        Me.Pagado.Width = 40
        '
        'parcial
        '
        Me.parcial.DataPropertyName = "parcial"
        Me.parcial.HeaderText = "parcial"
        Me.parcial.Name = "parcial"
        Me.parcial.ReadOnly = True
        Me.parcial.Visible = False
        '
        'dtpHasta
        '
        Me.dtpHasta.CalendarTitleBackColor = System.Drawing.Color.LightGray
        Me.dtpHasta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHasta.Location = New System.Drawing.Point(798, 168)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(100, 20)
        Me.dtpHasta.TabIndex = 178
        '
        'dtpDesde
        '
        Me.dtpDesde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDesde.Location = New System.Drawing.Point(506, 168)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(100, 20)
        Me.dtpDesde.TabIndex = 177
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(769, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Hasta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(462, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 175
        Me.Label1.Text = "Desde"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fr_botones
        '
        Me.fr_botones.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.fr_botones.Controls.Add(Me.cmd_Ayuda)
        Me.fr_botones.Controls.Add(Me.cmd_Salir)
        Me.fr_botones.Location = New System.Drawing.Point(32, 649)
        Me.fr_botones.Name = "fr_botones"
        Me.fr_botones.Size = New System.Drawing.Size(905, 41)
        Me.fr_botones.TabIndex = 9
        '
        'cmd_Ayuda
        '
        Me.cmd_Ayuda.BackColor = System.Drawing.Color.White
        Me.cmd_Ayuda.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_Ayuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Ayuda.Image = CType(resources.GetObject("cmd_Ayuda.Image"), System.Drawing.Image)
        Me.cmd_Ayuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Ayuda.Location = New System.Drawing.Point(4, 5)
        Me.cmd_Ayuda.Name = "cmd_Ayuda"
        Me.cmd_Ayuda.Size = New System.Drawing.Size(100, 33)
        Me.cmd_Ayuda.TabIndex = 265
        Me.cmd_Ayuda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_Ayuda.UseVisualStyleBackColor = False
        Me.cmd_Ayuda.Visible = False
        '
        'cmd_Salir
        '
        Me.cmd_Salir.BackColor = System.Drawing.Color.White
        Me.cmd_Salir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cmd_Salir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Salir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Salir.Image = CType(resources.GetObject("cmd_Salir.Image"), System.Drawing.Image)
        Me.cmd_Salir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmd_Salir.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmd_Salir.Location = New System.Drawing.Point(840, 5)
        Me.cmd_Salir.Name = "cmd_Salir"
        Me.cmd_Salir.Size = New System.Drawing.Size(65, 33)
        Me.cmd_Salir.TabIndex = 263
        Me.cmd_Salir.Text = "&SALIR"
        Me.cmd_Salir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_Salir.UseVisualStyleBackColor = False
        '
        'fr_cabecera
        '
        Me.fr_cabecera.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.fr_cabecera.Controls.Add(Me.lblTitulo)
        Me.fr_cabecera.Location = New System.Drawing.Point(32, 0)
        Me.fr_cabecera.Name = "fr_cabecera"
        Me.fr_cabecera.Size = New System.Drawing.Size(905, 80)
        Me.fr_cabecera.TabIndex = 7
        '
        'lblTitulo
        '
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitulo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTitulo.Location = New System.Drawing.Point(4, 8)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(897, 23)
        Me.lblTitulo.TabIndex = 2
        Me.lblTitulo.Text = "LISTADO DE PEDIDOS - PENDIENTES DE PAGO"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrPago
        '
        Me.tmrPago.Interval = 126
        '
        'frmPagosPendientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(948, 693)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.fr_botones)
        Me.Controls.Add(Me.fr_cabecera)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(960, 731)
        Me.Name = "frmPagosPendientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pagar Pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.frPago.ResumeLayout(False)
        Me.frPago.PerformLayout()
        Me.frGridPagos.ResumeLayout(False)
        CType(Me.gridPagos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.gridRemesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fr_botones.ResumeLayout(False)
        Me.fr_cabecera.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
