' frmHistorico: the order history, from the program's start.
Public Class HistoricoTests
    Implements IDisposable

    ''' <summary>
    ''' Orders 7, 8 and 9 are dated 3 days, 0 days and 3 months before today, so the period filters
    ''' give the same result on any run.
    ''' </summary>
    Private ReadOnly bd As ConexionBD.ConexionBD = NuevaBD()
    Private f As frmHistorico

    Public Sub New()
        For Each sql As String In {
            "INSERT INTO proveedores (id, nombre) VALUES (2, 'Aceites Norte')",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio) VALUES (7, '" & Date.Today.AddDays(-3).ToString("yyyy-MM-dd") & "', 1, 10, 1, 11)",
            "INSERT INTO lineasPedido (pedido, producto, nombre, cantidad, coste, importe, iva) VALUES (7, 1, 'Harina de trigo', 4, 2.5, 10, 10)",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio) VALUES (8, '" & Date.Today.ToString("yyyy-MM-dd") & "', 2, 20, 2, 22)",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio) VALUES (9, '" & Date.Today.AddMonths(-3).ToString("yyyy-MM-dd") & "', 1, 5, 0, 5)"}
            bd.Insert_BD_Local("", sql, "")
        Next
        f = Abrir("historico", bd)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    Private Function Pedidos() As Long()
        Return f.gridHistorico.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells("Pedido").Value)).ToArray()
    End Function

    Private Sub ElegirPedido7()
        ' Gives order 7's row index, or -1 when it is not listed.
        ClicCelda(f.gridHistorico, "Pedido", Array.IndexOf(Pedidos(), 7L))
    End Sub

    <Fact>
    Public Sub SeAbreConLosPedidosDelPeriodoDeTodosLosProveedores()
        ' Order 9, three months old, lies outside the opening period, and the newer order 8 comes
        ' first.
        Assert.Equal({8L, 7L}, Pedidos())
    End Sub

    <Fact>
    Public Sub ElProveedorYLasFechasEstrechanLaLista()
        PulsarProveedor(f.panelProveedor, "Aceites Norte")
        ' Only order 8 belongs to Aceites Norte.
        Assert.Equal({8L}, Pedidos())
        PulsarProveedor(f.panelProveedor, "TODOS LOS PROVEEDORES")
        f.dtpDesde.Value = Date.Today.AddMonths(-4)
        f.dtpHasta.Value = Date.Today.AddDays(-1)
        ' Changing the dates alone does not refilter, so the opening period's list stays.
        Assert.Equal({8L, 7L}, Pedidos())
        Pulsar(f.Button1)
        ' After Button1 the period runs from four months ago to yesterday. Order 8, dated today,
        ' drops out and order 9 comes in, with the newer order first.
        Assert.Equal({7L, 9L}, Pedidos())
    End Sub

    <Fact>
    Public Sub VerMuestraLasLineasYCerrarLasQuita()
        ElegirPedido7()
        Assert.Equal("7", f.lblNumero.Text)
        ' Order 7's supplier is supplier 1.
        Assert.Equal("Harinas del Sur", f.lblProveedor.Text)
        Pulsar(f.cmdVer)
        Esperar(1500)
        Assert.True(f.frEstadoPedido.Visible)
        ' Order 7 has a single line.
        Assert.Equal(1, f.gridPedido.Rows.Count)
        Assert.Equal("Harina de trigo", f.gridPedido.Rows(0).Cells("Producto").Value)
        Pulsar(f.cmdCerrarDetalles)
        Assert.False(f.frEstadoPedido.Visible)
    End Sub

    <Fact>
    Public Sub ConLosDetallesAbiertosOtroPedidoMuestraSusLineas()
        ElegirPedido7()
        Pulsar(f.cmdVer)
        ClicCelda(f.gridHistorico, "Pedido", Array.IndexOf(Pedidos(), 8L))
        ' Order 8 has no lines. The open details follow the click and empty, while the total shows
        ' its price of 22.
        Assert.Equal(0, f.gridPedido.Rows.Count)
        Assert.Equal(FormatNumber(22, OrderReportHelper.DecimalPlaces), f.txtTotalPedido.Text)
    End Sub

    <Fact>
    Public Sub ImprimirMuestraElInformeDelPedido()
        ElegirPedido7()
        Pulsar(f.cmdImprimirPedido)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(v) v.Text = "Vista previa")
    End Sub

    <Fact>
    Public Sub EntradaYModificarAbrenSusPantallasEnElPedido()
        ElegirPedido7()
        Pulsar(f.cmdEntrada)
        Esperar()
        Dim entrada = Abierto(Of frmEntradaPedido)()
        ' The goods-in screen opens already on order 7. Modificar then opens the order screen with
        ' its supplier and its one line.
        Assert.Equal("7", entrada.lblNumPedido.Text)
        Pulsar(f.cmdModificar)
        Esperar()
        Dim pedido = Abierto(Of frmPedidos)()
        Assert.Equal("Harinas del Sur", pedido.lblNomProveedor.Text)
        Assert.Equal(1, pedido.gridPedido.Rows.Count)
    End Sub

End Class
