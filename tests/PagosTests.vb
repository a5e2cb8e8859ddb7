' frmPagosPendientes: the orders still to pay and the remittance batches, from the program's start.
Public Class PagosTests
    Implements IDisposable

    Private ReadOnly bd As ConexionBD.ConexionBD = NuevaBD()
    Private f As frmPagosPendientes

    Public Sub New()
        ' Order 7 owes 121. Order 8 is part-paid, 20 of 55. Order 9 is paid, and order 10 is seven
        ' months old. Remittance 2 is closed with 15; remittance 3 has no close date and holds 50
        ' + 20.
        Dim hoy As String = Date.Today.ToString("yyyy-MM-dd")
        For Each sql As String In {
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio) VALUES (7, '" & Date.Today.AddDays(-3).ToString("yyyy-MM-dd") & "', 1, 100, 21, 121)",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio, importepagado, tienepagoparcial) VALUES (8, '" & hoy & "', 1, 50, 5, 55, 20, 1)",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio, pagado) VALUES (9, '" & hoy & "', 1, 80, 8, 88, 1)",
            "INSERT INTO pedidos (id, fecha, proveedor, neto, iva, precio) VALUES (10, '" & Date.Today.AddMonths(-7).ToString("yyyy-MM-dd") & "', 1, 30, 3, 33)",
            "INSERT INTO RemesasAbonos (IdRemesa, FechaCierre) VALUES (2, '2026-11-30')",
            "INSERT INTO RemesasAbonos (IdRemesa) VALUES (3)",
            "INSERT INTO Clientes (CodCliente, Nombre, Tienda) VALUES (1, 'Harinas del Sur', 2)",
            "INSERT INTO Pagos (idPago, IdPedido, FchPedido, IdCliente) VALUES (1, 7, '" & hoy & "', 1)",
            "INSERT INTO Pagos (idPago, IdPedido, FchPedido, IdCliente) VALUES (2, 8, '" & hoy & "', 1)",
            "INSERT INTO Remesas_Pagos VALUES (3, 1, 1, 50, 'Pago 1')",
            "INSERT INTO Remesas_Pagos VALUES (3, 2, 1, 20, 'Pago 2')",
            "INSERT INTO Remesas_Pagos VALUES (2, 1, 1, 15, 'Pago antiguo')"}
            bd.Insert_BD_Local("", sql, "")
        Next
        f = Abrir("pagos", bd)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    Private Function Pedidos() As Long()
        Return f.gridHistorico.Rows.Cast(Of DataGridViewRow).Select(Function(r) CLng(r.Cells(NOMBRE_COLUMNA_PEDIDOS.ID).Value)).ToArray()
    End Function

    <Fact>
    Public Sub SeAbreConLosPedidosPorPagarYLaRemesaAbierta()
        ' Order 9 is paid and order 10 is outside the period, which leaves 8 and 7.
        Assert.Equal({8L, 7L}, Pedidos())
        ' Row 0 is order 8, the only order with a partial payment.
        Assert.Equal(Color.LightPink, f.gridHistorico.Rows(0).Cells(NOMBRE_COLUMNA_PEDIDOS.FECHA_PAGO).Style.BackColor)
        Assert.Equal(1, f.cbBancos.Items.Count)
        Assert.Equal(1, f.cbFPago.Items.Count)
        ' The open remittance is 3, the one without FechaCierre.
        Assert.Equal("3", f.lblNumRemesa.Text)
        Assert.Equal(2, f.gridRemesa.Rows.Count)
        ' 50 + 20 comes from the two rows of remittance 3; the 15 belongs to the closed remittance
        ' 2.
        Assert.Equal(FormatNumber(70, OrderReportHelper.DecimalPlaces), f.lblTotalRemesa.Text)
    End Sub

    <Fact>
    Public Sub CompactarDejaLosPagosParcialesSinFechaYVuelve()
        ' Compactar keeps only order 8, the partly paid one, and the button then reads
        ' Descompactar. A second press brings back the full list.
        Pulsar(f.Button4)
        Assert.Equal({8L}, Pedidos())
        Assert.Equal("Descompactar", f.Button4.Text)
        Pulsar(f.Button4)
        Assert.Equal({8L, 7L}, Pedidos())
    End Sub

    <Fact>
    Public Sub NingunControlTapaOtro()
        For Each padre As Control In {f, f.Panel1, f.Panel2}
            Dim hijos = padre.Controls.Cast(Of Control).Where(Function(c) c.Visible).ToList()
            For Each a As Control In hijos
                ' Each visible child lies inside its parent's client area and overlaps no visible
                ' sibling, on the form and in both panels.
                Assert.True(padre.ClientRectangle.Contains(a.Bounds), a.Name)
                Assert.DoesNotContain(hijos, Function(b) b IsNot a AndAlso b.Bounds.IntersectsWith(a.Bounds))
            Next
        Next
    End Sub

    <Fact>
    Public Sub LasColumnasMuestranPedidoProveedorEImportes()
        Dim fila As DataGridViewRow = f.gridHistorico.Rows(0), pago As DataGridViewRow = f.gridRemesa.Rows(0)
        ' Cells are read through the designer columns' Index. Order 8 shows neto 50, tax 5 and
        ' price 55.
        Assert.Equal({"8", "Harinas del Sur", "50", "5", "55"}, {f.Pedido, f.proveedor, f.Neto, f.Impuesto, f.Importe}.Select(Function(c) CStr(fila.Cells(c.Index).Value)))
        ' The first remittance row is payment 1, for order 7.
        Assert.Equal({"7", "Harinas del Sur"}, {f.pedidoRemesa, f.ProveedorRemesa}.Select(Function(c) CStr(pago.Cells(c.Index).Value)))
    End Sub

    <Fact>
    Public Sub LaCeldaDeImprimirMuestraElInformeDelPedido()
        ClicCelda(f.gridHistorico, NOMBRE_COLUMNA_PEDIDOS.IMPRIMIR, 0)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(v) v.Text = "Vista previa")
    End Sub

    <Fact>
    Public Sub ImprimirMuestraElInformeDeLaRemesa()
        Pulsar(f.cmdImprimir)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(v) v.Text = "Vista previa")
    End Sub

    <Fact>
    Public Sub ElHistorialMuestraLasRemesasCerradas()
        Pulsar(f.cmdHistorialRemesas)
        Dim h = Abierto(Of frmHistoricoRemesas)()
        Dim remesas = Todos(Of DataGridView)(h)(0)
        Assert.Equal(1, remesas.Rows.Count)
        ' Only remittance 2 has a close date, and its total is its single payment of 15.
        Assert.Equal(2L, CLng(remesas.Rows(0).Cells(0).Value))
        Assert.Equal(FormatNumber(15, 2), remesas.Rows(0).Cells("Total").FormattedValue)
    End Sub

    <Fact>
    Public Sub UnPagoConfirmadoSaleDeLaRemesa()
        Responder("frmConfirmacion", DialogResult.OK)
        ' Row 0 is payment 1, worth 50. Removing it leaves payment 2 and a total of 20.
        ClicCelda(f.gridRemesa, "IdPedido", 0)
        Assert.Equal(1, f.gridRemesa.Rows.Count)
        Assert.Equal(FormatNumber(20, OrderReportHelper.DecimalPlaces), f.lblTotalRemesa.Text)
    End Sub

    <Fact>
    Public Sub ConClienteYTiendaLaRemesaMuestraSusPagos()
        f.Close()
        ' idCliente 1 and tienda 2 match the Clientes row the payments point to, and both payments
        ' stay listed.
        bd.idCliente = 1
        bd.tienda = 2
        f = Abrir("pagos", bd)
        Assert.Equal(2, f.gridRemesa.Rows.Count)
    End Sub

    <Fact>
    Public Sub NuevaRemesaPasaAlSiguienteNumeroSinPagos()
        Pulsar(f.cmdNuevaRemesa)
        ' The new number is one past the highest one, 3.
        Assert.Equal("4", f.lblNumRemesa.Text)
        Assert.Equal(0, f.gridRemesa.Rows.Count)
    End Sub

    <Fact>
    Public Sub SalirCierraYLaSiguienteInstanciaEsNueva()
        Pulsar(f.cmd_Salir)
        Assert.False(f.Visible)
        ' After Salir, Instance builds a new form instead of returning the closed one.
        Assert.NotSame(f, frmPagosPendientes.Instance(bd, Utilidades(bd)))
    End Sub

End Class
