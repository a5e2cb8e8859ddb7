' Loads purchase order lines into gridDetallesPedido, either for the order number typed in
' txtPedido or for every order of the current supplier, and hands the same DataTable to
' _bindingSource so that FilterOrderLines can narrow those rows by product code or name. Picking a
' line (by clicking it, or by a search that leaves one row) goes through ShowProductInfo, which
' subtracts units already received in gridEntrada, fills the product panel and starts a timer that
' grows the panel. Key handlers move focus from units to cost to price, and Enter on the price
' confirms through ConfirmEntry. A load must run before filtering, otherwise FilterOrderLines
' returns 0.
Imports EmbeddedResources
Imports PanelTactil.PanelTactil
Imports Utilidades.Utilidades

Partial Public Class frmEntradaPedido
    Inherits System.Windows.Forms.Form

#Region "Cargas"

    'Cargo las líneas del pedido indicado en txtPedido
    Private Sub LoadOrderDetails()
        Dim numPedido As Long
        ' Non-numeric text leaves numPedido at 0, so the query is still run with 0 appended.
        Long.TryParse(txtPedido.Text, numPedido)
        Dim strQuery As String = gSQLDetallesPedido & numPedido
        Dim dat As DataTable = _database.ConsultaBD_DataTable(strQuery)
        gridDetallesPedido.DataSource = dat
        ' The hidden columns stay in the data; the click handler and CargarProductosPedidos still
        ' read the units column.
        gridDetallesPedido.Columns(gCampogridPedidoUnidades).Visible = False
        gridDetallesPedido.Columns(gCampogridPedidoPorcIva).Visible = False
        ' The grid and the binding source share this table, which lets FilterOrderLines filter
        ' what was just loaded.
        _bindingSource.DataSource = dat
    End Sub

    'Cargo las líneas de los pedidos del proveedor actual
    Private Sub LoadDetailsBySupplier()
        Dim strQuery As String = gSQLDetallesPedidoProveedor & _currentSupplier.codigo
        Dim dat As DataTable = _database.ConsultaBD_DataTable(strQuery)
        gridDetallesPedido.DataSource = dat
        gridDetallesPedido.Columns(gCampogridPedidoUnidades).Visible = False
        gridDetallesPedido.Columns(gCampogridPedidoPorcIva).Visible = False
        _bindingSource.DataSource = dat
    End Sub

    'Filtro las líneas del pedido por el código del producto
    Private Function FilterOrderLines(ByVal codigoProducto As String, ByVal tipoBusquedaProducto As String) As Integer
        Dim numLineas As Integer
        ' Nothing has been loaded yet, so there are no lines to count.
        If _bindingSource.DataSource Is Nothing Then
            Return 0
        Else
            Try
                Dim strCambio As String = String.Empty
                ' Text of five characters or fewer leaves strCambio empty, which clears any
                ' earlier filter: "12345" shows all loaded lines.
                If codigoProducto.Length > 5 Then
                    If tipoBusquedaProducto = gtxtFrmPedTipoBusquedaCodBarras Then
                        ' The typed text is matched against both the barcode and the product name
                        ' fields.
                        strCambio = gCampoFiltroCodBarras & " LIKE '" & codigoProducto & "' OR " & gCampoFiltroNombreProducto & " LIKE '" & codigoProducto & "'"
                    ElseIf tipoBusquedaProducto = gtxtFrmPedTipoBusquedaNombre Then
                        strCambio = gCampoFiltroCodBarras & " LIKE '" & codigoProducto & "' OR " & gCampoFiltroNombreProducto & " LIKE '" & codigoProducto & "'"
                    End If
                End If
                _bindingSource.Filter = strCambio
                gridDetallesPedido.DataSource = _bindingSource.DataSource
                ' Count is the number of rows that pass the filter; CargarProductosPedidos later
                ' decides what to show from the grid's row count.
                numLineas = _bindingSource.Count
            Catch ex As Exception
                ' A filter expression the binding source cannot parse yields 0 lines.
                numLineas = 0
            End Try
        End If
        Return numLineas
    End Function

#End Region

#Region "Control de eventos"
    Private Sub UpdateOrderInfo(sender As Object, e As EventArgs) Handles txtPedido.TextChanged
        ' Only order numbers longer than four characters update the label, which takes the
        ' supplier code from the current row of gridPedidos.
        If txtPedido.Text.Length > 4 Then
            If gridPedidos.Rows.Count > 0 Then
                Label2.Text = txtPedido.Text & gPedidoInicioTextoLabel2 & gridPedidos.CurrentRow.Cells(gCampogridPedidoCodigoProveedor).Value & gPedidoFinTextoLabel2
            End If
        End If
    End Sub

    Private Sub ResizeProductPanel(sender As Object, e As EventArgs) Handles tmrBajaDatosProd.Tick
        ' Each tick adds 50 to the height until the panel's bottom reaches cmdCerrarPedido's
        ' bottom, then sets it exactly. Example: top 100, target bottom 600, height 380 grows to
        ' 430, 480, 530 (bottom 630), then becomes 500.
        If ((frDatosProducto.Top + frDatosProducto.Height) < (cmdCerrarPedido.Top + cmdCerrarPedido.Height)) = False Then
            tmrBajaDatosProd.Enabled = False
            frDatosProducto.Height = (cmdCerrarPedido.Top + cmdCerrarPedido.Height) - frDatosProducto.Top
            txtUnidades.Focus()
        Else
            frDatosProducto.Height = frDatosProducto.Height + 50
        End If
    End Sub

    Private Sub HandleDetailCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridDetallesPedido.CellClick
        ' Clicks on the header row have RowIndex -1 and are ignored.
        If e.RowIndex > -1 Then
            ShowProductInfo(gridDetallesPedido.CurrentRow.Cells(gCampogridPedidoCodigoLinea).Value, gridDetallesPedido.CurrentRow.Cells(gCampogridPedidoNombre).Value, gridDetallesPedido.CurrentRow.Cells(gCampogridPedidoCodigoBarras).Value, gridDetallesPedido.CurrentRow.Cells(gCampogridPedidoUnidades).Value, gridDetallesPedido.CurrentRow.Cells(gCampogridPedidoCosteUnSinIva).Value, gridDetallesPedido.CurrentRow.Cells(gCampogridPedidoPrecioVenta).Value, gridDetallesPedido.CurrentRow.Cells(gCampogridPedidoPrecioConIva).Value, gridDetallesPedido.CurrentRow.Cells(gCampogridPedidoCosteUdSinIva).Value)
        End If
    End Sub


    ''' <summary>
    ''' Adds up the units of every gridEntrada row with this line code and subtracts them from the
    ''' ordered units. Returns True only when nothing is left. Example: 10 ordered with entries of 4
    ''' and 3 gives 3 and False; entries of 6 and 5 give 0 and True; no matching entries leave 10.
    ''' </summary>
    Private Function ComputeRemainingQuantity(ByVal codigoLinea As Long, ByVal unidades As Double, ByRef unidadesFinales As Double) As Boolean
        Dim unidadesBuscadas As Double = 0
        unidadesFinales = unidades
        ComputeRemainingQuantity = False
        For Each fila As DataGridViewRow In gridEntrada.Rows
            If fila.Cells(gCampogridEntradaCodigoLinea).Value = codigoLinea Then
                unidadesBuscadas = unidadesBuscadas + fila.Cells(gCampogridEntradaUnidadesPedido).Value
            End If
        Next
        If unidadesBuscadas > 0 Then
            unidadesFinales = unidades - unidadesBuscadas
            If unidadesFinales <= 0 Then
                unidadesFinales = 0
                ComputeRemainingQuantity = True
            End If
        End If
    End Function

    Private Sub ShowProductInfo(ByVal codigoLinea As Long, ByVal nombreProducto As String, ByVal codBarras As String, ByVal unidades As Double, ByVal coste As Double, ByVal precio As Double, ByVal conIva As Double, ByVal porcIva As Double)
        Dim unidadesFinales As Double = unidades
        ' A fully received line shows a message and leaves the panel as it was.
        If ComputeRemainingQuantity(codigoLinea, unidades, unidadesFinales) Then
            MsgBox(gtxtPedMsgProductoPedidosDiferencias, vbOKOnly, gTituloXML)
            Exit Sub
        End If
        cmdSinPedido.Visible = False
        frDatosProducto.Visible = True
        Panel6.Visible = True
        lblNomProducto.Text = nombreProducto
        lblCodBarras.Text = codBarras
        ' The Tags keep the line code, the price with VAT and the VAT percentage, which the
        ' visible text does not show.
        lblCodBarras.Tag = codigoLinea
        ' The units box gets the remaining units, not the ordered ones.
        txtUnidades.Text = unidadesFinales
        txtCoste.Text = FormatNumber(coste, cDecimalesRedondeoPrecios, TriState.True, TriState.True, TriState.True)
        ' The total uses the remaining units, e.g. 3 units at a cost of 2.5 give 7.5 before
        ' formatting to cDecimalesRedondeoPrecios decimals with grouped digits.
        lblTotal.Text = FormatNumber(unidadesFinales * coste, cDecimalesRedondeoPrecios, TriState.True, TriState.True, TriState.True)
        lblTotal.Tag = conIva
        txtCoste.Tag = porcIva
        txtPrecio.Text = FormatNumber(precio, OrderReportHelper.DecimalPlaces, TriState.True, TriState.True, TriState.True)
        txtObservaciones.Text = ""
        ' The timer grows the panel and focuses txtUnidades once it has reached full size.
        tmrBajaDatosProd.Enabled = True
    End Sub

    Private Sub HighlightControl(sender As Object, e As EventArgs) Handles txtUnidades.GotFocus, txtCoste.GotFocus, txtEntrega.GotFocus, txtObservaciones.GotFocus, txtCodProducto.GotFocus, txtPrecio.GotFocus, txtNombre.GotFocus
        ' sender is late-bound, so this works for any of the handled text boxes.
        sender.BackColor = Color.Yellow
    End Sub

    Private Sub HandleCodeKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodProducto.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Enter runs the barcode-type filter, then CargarProductosPedidos acts on however many
            ' rows remain.
            FilterOrderLines(txtCodProducto.Text, gtxtFrmPedTipoBusquedaCodBarras)
            CargarProductosPedidos()
        End If
    End Sub

#End Region

#Region "Controles"

    Private Sub HandleUnitsKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUnidades.KeyPress
        ' Tab jumps to the cost box; every other key is passed to textoNumerico, whose returned
        ' character replaces the typed one.
        If e.KeyChar = Convert.ToChar(Keys.Tab) Then
            txtCoste.Focus()
            Exit Sub
        End If
        Dim comprobacion As New Comprobaciones.Comprobaciones
        e.KeyChar = comprobacion.textoNumerico(e.KeyChar, sender, OrderReportHelper.DecimalPlaces)
    End Sub

    Private Sub HandleCostKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCoste.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Tab) Then
            txtPrecio.Focus()
            Exit Sub
        End If
        Dim comprobacion As New Comprobaciones.Comprobaciones
        e.KeyChar = comprobacion.textoNumerico(e.KeyChar, sender, OrderReportHelper.DecimalPlaces)
    End Sub

    Private Sub HandleAcceptKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecio.KeyPress
        ' Enter on the price confirms the entry as if cmdAceptar had been clicked.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ConfirmEntry(cmdAceptar, EventArgs.Empty)
            Exit Sub
        End If
        Dim comprobacion As New Comprobaciones.Comprobaciones
        e.KeyChar = comprobacion.textoNumerico(e.KeyChar, sender, OrderReportHelper.DecimalPlaces)
    End Sub

    Public Sub CargarProductosPedidos()
        ' With no matching order line the product is looked up directly; with exactly one it is
        ' shown at once; with several nothing happens and the user picks a row.
        If gridDetallesPedido.Rows.Count = 0 Then
            Dim nombreProducto As String = ""
            Dim codBarras As String = ""
            Dim unidades As Double = 0
            Dim coste As Double = 0
            Dim precio As Double = 0
            Dim PrecioCompra As Double = 0
            ' The purchase cost goes to unidades and the sale price to coste, where ShowProductInfo
            ' below takes the cost and the price. Stock and minimum order units are not shown.
            Dim existencias As String = ""
            Dim unidadesMinimo As Double = 0
            Dim codigoProducto As Long = LoadProductData(nombreProducto, existencias, unidades, unidadesMinimo, coste)
            ' A code greater than 0 means LoadProductData found the product.
            If codigoProducto > 0 Then
                precio = (unidades * PrecioCompra) / 100
                ' The product code is passed as the line code, with 0 units: if gridEntrada
                ' already holds rows with that code, the remaining quantity is 0 and the message
                ' appears instead of the panel.
                ShowProductInfo(codigoProducto, nombreProducto, codBarras, 0, unidades, coste, precio, PrecioCompra)
            End If
        ElseIf gridDetallesPedido.Rows.Count = 1 Then
            Dim fila As DataGridViewRow = gridDetallesPedido.Rows(0)
            ' A single row is shown straight away, reading the line-level VAT columns for the last
            ' two arguments.
            ShowProductInfo(fila.Cells(gCampogridPedidoCodigoLinea).Value, fila.Cells(gCampogridPedidoNombre).Value, fila.Cells(gCampogridPedidoCodigoBarras).Value, fila.Cells(gCampogridPedidoUnidades).Value, fila.Cells(gCampogridPedidoCosteUnSinIva).Value, fila.Cells(gCampogridPedidoPrecioVenta).Value, fila.Cells(gCampogridPedidoPrecioConIvaLinea).Value, fila.Cells(gCampogridPedidoCosteSinIvaLinea).Value)
            fila = Nothing
        End If
    End Sub


#End Region

End Class
