' frmEntradaPedido: goods received against the pending orders, from the program's start.
Public Class EntradaTests
    Implements IDisposable

    ''' <summary>
    ''' A new database for each test instance. The constructor adds two suppliers and orders 7, 8
    ''' and 9 on top of what NuevaBD gives, which includes supplier 1, named Harinas del Sur in
    ''' these tests.
    ''' </summary>
    Private ReadOnly bd As ConexionBD.ConexionBD = NuevaBD()
    Private f As frmEntradaPedido

    Public Sub New()
        ' Order 7 belongs to supplier 1 and has two lines: 4 × 2.5 = 10 and 5 × 3 = 15. That gives
        ' neto 25, tax 2.5 at 10 % and price 27.5. Order 8 belongs to Aceites Norte. Order 9 has
        ' estado 1, the value cmdCerrarPedido writes, so it is left out of the pending list.
        For Each sql As String In {
            "INSERT INTO proveedores (id, nombre) VALUES (2, 'Aceites Norte')",
            "INSERT INTO proveedores (id, nombre) VALUES (3, 'Sin Pedidos')",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio) VALUES (7, '2026-12-01', 1, 25, 2.5, 27.5)",
            "INSERT INTO lineasPedido (pedido, producto, nombre, codBarras, cantidad, coste, importe, iva, precioVenta) VALUES (7, 1, 'Harina de trigo', 'HAR-000001', 4, 2.5, 10, 10, 4)",
            "INSERT INTO lineasPedido (pedido, producto, nombre, codBarras, cantidad, coste, importe, iva, precioVenta) VALUES (7, 2, 'Harina de maíz', 'HAR-000002', 5, 3, 15, 10, 5)",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio) VALUES (8, '2026-11-20', 2, 20, 2, 22)",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio, estado) VALUES (9, '2026-11-10', 1, 5, 0, 5, 1)"}
            bd.Insert_BD_Local("", sql, "")
        Next
        f = Abrir("entrada", bd)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    Private Function Pedidos() As Long()
        ' Order numbers in the pending grid, top to bottom. ElegirPedido7 uses them to find order
        ' 7's row.
        Return f.gridPedidos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("codPedido").Value)).ToArray()
    End Function

    Private Sub ElegirPedido7()
        ' Array.IndexOf gives -1 when order 7 is not listed, for example after a supplier filter
        ' that hides it.
        ClicCelda(f.gridPedidos, "codPedido", Array.IndexOf(Pedidos(), 7L))
        ' The tests read the order's labels and line grid only after this pause.
        Esperar(1500)
    End Sub

    ' The order's first line clicked, received in full at its cost, priced at 5.
    Private Sub RecibirTrigo()
        ' Row 0 is Harina de trigo, so the entry is 4 units at cost 2.5.
        ClicCelda(f.gridDetallesPedido, "Nombre", 0)
        f.txtPrecio.Text = "5"
        Pulsar(f.cmdAceptar)
    End Sub

    <Fact>
    Public Sub SeAbreConLosProveedoresYLosPedidosPendientes()
        Dim botones = Todos(Of PanelTactil.ObjetoPanel)(f.panelProveedor).Select(Function(b) CType(b.Valor, Proveedor).nombre).ToArray()
        Assert.Equal({"TODOS LOS PROVEEDORES", "Aceites Norte", "Harinas del Sur"}, botones)
        ' Order 9 is missing because its estado is 1. Supplier 3 has no order and gets no button.
        Assert.Equal({8L, 7L}, Pedidos())
    End Sub

    <Fact>
    Public Sub ElProveedorElegidoEstrechaLosPedidos()
        PulsarProveedor(f.panelProveedor, "Harinas del Sur")
        ' Of the pending orders, only 7 belongs to Harinas del Sur, supplier 1.
        Assert.Equal({7L}, Pedidos())
    End Sub

    <Fact>
    Public Sub UnPedidoPulsadoMuestraSusDatosYLineas()
        ElegirPedido7()
        Assert.Equal("7", f.lblNumPedido.Text)
        ' The stored date '2026-12-01' is shown as day/month/year.
        Assert.Equal("01/12/2026", f.lblFecha.Text)
        Assert.Equal(2, f.gridDetallesPedido.Rows.Count)
    End Sub

    <Fact>
    Public Sub UnCodigoConReturnEstrechaLasLineas()
        ElegirPedido7()
        f.txtCodProducto.Text = "HAR-000002"
        Teclear(f.txtCodProducto, vbCr)
        ' Return after the barcode keeps only the matching line of order 7, here the maíz one.
        Assert.Equal(1, f.gridDetallesPedido.Rows.Count)
        Assert.Equal("Harina de maíz", f.lblNomProducto.Text)
        ' A product that is not on the order shows its own sale price, and no stock as its barcode.
        bd.Insert_BD_Local("", "INSERT INTO Productos (idProducto, idProdProv, Descripcion, costeRef, precioVenta, stock, pedidoMin, Proveedor) VALUES (3, 'ACE-000003', 'Aceite de oliva', 6, 9, 12, 24, 2)", "")
        f.txtCodProducto.Text = "ACE-000003"
        Teclear(f.txtCodProducto, vbCr)
        Assert.Equal("Aceite de oliva", f.lblNomProducto.Text)
        ' The product has no line in lineasPedido, so lblCodBarras stays empty while the name and
        ' the price 9 come from Productos.
        Assert.Equal("", f.lblCodBarras.Text)
        Assert.Equal("9", f.txtPrecio.Text)
    End Sub

    <Fact>
    Public Sub UnaLineaRecibidaPasaALasEntradas()
        ElegirPedido7()
        ClicCelda(f.gridDetallesPedido, "Nombre", 0)
        ' Units start at the line's full ordered quantity.
        Assert.Equal("4", f.txtUnidades.Text)
        f.txtCoste.Text = ""
        Teclear(f.txtCoste, "2a")
        ' The letter is refused and only the digit stays.
        Assert.Equal("2", f.txtCoste.Text)
        ' The line's total with its 10 % tax.
        Assert.Equal(8.8, CDbl(f.lblTotal.Tag))
        f.txtPrecio.Text = "5"
        ' 60.00 is (5 − 2) / 5 × 100, the margin over the sale price; measured over the cost it
        ' would be 150.
        Assert.Equal("60.00", f.txtBeneficio.Text)
        ' A margin of 100 % or more gives no price, and the price stays.
        f.txtBeneficio.Text = "100"
        Assert.Equal("5", f.txtPrecio.Text)
        Pulsar(f.cmdAceptar)
        Assert.Equal(1, f.gridEntrada.Rows.Count)
        Assert.Equal("Harina de trigo", f.gridEntrada.Rows(0).Cells("NOMBRE").Value)
        ' The entry stores 8, the total before tax, while lblTotal.Tag held 8.8.
        Assert.Equal(8.0, CDbl(f.gridEntrada.Rows(0).Cells("TOTAL COMPRA").Value))
    End Sub

    <Fact>
    Public Sub UnaEntradaConfirmadaSeQuita()
        ElegirPedido7()
        RecibirTrigo()
        ' Row 1 is Harina de maíz, received at its ordered 5 units and priced at 6.
        ClicCelda(f.gridDetallesPedido, "Nombre", 1)
        f.txtPrecio.Text = "6"
        Pulsar(f.cmdAceptar)
        Assert.Equal(2, f.gridEntrada.Rows.Count)
        ' The answer for frmEliminarEntrada is set before the click that raises it.
        Responder("frmEliminarEntrada", DialogResult.OK)
        ' Clicking row 1 removes the maíz entry and leaves the trigo one.
        ClicCelda(f.gridEntrada, "NOMBRE", 1)
        Assert.Equal({"Harina de trigo"}, f.gridEntrada.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("NOMBRE").Value.ToString).ToArray())
        ' The order's other line keeps its own quantity.
        Assert.Equal({4.0, 5.0}, bd.ConsultaBD_DataTable("SELECT cantidad FROM lineasPedido WHERE pedido = 7 ORDER BY producto").Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub LasEntradasConDecimalesSeQuitanConComaDecimal()
        ' Entries with fractional units, 1.5 of trigo and 2.5 of maíz, are written straight to
        ' entrada_mercancia.
        For Each sql As String In {
            "INSERT INTO entrada_mercancia (num_pedido, cod_articulo, cod_barras, nombre, unidades, importe_total, observaciones) VALUES (7, 1, 'HAR-000001', 'Harina de trigo', 1.5, 3.75, '')",
            "INSERT INTO entrada_mercancia (num_pedido, cod_articulo, cod_barras, nombre, unidades, importe_total, observaciones) VALUES (7, 2, 'HAR-000002', 'Harina de maíz', 2.5, 7.5, '')"}
            bd.Insert_BD_Local("", sql, "")
        Next
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' Under es-ES, 1.5 formats as "1,5", so deletion is checked with a comma as the decimal
        ' separator.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Try
            ElegirPedido7()
            Responder("frmEliminarEntrada", DialogResult.OK)
            ' Row 0 is the 1.5 entry. After it is deleted 2.5 units remain, and the order's
            ' recibido falls to the same 2.5.
            ClicCelda(f.gridEntrada, "NOMBRE", 0)
            Assert.Equal(2.5, CDbl(Consultar(bd, "SELECT SUM(unidades) FROM entrada_mercancia")))
            Assert.Equal(2.5, CDbl(Consultar(bd, "SELECT recibido FROM pedidos WHERE id = 7")))
        Finally
            ' Restored in Finally, so a failing assertion does not leave es-ES on this thread for
            ' later tests.
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub LaPrimeraEntradaTambienSeQuita()
        ElegirPedido7()
        RecibirTrigo()
        Responder("frmEliminarEntrada", DialogResult.OK)
        ' Deleting row 0 of a one-row grid must leave it empty.
        ClicCelda(f.gridEntrada, "NOMBRE", 0)
        Assert.Equal(0, f.gridEntrada.Rows.Count)
    End Sub

    <Fact>
    Public Sub SinPedidoConProveedorMuestraSusLineasPendientes()
        PulsarProveedor(f.panelProveedor, "Harinas del Sur")
        Pulsar(f.cmdSinPedido)
        ' With no order chosen, the supplier's pending lines appear: those of order 7, since order
        ' 9 (estado 1) has none.
        Assert.Equal({"Harina de trigo", "Harina de maíz"}, f.gridDetallesPedido.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Nombre").Value.ToString).ToArray())
    End Sub

    ' The first line received without an order writes the next order's headers and its line, and leaves
    ' the other orders' rows as they were; deleting it touches no order.
    <Fact>
    Public Sub SinPedidoLaPrimeraLineaAbreUnPedidoNuevo()
        ' Order 5 already exists in the CABECERASPEDIDOS tables with 10 units, and ULTIMACOMPRA
        ' holds 5. The pedidos row 6 is closed, with 9 received of 9.
        For Each sql As String In {
            "INSERT INTO CABECERASPEDIDOS (CodigoPedido, CodigoProveedor) VALUES (5, 2)",
            "INSERT INTO PedidosPdtsRecibir (CodigoPedido, CodigoProveedor, Unidades, ttl) VALUES (5, 2, 10, 50)",
            "INSERT INTO LINEASPEDIDOS (CodigoLineaPedido, CodigoPedido, CodigoArticulo, Unidades) VALUES (1, 5, 1, 10)",
            "INSERT INTO ULTIMACOMPRA VALUES (5, 3, '')",
            "INSERT INTO pedidos (id, fecha, proveedor, estado, recibido) VALUES (6, '2026-10-01', 2, 1, 9)",
            "INSERT INTO lineasPedido (pedido, producto, nombre, cantidad) VALUES (6, 1, 'Harina de trigo', 9)"}
            bd.Insert_BD_Local("", sql, "")
        Next
        PulsarProveedor(f.panelProveedor, "Harinas del Sur")
        Pulsar(f.cmdSinPedido)
        RecibirTrigo()
        Assert.Equal(1, f.gridEntrada.Rows.Count)
        ' The new entry and the new order both take number 6, one past ULTIMACOMPRA's 5, for
        ' supplier 1.
        Assert.Equal(1L, CLng(Consultar(bd, "SELECT CodigoProveedor FROM CABECERASPEDIDOSENTRADA WHERE CodigoEntradaPedido = 6")))
        Assert.Equal(1L, CLng(Consultar(bd, "SELECT CodigoProveedor FROM CABECERASPEDIDOS WHERE CodigoPedido = 6")))
        ' Order 5's 10 units stay, and the new order adds a row with the 4 units received.
        Assert.Equal({10.0, 4.0}, bd.ConsultaBD_DataTable("SELECT Unidades FROM PedidosPdtsRecibir ORDER BY CodigoPedido").Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0))).ToArray())
        Assert.Equal({10.0, 4.0}, bd.ConsultaBD_DataTable("SELECT Unidades FROM LINEASPEDIDOS ORDER BY CodigoPedido").Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0))).ToArray())
        ' ULTIMACOMPRA now points to order 6 with line number 0.
        Assert.Equal({6L, 0L}, bd.ConsultaBD_DataTable("SELECT CodigoCabeceraPedido, NumeroLineaPedido FROM ULTIMACOMPRA").Rows(0).ItemArray.Select(Function(v) CLng(v)).ToArray())
        Responder("frmEliminarEntrada", DialogResult.OK)
        ClicCelda(f.gridEntrada, "NOMBRE", 0)
        Assert.Equal(0, f.gridEntrada.Rows.Count)
        ' The pedidos row 6 shares its number with the new order 6, so its unchanged 9s show the
        ' deletion did not reach it.
        Assert.Equal(9.0, CDbl(Consultar(bd, "SELECT cantidad FROM lineasPedido WHERE pedido = 6")))
        Assert.Equal(9.0, CDbl(Consultar(bd, "SELECT recibido FROM pedidos WHERE id = 6")))
    End Sub

    <Fact>
    Public Sub SinPedidoSinProveedorAvisaYResaltaLosProveedores()
        ' Answers are registered before the clicks that open frmPrincipal and the message box.
        Responder("frmPrincipal", DialogResult.OK)
        Pulsar(f.picNuevoProveedor)
        Responder("MessageBoxForm", DialogResult.OK)
        Pulsar(f.cmdSinPedido)
        Assert.True(f.tmrResaltoProveedor.Enabled)
    End Sub

    <Fact>
    Public Sub CerrarPedidoConfirmadoLoQuitaDeLosPendientes()
        ElegirPedido7()
        Responder("frmConfirmacion", DialogResult.OK)
        Pulsar(f.cmdCerrarPedido)
        ' Closing writes estado 1, the same value order 9 was seeded with.
        Assert.Equal(1L, Consultar(bd, "SELECT estado FROM pedidos WHERE id = 7"))
        Assert.Empty(CType(f.gridPedidos.DataSource, DataTable).Rows)
    End Sub

    <Fact>
    Public Sub ImprimirMuestraElInformeDelPedido()
        ElegirPedido7()
        Pulsar(f.cmdImprimir)
        ' The report preview is found among the open forms by its caption.
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(v) v.Text = "Vista previa")
    End Sub

    <Fact>
    Public Sub AbiertaConUnNumeroEligeEsePedido()
        ' The constructor's form is closed, then one is opened through Instance with order number
        ' 7, which is chosen without any click.
        f.Close()
        f = frmEntradaPedido.Instance(bd, Utilidades(bd), Permisos(), 7)
        f.Show()
        Esperar()
        Assert.Equal("7", f.lblNumPedido.Text)
        Assert.Equal(2, f.gridDetallesPedido.Rows.Count)
    End Sub

End Class
