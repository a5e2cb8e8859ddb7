Imports PanelTactil
Imports EmbeddedResources

'Histórico de los pedidos hechos a los proveedores entre dos fechas
Partial Public Class frmHistorico
    Inherits System.Windows.Forms.Form

    Private _database As ConexionBD.ConexionBD
    Private _utilities As Utilidades.Utilidades1

    ''' <summary>
    ''' Holds the one open window for Instance; HandleFormClosing sets it back to Nothing so the
    ''' next access builds a new form.
    ''' </summary>
    Private Shared _defaultInstance As frmHistorico

    'Proveedor elegido en el panel; el código 0 son todos los proveedores
    Private _currentSupplier As New Proveedor(0, "TODOS LOS PROVEEDORES")

    'Pedido elegido en gridHistorico (ID_PEDIDO_NULO mientras no se elige ninguno)
    Private _currentOrderId As Long = ID_PEDIDO_NULO
    ''' <summary>
    ''' Supplier and date of the clicked row, kept apart from _currentSupplier. With the "all
    ''' suppliers" filter they still name the order's real supplier, and details, printing, sending
    ''' and editing all use them.
    ''' </summary>
    Private _currentOrderSupplier As Proveedor
    Private _currentOrderDate As Date

#Region "inicio"
    ''' <summary>
    ''' Stores the connection and utilities for the queries, and puts the permissions on the shared
    ''' OrderReportHelper, where OpenNewSupplier, OpenEntry and EditOrder read them later.
    ''' </summary>
    Sub New(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado)
        InitializeComponent()
        _database = _bd
        _utilities = _ut
        OrderReportHelper.EmployeePermissions = _empAcceso

        ' Scales the designed form from its own size to the primary screen's working area before
        ' it is coloured.
        Dim resizer As New Redimensionar.Redimensionar
        resizer.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
        ' The colourer is kept in shared FormColoring.Colorer, so it is replaced each time a
        ' history form is built.
        FormColoring.Colorer = New Redimensionar.Colorear(_database.conexion, _utilities.disco_num, _utilities.proc)
        FormColoring.Colorer.ColorearFormulario(Me)
    End Sub

    ''' <summary>
    ''' When a form already exists it is only activated, and the arguments are ignored, so a second
    ''' call never swaps the connection or permissions.
    ''' </summary>
    Public Shared ReadOnly Property Instance(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado) As frmHistorico
        Get
            If _defaultInstance Is Nothing Then
                _defaultInstance = New frmHistorico(_bd, _ut, _empAcceso)
            Else
                _defaultInstance.Activate()
            End If
            Return _defaultInstance
        End Get
    End Property

    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _defaultInstance = Nothing
    End Sub

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Settings load first, before the supplier panel and the first query use
        ' OrderReportHelper.
        OrderReportHelper.LoadSettings(_database)
        LoadProveedorPanels()
        'Por defecto, el último mes
        dtpDesde.Value = Date.Today.AddMonths(-1)
        ' The pickers are set before LoadHistorico because its query reads both of them.
        dtpHasta.Value = Date.Today
        LoadHistorico()
    End Sub
#End Region

#Region "Consultas"
    'Pedidos del periodo elegido (y del proveedor, si no son todos)
    Private Sub LoadHistorico()
        Dim valores As New List(Of Object)
        ' BETWEEN compares date(p.fecha) to yyyy-MM-dd text and includes both ends, so choosing
        ' the same day twice lists that whole day.
        Dim sql As String = "SELECT p.fecha AS Fecha, p.id AS Pedido, pr.nombre AS Proveedor, p.proveedor AS codProveedor, " &
            "p.precio AS Importe, CASE p.estado WHEN 1 THEN 'Recibido' ELSE 'Pendiente' END AS Estado, p.fechaEntrada AS Entrega " &
            "FROM pedidos p INNER JOIN proveedores pr ON p.proveedor = pr.id " &
            "WHERE date(p.fecha) BETWEEN @p0 AND @p1"
        valores.Add(Format(dtpDesde.Value, "yyyy-MM-dd"))
        valores.Add(Format(dtpHasta.Value, "yyyy-MM-dd"))

        If _currentSupplier.codigo <> 0 Then
            ' Each placeholder is named after the list count before its value is added, so names
            ' and positions match. For example, with a supplier, a client and a store the extra
            ' filters are @p2, @p3 and @p4; without a supplier the client becomes @p2.
            sql = sql & " AND p.proveedor = @p" & valores.Count
            valores.Add(_currentSupplier.codigo)
        End If

        If _database.idCliente > 0 Then
            sql = sql & " AND p.idcliente = @p" & valores.Count
            valores.Add(_database.idCliente)
            ' The sub-store filter is added only when a client id is set.
            If _database.tienda > 0 Then
                sql = sql & " AND p.tienda = @p" & valores.Count
                valores.Add(_database.tienda)
            End If
        End If

        sql = sql & " ORDER BY p.fecha DESC, p.id DESC"

        ' Newest orders come first, with the id breaking ties between orders of the same date.
        gridHistorico.DataSource = ConsultarSQL(_database, sql, valores.ToArray())
        gridHistorico.ClearSelection()

        'La lista ha cambiado: no queda ningún pedido elegido
        _currentOrderId = ID_PEDIDO_NULO
        ' A reload can drop the chosen row, so the labels are cleared, the slide timer stops and
        ' the details panel hides until a new row is clicked.
        lblNumero.Text = ""
        lblFecha.Text = ""
        lblImporte.Text = ""
        lblProveedor.Text = ""
        tmrDetalles.Enabled = False
        frEstadoPedido.Visible = False
    End Sub

    Private Sub BuscarPedidos(sender As Object, e As EventArgs) Handles Button1.Click
        LoadHistorico()
    End Sub
#End Region

#Region "Panel tactil de proveedores"
    Private Sub LoadProveedorPanels()
        Dim Listado As New List(Of Object)
        Dim prov As New Proveedor(0, "TODOS LOS PROVEEDORES")
        Dim contador As Integer = 0
        ' The "all suppliers" item gets counter 0 and the suppliers get 1, 2, 3 and so on, in name
        ' order.
        Dim objpanel As ObjetoPanel = OrderReportHelper.CreateSupplierPanelItem(prov, contador)
        AddHandler objpanel.ClickBoton, AddressOf SelectProveedor
        Listado.Add(objpanel)

        Dim valores As New List(Of Object)
        Dim sql As String = "SELECT codProveedor, nomProveedor FROM PED_proveedores WHERE 1=1"
        If _database.idCliente > 0 Then
            sql = sql & " AND idTienda = @p" & valores.Count
            valores.Add(_database.idCliente)
            If _database.tienda > 0 Then
                sql = sql & " AND idSubTienda = @p" & valores.Count
                valores.Add(_database.tienda)
            End If
        End If
        sql = sql & " ORDER BY nomProveedor"

        For Each fila As DataRow In ConsultarSQL(_database, sql, valores.ToArray()).Rows
            contador = contador + 1
            ' Each item carries its Proveedor as Valor, and SelectProveedor reads it back from
            ' there.
            prov = New Proveedor(fila("codProveedor"), fila("nomProveedor").ToString)
            objpanel = OrderReportHelper.CreateSupplierPanelItem(prov, contador)
            AddHandler objpanel.ClickBoton, AddressOf SelectProveedor
            Listado.Add(objpanel)
        Next

        ' The list is rebuilt from scratch, so OpenNewSupplier can call this again to show a
        ' supplier it has just added.
        panelProveedor.MostrarLista(Listado)
    End Sub

    Private Sub SelectProveedor(sender As Object, obj As Object)
        ' Choosing a supplier only changes the filter and reloads the list. The selected order is
        ' cleared by LoadHistorico.
        _currentSupplier = CType(CType(obj, ObjetoPanel).Valor, Proveedor)
        lblNomProveedor.Text = _currentSupplier.nombre
        LoadHistorico()
    End Sub

    Private Sub SearchSupplier(sender As Object, e As EventArgs) Handles picBuscaProveedor.Click
        Dim frProveedor As New Proveedores.frmBuscar(_database, _utilities)
        ' A cancelled search leaves the filter and the list as they were.
        If frProveedor.ShowDialog() = DialogResult.OK Then
            _currentSupplier = New Proveedor(frProveedor.provSeleccionado, frProveedor.nomProvSeleccionado)
            lblNomProveedor.Text = _currentSupplier.nombre
            LoadHistorico()
        End If
    End Sub

    Private Sub OpenNewSupplier(sender As Object, e As EventArgs) Handles picNuevoProveedor.Click
        Dim frActualizarProveedor As Proveedores.frmPrincipal = Proveedores.frmPrincipal.Instance(_database, _utilities, OrderReportHelper.EmployeePermissions, True)
        If frActualizarProveedor.ShowDialog() = DialogResult.OK Then
            LoadProveedorPanels()
        End If
    End Sub
#End Region

#Region "Pedido seleccionado"
    Private Sub SelectPedido(sender As Object, e As DataGridViewCellEventArgs) Handles gridHistorico.CellClick
        'Un clic en la cabecera da RowIndex -1 y no hace nada
        If e.RowIndex < 0 Then Exit Sub

        ' The row comes from e.RowIndex and not from CurrentRow, so the clicked row's values are
        ' read whatever the current cell is.
        Dim fila As DataGridViewRow = gridHistorico.Rows(e.RowIndex)
        _currentOrderId = CLng(fila.Cells("Pedido").Value)
        _currentOrderSupplier = New Proveedor(CLng(fila.Cells("codProveedor").Value), fila.Cells("proveedor").Value.ToString)
        _currentOrderDate = CDate(fila.Cells("Fecha").Value)

        lblNumero.Text = _currentOrderId
        lblFecha.Text = Format(_currentOrderDate, "dd/MM/yyyy")
        lblImporte.Text = FormatNumber(fila.Cells("Importe").Value, OrderReportHelper.DecimalPlaces, TriState.True, TriState.False, TriState.False)
        lblProveedor.Text = _currentOrderSupplier.nombre

        'Con el panel de detalles abierto, este muestra el pedido elegido
        If e.ColumnIndex = Ver.Index OrElse frEstadoPedido.Visible Then
            ShowOrderDetails(cmdVer, EventArgs.Empty)
        End If
        If e.ColumnIndex = enviar.Index Then
            SendOrder(cmdEnviar, EventArgs.Empty)
        End If
    End Sub

    'Carga las líneas del pedido y desliza el panel de detalles
    Private Sub ShowOrderDetails(sender As Object, e As EventArgs) Handles cmdVer.Click
        ' Clicks before any row is chosen do nothing, and PrintOrder, SendOrder, OpenEntry,
        ' EditOrder and DeleteOrder use the same guard.
        If _currentOrderId = ID_PEDIDO_NULO Then Exit Sub

        gridPedido.DataSource = ConsultarSQL(_database, "SELECT nombre AS Producto, cantidad AS Cantidad, coste AS Coste, importe AS Importe, recibidas AS Recibidas " &
                                               "FROM lineasPedido WHERE pedido = @p0 ORDER BY id", _currentOrderId)
        lblNomProvDetalles.Text = _currentOrderSupplier.nombre

        Dim totales As DataTable = ConsultarSQL(_database, "SELECT precio, recibido FROM pedidos WHERE id = @p0", _currentOrderId)
        ' Totals change only when the order row is found. Otherwise the old totals stay on screen.
        If totales.Rows.Count > 0 Then
            txtTotalPedido.Text = FormatNumber(totales.Rows(0)("precio"), OrderReportHelper.DecimalPlaces)
            txtTotalEntrega.Text = FormatNumber(totales.Rows(0)("recibido"), OrderReportHelper.DecimalPlaces)
        End If

        ' An open panel keeps its place after its data refresh. Only a closed panel starts off to
        ' the right at Panel1.Width and slides in.
        If frEstadoPedido.Visible Then Exit Sub
        frEstadoPedido.Left = Panel1.Width
        frEstadoPedido.Visible = True
        frEstadoPedido.BringToFront()
        tmrDetalles.Enabled = True
    End Sub

    'Mueve el panel de detalles hacia la izquierda hasta quedar junto al borde derecho
    Private Sub SlideOrderDetails(sender As Object, e As EventArgs) Handles tmrDetalles.Tick
        ' The panel moves 40 px per tick and snaps to the target on the last step. Starting at
        ' Panel1.Width, it travels its own width plus GAP_PANELES, so a 400 px panel takes about
        ' ten ticks.
        Dim destino As Integer = Panel1.Width - frEstadoPedido.Width - GAP_PANELES
        If frEstadoPedido.Left - 40 <= destino Then
            frEstadoPedido.Left = destino
            tmrDetalles.Enabled = False
        Else
            frEstadoPedido.Left -= 40
        End If
    End Sub

    Private Sub CloseOrderDetails(sender As Object, e As EventArgs) Handles cmdCerrarDetalles.Click
        tmrDetalles.Enabled = False
        frEstadoPedido.Visible = False
    End Sub

    'Posición en pantalla de la barra de botones, donde se abre el informe
    Private Function ReportPosition() As Point
        Dim loc As Point
        Dim margen As Integer
        ' Half of the width the client area loses is taken as the border size. For example, Width
        ' 1000 and client width 984 give 8.
        margen = (Me.Width - Me.ClientSize.Width) / 2
        loc.X = Me.Left + margen
        ' Adds the border, the title-bar height (outer height less client height) and the button
        ' bar's top. For example, Top 0, margin 8, a 39 px title bar and bar top 600 give 647.
        loc.Y = Me.Top + margen + (Me.Height - Me.ClientSize.Height) + fr_botones.Top
        Return loc
    End Function

    Private Sub PrintOrder(sender As Object, e As EventArgs) Handles cmdImprimir.Click, cmdImprimirPedido.Click
        If _currentOrderId = ID_PEDIDO_NULO Then Exit Sub
        Dim mr As New MostrarReport(ReportPosition(), fr_botones.Size)
        mr.ImprimirPedido(_database, _currentOrderId, _currentOrderSupplier.nombre, _database.obtenerDirecciomProveedor(_currentOrderSupplier.codigo),
                          _currentOrderDate, CONFIGURACION, False, "")
    End Sub

    Private Sub SendOrder(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        If _currentOrderId = ID_PEDIDO_NULO Then Exit Sub
        Dim contacto As String = ""
        ' The supplier's email and the contacto text go to PrintAndSendOrder together with a new
        ' Proveedor that copies the order's supplier.
        Dim email = OrderReportHelper.GetSupplierContactInfo(_database, _currentOrderSupplier.codigo, contacto)
        OrderReportHelper.PrintAndSendOrder(_database, _utilities, _currentOrderId, New Proveedor(_currentOrderSupplier.codigo, _currentOrderSupplier.nombre),
                                            email, contacto, ReportPosition(), fr_botones.Size)
    End Sub

    Private Sub OpenEntry(sender As Object, e As EventArgs) Handles cmdEntrada.Click
        If _currentOrderId = ID_PEDIDO_NULO Then Exit Sub
        ' Opens the shared entry form with the selected order id.
        frmEntradaPedido.Instance(_database, _utilities, OrderReportHelper.EmployeePermissions, _currentOrderId).Show()
    End Sub

    Private Sub EditOrder(sender As Object, e As EventArgs) Handles cmdModificar.Click
        If _currentOrderId = ID_PEDIDO_NULO Then Exit Sub
        Dim f As New frmPedidos(_database, _utilities, OrderReportHelper.EmployeePermissions, _currentOrderId, New Proveedor(_currentOrderSupplier.codigo, _currentOrderSupplier.nombre))
        f.Show()
    End Sub

    Private Sub DeleteOrder(sender As Object, e As EventArgs) Handles cmdEliminar.Click
        If _currentOrderId = ID_PEDIDO_NULO Then Exit Sub
        If MsgBox("¿Desea eliminar el pedido " & _currentOrderId & " de " & _currentOrderSupplier.nombre & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, TITLE_APP) = MsgBoxResult.Yes Then
            ' The order's lines are deleted before the order row, and the list then reloads, which
            ' also clears the selection.
            modUtilidades.EjecutarSQL(_database, "DELETE FROM lineasPedido WHERE pedido = @p0", _currentOrderId)
            modUtilidades.EjecutarSQL(_database, "DELETE FROM pedidos WHERE id = @p0", _currentOrderId)
            LoadHistorico()
        End If
    End Sub
#End Region

    Private Sub CloseForm(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub OpenHelp(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        AbrirAyuda(lblTitulo.Text)
    End Sub

End Class
