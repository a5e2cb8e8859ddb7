Imports ConexionBD.ConexionBD
Imports PermisosEmpleado.PermisosEmpleado
Imports Utilidades
Imports Proveedores
Imports System.Math
Imports Redimensionar.Redimensionar
Imports EnvioEmail
Imports PanelTactil
Imports EmbeddedResources


Partial Public Class frmPedidos
    Inherits System.Windows.Forms.Form

    Dim _currentProductId As Int64 = MyGlobals.Enums.ID_PRODUCTO_NULO  'El producto actualmente seleccionado por el usuario en la tabla de productos
    Dim _currentOrderId As Int64 = MyGlobals.Enums.ID_PEDIDO_NULO

    Friend WithEvents objpanel_Prov As ObjetoPanel

    Dim _bindingSource As BindingSource = New BindingSource  'Necesario para tratar la tabla como objeto en el formulario

    Dim _currentFilter As String = STRING_VACIO

    'Constructor que siempre se usará para crear este formulario
    'Recibe la conexión a la base de datos y el objeto con funciones útiles
    Sub New(_bd As ConexionBD.ConexionBD, _ut As Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado, Optional ByVal _numPedido As Long = -1, Optional ByVal _prov As Proveedor = Nothing)

        MyBase.New()

        _database = _bd
        _utilities = _ut
        ' _numPedido defaults to -1, so leaving it out starts a new order.
        _currentOrderId = _numPedido
        _supplier = _prov

        'Comprueba los permisos del empleado en cuestión
        OrderReportHelper.EmployeePermissions = _empAcceso

        'Ya se ha insertado un cliente, se puede configurar el formulario
        configurarForm()

    End Sub

    'Constructor que solo se usará en modo depuración
    Sub New()

        MyBase.New()

        _database = AbrirConexion()

        _utilities = New Utilidades1(_database.conexion, RUTA_FICHERO_LOG, RUTA_FICHERO_ERR, OrderReportHelper.ConfigurationName, Application.StartupPath)

        'Comprueba los permisos del empleado en cuestión
        OrderReportHelper.EmployeePermissions = New PermisosEmpleado.PermisosEmpleado(MisPermisosNombres.GESTION_PEDIDOS_VENTAS, "")

        'Ya se ha insertado un cliente, se puede configurar el formulario
        configurarForm()

    End Sub

    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Clearing _instance on close stops it from referring to this form once the form is
        ' closed.
        _instance = Nothing
    End Sub

    Private Sub HandleLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        ArrangeButtons()

        OrderReportHelper.LoadSettings(_database)

        'Cargamos los posibles proveedores del cliente en el panel
        LoadProveedores()


        ' The constructor default of -1 means there is no order to open, so any ID above
        ' ID_PEDIDO_NULO opens an existing order.
        If _currentOrderId > ID_PEDIDO_NULO Then

            'Mostramos el pedido con ID _currentOrderId
            cargarPedidoAbierto(_currentOrderId, _supplier)

        Else

            'Preparamos el formulario para un nuevo pedido
            configurarParaNuevoPedido()
        End If

        'Animamos el label del pie (que indica que se ha acabado de hacer el pedido) para llamar la atención
        frFinPedido.BackColor = Color.Maroon
        Label17.ForeColor = Color.White
        Label18.ForeColor = Color.White
        Label19.ForeColor = Color.White
        Label20.ForeColor = Color.White

    End Sub


    Private Sub ArrangeButtons()

        'Hacemos que el botón de Grabar Pedido esté en el mismo sitio original que Cancelar Pedido, para evitar que el usuario
        'lo presione antes de tiempo
        cmdGrabarPedido.Top = cmdCancelarPedido.Top

        'Si no puede hacer pedidos, no puede enviarlos tampoco
        cmdEnviar.Visible = OrderReportHelper.EmployeePermissions.EDITAR

        'No puede imprimir si no tiene permiso de ver pedidos
        cmdImprimir.Visible = OrderReportHelper.EmployeePermissions.VER

        'Mostramos el botón para hacer nuevo pedido en el mismo sitio exacto donde se pulsa para cancelar un pedido
        cmdNuevoPedido.Top = cmdCancelarPedido.Top

        'Hacemos coincidir el datagrid de productos y el panel de frFinPedido (distintas ubicaciones)
        frFinPedido.Top = frDetallesPedido.Top + gridPedido.Top
        ' Both offsets are needed because gridPedido is positioned inside frDetallesPedido while
        ' frFinPedido is positioned on the form.
        frFinPedido.Left = frDetallesPedido.Left + gridPedido.Left
        frFinPedido.Width = gridPedido.Width
        ' GAP_PANELES leaves a margin at the bottom so the end-of-order panel does not reach the
        ' frame edge.
        frFinPedido.Height = frDetallesPedido.Height - gridPedido.Top - GAP_PANELES
        frFinPedido.Visible = True

        'Aparece el botón verde de Buscar en la parte inferior izquierda, mientras que el de eliminar, sale tapado por 
        'el panel de frFinPedido, así que se soluciona aquí.
        cmdEliminarPedido.Location = cmdCancelarPedido.Location

        'Lo mismo ocurre con los botones de youtube
        cmdYoutube.Location = cmdAyuda.Location

        'Enviar saldría tapando a Salir: va a la izquierda de la ayuda, donde la barra está libre
        cmdEnviar.Left = cmdAyuda.Left - cmdEnviar.Width - GAP_PANELES


        'Mostramos el botón de la ayuda y youtube sólo al Admin y al Programador
        If usuarioActual = USUARIO_ADMIN Then
            cmdAyuda.Visible = True

            cmdYoutube.Visible = True

        End If

        ' Programmers see the help buttons too, not just the admin.
        If usuarioActual = USUARIO_PROGRAMADOR Then
            cmdAyuda.Visible = True

            cmdYoutube.Visible = True
        End If

    End Sub

    'Si el usuario pulsa en el icono de YouTube del formulario, abre el navegador en esta dirección
    Private Sub OpenYoutube(sender As Object, e As EventArgs) Handles cmdYoutube.Click
        System.Diagnostics.Process.Start(RUTA_YOUTUBE)
    End Sub

    Private Sub LoadProveedores()

        ' Populate the panel  
        Dim contador As Integer = 0
        Dim listaProveedores As New List(Of Object)

        Dim prov As Proveedor


        Dim qry As String
        qry = "SELECT * FROM Prov INNER JOIN RelClientesProv ON (Prov.Nombre = RelClientesProv.NomProv) "

        'Montamos la consulta con lo que nos interesa del cliente
        If _database.idCliente > 0 Then
            ' Client and store filters are added only when their IDs are above zero.
            qry = qry & " WHERE (RelClientesProv.idCliente = " & _database.idCliente
            If _database.tienda > 0 Then qry = qry & " AND RelClientesProv.idTienda = " & _database.tienda
            qry = qry & ")"
        End If

        qry = qry & " ORDER BY Prov.Nombre"

        Dim reader As DataTableReader = _database.ConsultaBD_DataTableReader(qry)

        While reader.Read

            prov = New Proveedor(reader(FLD_PROV_NOMBRE).ToString, reader(FLD_PROV_NOM_EMPRESA).ToString)

            ' create a new item in the panel and pass prov as the value
            objpanel_Prov = OrderReportHelper.CreateSupplierPanelItem(prov, contador)

            ' links the ClickBoton event to SelectProveedorPanel sub
            AddHandler objpanel_Prov.ClickBoton, AddressOf SelectProveedorPanel

            ' add item to the list
            listaProveedores.Add(objpanel_Prov)
            contador = contador + 1
        End While

        ' show all suppliers in the panel
        panelProveedor.MostrarLista(listaProveedores)

    End Sub

    'El usuario ha elegido un proveedor desde dentro del panel y cargamos sus productos en el gridProductos
    Private Sub SelectProveedorPanel(sender As Object, ByVal e As Object)

        ' Once the order grid has rows, clicks on the supplier panel are ignored, so lines already
        ' entered cannot end up under a different supplier.
        If gridPedido.Rows.Count > 0 Then

            Exit Sub

        End If

        Dim oButton As ObjetoPanel = CType(e, ObjetoPanel)
        ' Each panel item carries as its Valor the Proveedor built in LoadProveedores, so this
        ' cast holds for every item that panel creates.
        _supplier = CType(oButton.Valor, Proveedor)

        lblNomProveedor.Text = _supplier.nombre

        LoadProductos()

    End Sub

    'Muestra los productos del proveedor elegido en gridProductos
    Private Sub LoadProductos()

        Dim idProveedor As Long = ID_PROV_NULO

        ' Without a chosen supplier the query still runs, using ID_PROV_NULO as the supplier code.
        If _supplier IsNot Nothing Then
            idProveedor = _supplier.codigo
        End If

        Dim qry As String
        qry = "SELECT f.codigoFamilia, f.Nombre, s.codigoSubFamilia, s.subFamilia, c.codigoCategoria, c.Categoria, p.idProducto, p.idProdProv, p.Descripcion, p.costeRef, p.stock, p.DescripcionExtendida, s.IVA, p.loc1, p.loc2, p.loc3, p.imagenProducto, p.pedidoMin FROM Productos p INNER JOIN Categorias c ON p.Categoria = c.codigoCategoria INNER JOIN subFamilias s ON p.subFamilia = s.codigoSubFamilia INNER JOIN Familias f ON (s.Familia = f.codigoFamilia) WHERE (p.Proveedor = " & idProveedor

        ' Products are limited to the current client, and to its store when one is set.
        If _database.idCliente > 0 Then
            qry = qry & " AND p.idCliente = " & _database.idCliente
            If _database.tienda > 0 Then
                qry = qry & " AND p.idTienda = " & _database.tienda
            End If
        End If

        qry = qry & ") ORDER BY p.Descripcion"

        Dim tabla As DataTable = _database.ConsultaBD_DataTable(qry)

        qry = "SELECT *, NULL AS loc1, NULL AS loc2, NULL AS loc3 FROM ProductosNuevos WHERE (Proveedor = " & idProveedor

        If _database.idCliente > 0 Then
            qry = qry & " AND idCliente = " & _database.idCliente

            If _database.tienda > 0 Then
                qry = qry & " AND idTienda = " & _database.tienda
            End If

        End If

        qry = qry & ")"

        Dim tablaN As DataTable = _database.ConsultaBD_DataTable(qry)

        ' Merge matches columns by name. The new-products query adds loc1, loc2 and loc3 as NULL
        ' so those location columns exist in both tables and new products show empty locations.
        tabla.Merge(tablaN)

        gridProductos.DataSource = tabla
        gridProductos.ClearSelection()

        ' The binding source points at the same merged table the grid shows, so the grid and the
        ' binding source always refer to one set of rows.
        _bindingSource.DataSource = tabla

    End Sub

    Private Sub CloseForm(sender As Object, e As EventArgs) Handles cmd_Salir.Click

        Me.Close()

    End Sub

    Private Sub OpenPrincipal(sender As Object, e As EventArgs) Handles picNuevoProveedor.Click
        Dim f As frmPrincipal = frmPrincipal.Instance(_database, _utilities, OrderReportHelper.EmployeePermissions, esPedido:=IS_TRUE_INTEGER)
        If f.ShowDialog = DialogResult.OK Then

            'Hemos grabado algo
            LoadProveedores()
            ' The panel is reloaded so a newly added supplier appears, and the current supplier is
            ' cleared so the user picks it again.
            _supplier = Nothing

        End If
    End Sub

    Private Sub SearchProveedor(sender As Object, e As EventArgs) Handles picBuscaProveedor.Click

        Dim f As New frmBuscar(_database, _utilities)
        If f.ShowDialog = DialogResult.OK Then
            'Guardamos el proveedor seleccionado en el pedido
            _supplier = New Proveedor(f.provSeleccionado, f.nomProvSeleccionado)
            lblNomProveedor.Text = _supplier.nombre
            LoadProductos()

        End If
    End Sub

    'El usuario seleccionado un producto en el griPedidos
    Private Sub HandleProductCellClick(sender As Object, ByVal e As DataGridViewCellEventArgs) Handles gridProductos.CellClick

        'Comprobamos que exista el producto
        Dim filaActual As Long = e.RowIndex

        ' Clicks outside the data rows (a header click gives -1) are mapped to GRID_VACIO and then
        ' do nothing.
        If filaActual < GRID_VACIO Or filaActual >= gridProductos.Rows.Count Then
            filaActual = GRID_VACIO
        End If

        If filaActual > GRID_VACIO Then

            'Guardamos el ID del producto y su descripción
            lblNomProducto.Tag = filaActual

            'Deseleccionamos las celdas
            gridProductos.ClearSelection()
            ' Setting CurrentCell moves CurrentRow to the clicked row, and ShowProductDetails
            ' reads its data from CurrentRow.
            gridProductos.CurrentCell = gridProductos.Rows(filaActual).Cells(FLD_PROD_DESCRIPCION)
            Me.gridProductos.Refresh()

            ShowProductDetails()
            Me.txtUnidades.Focus()
        End If

    End Sub

    'Muestra la información detallada del producto elegido en la zona inferior izquierda del formulario
    Private Sub ShowProductDetails()

        'Comprobamos que el pedido tenga algún producto
        If gridProductos.Rows.Count <= GRID_VACIO Then
            configurarParaNuevoPedido()
            Exit Sub
        End If

        Dim fila As DataGridViewRow

        Dim idx As Long = GRID_VACIO

        ' With no current row, the details fall back to the row at index GRID_VACIO.
        If gridProductos.CurrentRow Is Nothing Then
            idx = GRID_VACIO
        Else
            idx = gridProductos.CurrentRow.Index
        End If

        fila = gridProductos.Rows(idx)

        frDatosProducto.Visible = True

        'Guardamos el código del artículo en una variable para poder recuperarla fácilmente más adelante
        _currentProductId = CType(fila.Cells(FLD_PROD_ID_PRODUCTO).Value, Long)

        'Datos básicos de un artículo
        lblNomProducto.Text = IIf(IsDBNull(fila.Cells(FLD_PROD_DESCRIPCION).Value), STRING_VACIO, fila.Cells(FLD_PROD_DESCRIPCION).Value)
        lblUltCoste.Text = IIf(IsDBNull(fila.Cells(FLD_PROD_COSTE_REF).Value), STRING_CERO, fila.Cells(FLD_PROD_COSTE_REF).Value)
        ' The cost field starts at the reference cost so the user only edits it when the price
        ' differs.
        txtCoste.Text = lblUltCoste.Text
        lblStockActual.Text = IIf(IsDBNull(fila.Cells(FLD_PROD_STOCK).Value), STRING_CERO, fila.Cells(FLD_PROD_STOCK).Value)
        txtUnidades.Text = STRING_CERO
        lblTotal.Text = STRING_CERO

        'Pedido mínimo
        txtCoste.Tag = IIf(IsDBNull(fila.Cells(FLD_PROD_PEDIDO_MIN).Value), STRING_CERO, fila.Cells(FLD_PROD_PEDIDO_MIN).Value)

        'Mostramos la imagen del producto (si existe)
        mostrarImagenEnPanel(picFotoProd, _currentProductId)

        'Libero memoria
        fila = Nothing

    End Sub

End Class
