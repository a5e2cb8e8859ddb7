' frmPedidos: each job of the purchase-order screen, from the program's start.
Public Class PedidosTests
    Implements IDisposable

    Private ReadOnly bd As ConexionBD.ConexionBD = NuevaBD()
    ''' <summary>
    ''' The form opens in the field initializer, so each test starts with an empty order.
    ''' </summary>
    Private ReadOnly f As frmPedidos = Abrir("pedidos", bd)

    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    ' Supplier chosen, "Harina de trigo" clicked, 4 units at 2.5 asked for.
    Private Sub PedirHarina()
        PulsarProveedor(f.panelProveedor, "Harinas del Sur")
        ' Row 0 of the product grid is product 2; as the later test shows, its cost is 3 per unit.
        ClicCelda(f.gridProductos, FLD_PROD_DESCRIPCION, 1)
        f.txtUnidades.Text = ""
        Teclear(f.txtUnidades, "4")
        Pulsar(f.cmdPedir)
    End Sub

    <Fact>
    Public Sub SeAbreConLosProveedoresDelCliente()
        Dim botones = Todos(Of PanelTactil.ObjetoPanel)(f.panelProveedor)
        Assert.Equal({"Harinas del Sur"}, botones.Select(Function(b) CType(b.Valor, Proveedor).nombre).ToArray())
    End Sub

    <Fact>
    Public Sub ElProveedorElegidoMuestraSusProductos()
        PulsarProveedor(f.panelProveedor, "Harinas del Sur")
        Assert.Equal("Harinas del Sur", f.lblNomProveedor.Text)
        Assert.Equal(2, f.gridProductos.Rows.Count)
    End Sub

    <Fact>
    Public Sub LasBusquedasEstrechanLaListaDeProductos()
        PulsarProveedor(f.panelProveedor, "Harinas del Sur")
        f.txtBuscaNombre.Text = "maíz"
        ' Setting Text alone refilters, and a part of the name is enough to match.
        Assert.Equal({"Harina de maíz"}, f.gridProductos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(FLD_PROD_DESCRIPCION).Value.ToString).ToArray())
        f.txtBuscaNombre.Text = ""
        ' "0001" matches only the trigo product's code.
        f.txtBuscaCodigo.Text = "0001"
        Assert.Equal("Harina de trigo", f.gridProductos.Rows(0).Cells(FLD_PROD_DESCRIPCION).Value)
        Assert.Equal(1, f.gridProductos.Rows.Count)
    End Sub

    <Fact>
    Public Sub UnProductoPedidoSumaSuLineaYSusTotales()
        PulsarProveedor(f.panelProveedor, "Harinas del Sur")
        ClicCelda(f.gridProductos, FLD_PROD_DESCRIPCION, 1)
        Assert.Equal("Harina de trigo", f.lblNomProducto.Text)
        Assert.Equal("10", f.lblStockActual.Text)
        f.txtUnidades.Text = ""
        Teclear(f.txtUnidades, "4x")
        ' The letter is refused. 4 × 2.5 = 10 shows as the line total before Pedir is pressed.
        Assert.Equal("4", f.txtUnidades.Text)
        Assert.Equal(FormatNumber(10, 2), f.lblTotal.Text)
        Pulsar(f.cmdPedir)
        Assert.Equal(1, f.gridPedido.Rows.Count)
        Assert.Equal(FormatNumber(10, 2), f.txtNeto.Text)
        ' Tax 1 is 10 % of 10, giving a total of 11.
        Assert.Equal(FormatNumber(1, 2), f.txtImpuesto.Text)
        Assert.Equal(FormatNumber(11, 2), f.txtTotal.Text)
    End Sub

    ' Each shown button of the bar lies in the form, off Panel1 and on top where it is clicked; the
    ' units box lies inside its panel.
    <Fact>
    Public Sub LaBarraYLasUnidadesSeVen()
        For Each b As Button In Todos(Of Button)(f.fr_botones).Where(Function(x) x.Visible)
            ' The button's bounds are moved from fr_botones coordinates to the form's by adding
            ' the bar's offset.
            Dim r As New Rectangle(b.Left + f.fr_botones.Left, b.Top + f.fr_botones.Top, b.Width, b.Height)
            Assert.True(f.ClientRectangle.Contains(r) AndAlso Not f.Panel1.Bounds.IntersectsWith(r), b.Text)
            ' The visible control at the button's centre must be the button itself, so no sibling
            ' covers it.
            Assert.Same(b, f.fr_botones.GetChildAtPoint(New Point(b.Left + b.Width \ 2, b.Top + b.Height \ 2), GetChildAtPointSkip.Invisible))
        Next
        Assert.True(f.txtUnidades.Parent.ClientRectangle.Contains(f.txtUnidades.Bounds))
    End Sub

    <Fact>
    Public Sub UnaLineaPulsadaSaleDelPedido()
        PedirHarina()
        ClicCelda(f.gridPedido, "Producto", 0)
        Assert.Equal(0, f.gridPedido.Rows.Count)
        ' Removing the only line brings the total back to 0.
        Assert.Equal(FormatNumber(0, 2), f.txtTotal.Text)
    End Sub

    <Fact>
    Public Sub GrabarGuardaElPedidoDondeLoLeenLasOtrasPantallas()
        PedirHarina()
        Pulsar(f.cmdGrabarPedido)
        ' The database holds only this order, so the single id read is its id.
        Dim id As Long = Consultar(bd, "SELECT id FROM pedidos")
        Assert.Equal(CStr(id), f.lblNumPedido.Text)
        ' Price 11 is 10 plus 10 % tax, and the line keeps its 4 units.
        Assert.Equal(11.0, Consultar(bd, "SELECT precio FROM pedidos"))
        Assert.Equal(4.0, Consultar(bd, "SELECT cantidad FROM lineasPedido WHERE pedido = " & id))

        Dim entrada As frmEntradaPedido = Abrir("entrada", bd)
        ' The goods-in and payments screens both show the saved order in their first row.
        Assert.Equal(id, CLng(entrada.gridPedidos.Rows(0).Cells("codPedido").Value))
        Dim pagos As frmPagosPendientes = Abrir("pagos", bd)
        Assert.Equal(id, CLng(pagos.gridHistorico.Rows(0).Cells(NOMBRE_COLUMNA_PEDIDOS.ID).Value))
    End Sub

    <Fact>
    Public Sub CancelarYNuevoEmpiezanOtroPedido()
        PedirHarina()
        Pulsar(f.cmdCancelarPedido)
        Assert.Equal(0, f.gridPedido.Rows.Count)
        PedirHarina()
        Pulsar(f.cmdGrabarPedido)
        Assert.True(f.cmdNuevoPedido.Visible)
        Pulsar(f.cmdNuevoPedido)
        Assert.Equal("Sin Pedido", f.lblNumPedido.Text)
        Assert.Equal(0, f.gridPedido.Rows.Count)
        ' Cancel wrote nothing: only the second order was saved, and Nuevo clears the form back to
        ' "Sin Pedido".
        Assert.Equal(1L, Consultar(bd, "SELECT COUNT(*) FROM pedidos"))
    End Sub

    <Fact>
    Public Sub ImprimirMuestraElInformeDelPedido()
        PedirHarina()
        Pulsar(f.cmdGrabarPedido)
        Pulsar(f.cmdImprimir)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(v) v.Text = "Vista previa")
    End Sub

    ' Enviar hands the order to OrderReportHelper with the supplier's address; with one, the report
    ' goes attached to a mail, written to the pickup folder.
    <Fact>
    Public Sub ElPedidoSeEnviaConSuInformeAdjunto()
        PedirHarina()
        Pulsar(f.cmdGrabarPedido)
        Dim id As Long = Consultar(bd, "SELECT id FROM pedidos")
        Dim carpeta As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "correo-pruebas")
        ' The folder is removed first, so Single finds exactly the one .eml this call writes;
        ' Single throws on none or several.
        If IO.Directory.Exists(carpeta) Then IO.Directory.Delete(carpeta, True)
        OrderReportHelper.PrintAndSendOrder(bd, Utilidades(bd), id, New Proveedor(1, "Harinas del Sur"), "ventas@harinas.test", "Ana", Point.Empty, f.fr_botones.Size)
        Dim correo As String = IO.File.ReadAllText(IO.Directory.GetFiles(carpeta, "*.eml").Single())
        Assert.Contains("To: ventas@harinas.test", correo)
        Assert.Contains("content-disposition: attachment", correo.ToLower())
    End Sub

    <Fact>
    Public Sub UnPedidoAbiertoPorNumeroSePuedeCambiarYGrabar()
        PedirHarina()
        Pulsar(f.cmdGrabarPedido)
        Dim id As Long = Consultar(bd, "SELECT id FROM pedidos")
        ' A second form opened with the saved id loads the supplier, the line and the total of 11.
        Dim g As New frmPedidos(bd, Utilidades(bd), Permisos(), id)
        g.Show()
        Esperar()
        Assert.Equal("Harinas del Sur", g.lblNomProveedor.Text)
        Assert.Equal(1, g.gridPedido.Rows.Count)
        Assert.Equal(FormatNumber(11, 2), g.txtTotal.Text)
        ClicCelda(g.gridProductos, FLD_PROD_DESCRIPCION, 0)
        g.txtUnidades.Text = "2"
        Pulsar(g.cmdPedir)
        ClicCelda(g.gridPedido, "Producto", 0)
        Pulsar(g.cmdGrabarPedido)
        ' Saving again rewrites the same order instead of adding one.
        Assert.Equal(1L, Consultar(bd, "SELECT COUNT(*) FROM pedidos"))
        Assert.Equal(2L, Consultar(bd, "SELECT producto FROM lineasPedido WHERE pedido = " & id))
        ' 6.6 is 2 × 3 plus 10 % tax. The third argument compares to 6 decimal places.
        Assert.Equal(6.6, Consultar(bd, "SELECT precio FROM pedidos"), 6)
    End Sub

    ' Saved again with 5 of its 11 paid, a second line makes it owe 22 - 5.
    <Fact>
    Public Sub UnPedidoRegrabadoDebeSuNuevoTotalMenosLoPagado()
        PedirHarina()
        Pulsar(f.cmdGrabarPedido)
        bd.Update_BD_Local("pedidos", "importepagado = 5", "")
        PedirHarina()
        Pulsar(f.cmdGrabarPedido)
        ' Two trigo lines of 10 each make neto 20 and price 22, and 22 − 5 = 17 is what is left to
        ' pay.
        Assert.Equal(17.0, Consultar(bd, "SELECT importePendientePago FROM pedidos"))
    End Sub

End Class
