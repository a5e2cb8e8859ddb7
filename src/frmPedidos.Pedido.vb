Imports EmbeddedResources

Partial Public Class frmPedidos
    Inherits System.Windows.Forms.Form

    'Foto del producto elegido, en el panel de datos del producto
    Friend WithEvents picFotoProd As PictureBox

    'Construye el formulario y lo ajusta a la pantalla y a los colores de la tienda, como las demás pantallas
    Private Sub configurarForm()
        InitializeComponent()

        'La foto va a la derecha del coste, ya escalado con la fuente del formulario
        picFotoProd = New PictureBox With {.Location = New Point(txtCoste.Right + 6, txtCoste.Top), .Size = New Size(64, 54), .SizeMode = PictureBoxSizeMode.Zoom}
        ' The photo box is added to the product panel before CambiarTamaño and ColorearFormulario
        ' run on the form, so it is already among the panel's controls when they do.
        frDatosProducto.Controls.Add(picFotoProd)

        'Panel6 y el de datos del producto, tan altos como las unidades que llevan debajo del total
        Panel6.Height = Label13.Bottom + 4
        ' This height is derived from Panel6.Bottom, so Panel6 must be sized first.
        frDatosProducto.Height = Panel6.Bottom + 4

        Dim resizer As New Redimensionar.Redimensionar
        resizer.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)

        FormColoring.Colorer = New Redimensionar.Colorear(_database.conexion, _utilities.disco_num, _utilities.proc)
        FormColoring.Colorer.ColorearFormulario(Me)

        'Como en las demás pantallas: Panel1 bajo la cabecera y la barra de botones bajo Panel1, todo dentro del formulario
        Panel1.Location = New Point(ClientSize.Width - Panel1.Width, fr_cabecera.Height + GAP_PANELES)
        Panel1.Height = ClientSize.Height - Panel1.Top - fr_botones.Height
        ' This places the bar exactly where Panel1 ends. For example, with a 60 header, a gap of
        ' 6, client height 700 and an 80 bar: Panel1.Top is 66, its height is 700-66-80=554, and
        ' fr_botones.Top is 60+554+6=620, which is 700-80.
        fr_botones.Top = fr_cabecera.Height + Panel1.Height + GAP_PANELES
    End Sub

    'Deja el formulario listo para un pedido nuevo
    Private Sub configurarParaNuevoPedido()
        ' With ID_PEDIDO_NULO, GrabarPedido inserts a new header, and deleting, printing and
        ' sending exit early; _supplier is kept.
        _currentOrderId = ID_PEDIDO_NULO
        gridPedido.Rows.Clear()
        lblNumPedido.Text = "Sin Pedido"
        frDatosProducto.Visible = False
        frDetallesPedido.Visible = True
        frFinPedido.Visible = False
        cmdPedir.Visible = True
        cmdGrabarPedido.Visible = True
        cmdCancelarPedido.Visible = True
        cmdNuevoPedido.Visible = False
        cmdEliminarPedido.Visible = False
        ' The grid is empty at this point, so the totals come out as zero and their labels are
        ' hidden.
        calcularTotales()
    End Sub

    'Muestra un pedido ya grabado: su proveedor, número, fecha, líneas y totales, para poder cambiarlo
    Private Sub cargarPedidoAbierto(ByVal idPedido As Long, ByVal proveedor As Proveedor)
        Dim cabecera As DataTable = ConsultarSQL(_database, "SELECT p.fecha, p.proveedor, v.nombre FROM pedidos p INNER JOIN proveedores v ON p.proveedor = v.id WHERE p.id = @p0", idPedido)
        ' An id with no header row, or with no matching supplier, falls back to a blank new order.
        If cabecera.Rows.Count = 0 Then
            configurarParaNuevoPedido()
            Exit Sub
        End If
        ' The reset must come before the fields below are set, because it would otherwise put the
        ' id back to ID_PEDIDO_NULO.
        configurarParaNuevoPedido()
        _currentOrderId = idPedido
        ' IIf evaluates both branches, so a Proveedor is built from the header row even when one
        ' was passed in.
        _supplier = IIf(proveedor Is Nothing, New Proveedor(cabecera.Rows(0)("proveedor"), cabecera.Rows(0)("nombre").ToString), proveedor)
        lblNomProveedor.Text = _supplier.nombre
        lblNumPedido.Text = idPedido & " - " & Format(cabecera.Rows(0)("fecha"), "dd/MM/yyyy")

        For Each linea As DataRow In ConsultarSQL(_database, "SELECT producto, nombre, cantidad, importe, iva FROM lineasPedido WHERE pedido = @p0 ORDER BY id", idPedido).Rows
            ' Cells follow the grid's column order: Código, Producto, Cant, Importe (the line
            ' total) and Impuesto (a percentage).
            gridPedido.Rows.Add(linea("producto"), linea("nombre"), linea("cantidad"), linea("importe"), linea("iva"))
        Next

        cmdCancelarPedido.Visible = False
        cmdEliminarPedido.Visible = True
        cmdNuevoPedido.Visible = True
        calcularTotales()
        ' This loads the order's supplier products so more lines can be added to a saved order.
        LoadProductos()
    End Sub

    'Muestra la foto del producto, o ninguna si no tiene
    Private Sub mostrarImagenEnPanel(ByVal foto As PictureBox, ByVal idProducto As Long)
        ' The box is cleared first so a product without a photo does not keep the previous
        ' product's photo.
        foto.Image = Nothing
        Dim tabla As DataTable = ConsultarSQL(_database, "SELECT imagenProducto FROM Productos WHERE idProducto = @p0", idProducto)
        If tabla.Rows.Count > 0 AndAlso Not IsDBNull(tabla.Rows(0)(FLD_PROD_IMAGEN)) Then
            foto.Image = Image.FromStream(New IO.MemoryStream(CType(tabla.Rows(0)(FLD_PROD_IMAGEN), Byte())))
        End If
    End Sub

    'Suma las líneas del pedido: neto, impuesto y total
    Private Sub calcularTotales()
        Dim neto, impuesto As Double
        For Each fila As DataGridViewRow In gridPedido.Rows
            neto += fila.Cells("Importe").Value
            ' Importe is already the line total, so tax is only a percentage of it; for example,
            ' 50 at 21 gives 10.5.
            impuesto += fila.Cells("Importe").Value * fila.Cells("Impuesto").Value / 100
        Next
        txtNeto.Text = FormatNumber(neto, 2)
        txtImpuesto.Text = FormatNumber(impuesto, 2)
        txtTotal.Text = FormatNumber(neto + impuesto, 2)
        ' txtImpuesto is not in this list, so it stays visible even with no lines.
        For Each c As Control In New Control() {txtNeto, txtTotal, Label7, Label2}
            c.Visible = gridPedido.Rows.Count > 0
        Next
    End Sub

    'Degradado bajo las etiquetas y paneles de importes, como la barra de frEntradaOK en la entrada de pedidos
    Private Sub PintarDegradado(sender As Object, e As PaintEventArgs) Handles Label13.Paint, Label15.Paint, Label2.Paint, Label7.Paint, Label9.Paint, Panel1.Paint, Panel6.Paint, lblTotal.Paint
        Dim alto As Integer = 3
        Dim control As Control = sender
        Dim lgbrush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(control.Width + 1, 0), Color.White, Color.SaddleBrown)
        ' The strip is the bottom three pixels of the control, shading from white on the left to
        ' brown on the right.
        e.Graphics.FillRectangle(lgbrush, 0, control.Height - alto, control.Width, alto)
    End Sub

    Private Sub OpenAyuda(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        AbrirAyuda(lblTitulo.Text)
    End Sub

    Private Sub CancelarPedido(sender As Object, e As EventArgs) Handles cmdCancelarPedido.Click
        configurarParaNuevoPedido()
    End Sub

    Private Sub NuevoPedido(sender As Object, e As EventArgs) Handles cmdNuevoPedido.Click
        configurarParaNuevoPedido()
    End Sub

    Private Sub EliminarPedido(sender As Object, e As EventArgs) Handles cmdEliminarPedido.Click
        If _currentOrderId <= ID_PEDIDO_NULO Then Exit Sub
        If MsgBox("¿Desea eliminar el pedido " & _currentOrderId & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, TITLE_APP) = MsgBoxResult.Yes Then
            borrarPedido()
        End If
    End Sub

    Private Sub borrarPedido()
        ' Lines are removed before their header row.
        EjecutarSQL(_database, "DELETE FROM lineasPedido WHERE pedido = @p0", _currentOrderId)
        EjecutarSQL(_database, "DELETE FROM pedidos WHERE id = @p0", _currentOrderId)
        configurarParaNuevoPedido()
    End Sub

    'Graba la cabecera y las líneas del pedido; un pedido ya grabado se reescribe
    Private Sub GrabarPedido(sender As Object, e As EventArgs) Handles cmdGrabarPedido.Click
        ' A missing supplier shows the same no-lines message.
        If _supplier Is Nothing OrElse gridPedido.Rows.Count = 0 Then
            MsgBox("El pedido no tiene líneas.", MsgBoxStyle.Exclamation, TITLE_APP)
            Exit Sub
        End If
        ' The saved amounts are read back from the totals text, so they are the two-decimal values
        ' calcularTotales wrote, parsed with the current culture.
        Dim neto As Double = CDbl(txtNeto.Text)
        Dim impuesto As Double = CDbl(txtImpuesto.Text)

        If _currentOrderId > ID_PEDIDO_NULO Then
            ' The pending amount is recomputed as the new price minus what was already paid; the
            ' old lines are then deleted and rewritten from the grid.
            EjecutarSQL(_database, "UPDATE pedidos SET proveedor = @p1, neto = @p2, iva = @p3, precio = @p4, importePendientePago = @p4 - importepagado WHERE id = @p0", _currentOrderId, _supplier.codigo, neto, impuesto, neto + impuesto)
            EjecutarSQL(_database, "DELETE FROM lineasPedido WHERE pedido = @p0", _currentOrderId)
        Else
            ' The price goes into both precio and importePendientePago (@p6), since nothing is
            ' paid yet.
            EjecutarSQL(_database, "INSERT INTO pedidos (fecha, idcliente, tienda, proveedor, neto, iva, precio, importePendientePago) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p6)",
                        Date.Today.ToString("yyyy-MM-dd"), _database.idCliente, _database.tienda, _supplier.codigo, neto, impuesto, neto + impuesto)
            ' The new order's id is read back as the largest id in pedidos, and the lines below
            ' use it.
            _currentOrderId = ConsultarSQL(_database, "SELECT MAX(id) FROM pedidos").Rows(0)(0)
        End If

        For Each fila As DataGridViewRow In gridPedido.Rows
            ' The unit cost is stored as line total over units, so 30 for 12 units gives 2.5. The
            ' product's idProdProv goes in codBarras, and its sale price goes in precioVenta, or 0
            ' if the product has none.
            EjecutarSQL(_database, "INSERT INTO lineasPedido (pedido, producto, nombre, codBarras, cantidad, coste, importe, iva, precioVenta) " &
                        "VALUES (@p0, @p1, @p2, (SELECT idProdProv FROM Productos WHERE idProducto = @p1), @p3, @p4, @p5, @p6, " &
                        "COALESCE((SELECT precioVenta FROM Productos WHERE idProducto = @p1), 0))",
                        _currentOrderId, fila.Cells("Código").Value, fila.Cells("Producto").Value, fila.Cells("Cant").Value,
                        fila.Cells("Importe").Value / fila.Cells("Cant").Value, fila.Cells("Importe").Value, fila.Cells("Impuesto").Value)
        Next

        lblNumPedido.Text = CStr(_currentOrderId)
        ' frFinPedido was sized over gridPedido in ArrangeButtons, so it covers the lines once the
        ' order is saved.
        frFinPedido.Visible = True
        frDatosProducto.Visible = False
        cmdCancelarPedido.Visible = False
        cmdEliminarPedido.Visible = True
        cmdNuevoPedido.Visible = True
    End Sub

    Private Sub ImprimirPedido(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        If _currentOrderId <= ID_PEDIDO_NULO Then Exit Sub
        Dim mr As New MostrarReport(posicionEspera(), fr_botones.Size)
        ' The order date is read again from the database.
        mr.ImprimirPedido(_database, _currentOrderId, _supplier.nombre, _database.obtenerDirecciomProveedor(_supplier.codigo), ConsultarSQL(_database, "SELECT fecha FROM pedidos WHERE id = @p0", _currentOrderId).Rows(0)(0), CONFIGURACION, False, "")
    End Sub

    Private Sub EnviarPedido(sender As Object, e As EventArgs) Handles cmdEnviar.Click
        If _currentOrderId <= ID_PEDIDO_NULO Then Exit Sub
        Dim contacto As String = ""
        Dim email As String = OrderReportHelper.GetSupplierContactInfo(_database, _supplier.codigo, contacto)
        OrderReportHelper.PrintAndSendOrder(_database, _utilities, _currentOrderId, _supplier, email, contacto, posicionEspera(), fr_botones.Size)
    End Sub

    'Donde aparece la espera mientras se hace el informe: sobre la barra de botones
    Private Function posicionEspera() As Point
        Dim margen As Integer = (Me.Width - Me.ClientSize.Width) / 2
        ' The X offset is half the horizontal border; the Y offset adds the whole non-client
        ' height. For example, widths 1000/984 give 8; heights 740/701 give 39; with Top 100 and
        ' the bar at 620, Y is 100+8+39+620=767.
        Return New Point(Me.Left + margen, Me.Top + margen + (Me.Height - Me.ClientSize.Height) + fr_botones.Top)
    End Function

    'Añade al pedido el producto elegido con sus unidades, su coste y su impuesto
    Private Sub PedirProducto(sender As Object, e As EventArgs) Handles cmdPedir.Click
        ' A line needs a chosen product row and units that pass comprobarUnidades.
        If gridProductos.CurrentRow Is Nothing OrElse Not comprobarUnidades(txtUnidades.Text) Then Exit Sub
        Dim fila As DataGridViewRow = gridProductos.CurrentRow
        ' A product without an IVA value is added at 0 percent.
        Dim iva As Double = IIf(IsDBNull(fila.Cells(FLD_PROD_IVA).Value), 0, fila.Cells(FLD_PROD_IVA).Value)
        ' The id and name come from ShowProductDetails, not the row; Importe is units times cost,
        ' so 12 at 2.5 gives 30.
        gridPedido.Rows.Add(_currentProductId, lblNomProducto.Text, aNumero(txtUnidades.Text), aNumero(txtUnidades.Text) * aNumero(txtCoste.Text), iva)
        ' The panel is hidden, so the next product must be clicked again.
        frDatosProducto.Visible = False
        calcularTotales()
    End Sub

    'Una línea pulsada sale del pedido
    Private Sub QuitarLinea(sender As Object, e As DataGridViewCellEventArgs) Handles gridPedido.CellClick
        ' Header clicks give -1.
        If e.RowIndex < 0 OrElse e.RowIndex >= gridPedido.Rows.Count Then Exit Sub
        ' Any click on a line removes it, with no confirmation.
        gridPedido.Rows.RemoveAt(e.RowIndex)
        calcularTotales()
    End Sub

    Private Sub BuscarPorNombre(sender As Object, e As EventArgs) Handles txtBuscaNombre.TextChanged
        filtrarProductos(FLD_PROD_DESCRIPCION, txtBuscaNombre.Text)
    End Sub

    Private Sub BuscarPorCodigo(sender As Object, e As EventArgs) Handles txtBuscaCodigo.TextChanged
        filtrarProductos("idProdProv", txtBuscaCodigo.Text)
    End Sub

    'Estrecha la lista de productos a los que contienen el texto en la columna
    Private Sub filtrarProductos(ByVal columna As String, ByVal texto As String)
        ' Nothing filters until LoadProductos has set a data source.
        If _bindingSource.DataSource Is Nothing Then Exit Sub
        ' The quote is doubled, and [ * % are wrapped in brackets so LIKE matches them literally;
        ' for example, 50% becomes LIKE '%50[%]%'. Empty text clears the filter, and each search
        ' box replaces the other's filter.
        _currentFilter = IIf(texto = STRING_VACIO, STRING_VACIO, columna & " LIKE '%" & texto.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]") & "%'")
        _bindingSource.Filter = _currentFilter
    End Sub

    Private Sub ResaltarUnidades(sender As Object, e As EventArgs) Handles txtUnidades.GotFocus
        sender.BackColor = Color.Yellow
    End Sub

    Private Sub QuitarResalteUnidades(sender As Object, e As EventArgs) Handles txtUnidades.LostFocus
        sender.BackColor = Color.White
    End Sub

    'Unidades: sólo números; Return pasa al coste
    Private Sub TeclaUnidades(sender As Object, e As KeyPressEventArgs) Handles txtUnidades.KeyPress
        ' Return moves to the cost field instead of being typed.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            txtCoste.Focus()
            Exit Sub
        End If
        Dim comprobacion As New Comprobaciones.Comprobaciones
        ' textoNumerico returns the character to keep, allowing OrderReportHelper.DecimalPlaces
        ' decimals.
        e.KeyChar = comprobacion.textoNumerico(e.KeyChar, sender, OrderReportHelper.DecimalPlaces)
    End Sub

    'Coste: sólo números; Return pide la línea
    Private Sub TeclaCoste(sender As Object, e As KeyPressEventArgs) Handles txtCoste.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Return in the cost field adds the line, the same as clicking cmdPedir.
            PedirProducto(cmdPedir, EventArgs.Empty)
            Exit Sub
        End If
        Dim comprobacion As New Comprobaciones.Comprobaciones
        e.KeyChar = comprobacion.textoNumerico(e.KeyChar, sender, cDecimalesRedondeoPrecios)
    End Sub

    'El total de la línea sigue a las unidades y al coste
    Private Sub CalcularTotalLinea(sender As Object, e As EventArgs) Handles txtUnidades.TextChanged, txtCoste.TextChanged
        ' The total updates on every change to units or cost, rounded to cDecimalesRedondeoPrecios
        ' places.
        lblTotal.Text = FormatNumber(aNumero(txtUnidades.Text) * aNumero(txtCoste.Text), cDecimalesRedondeoPrecios)
    End Sub

End Class
