' Handles the goods-received entries of the open supplier order. Clicking an entry row opens a
' confirmation dialog; on OK the entry is deleted from the local database and the grid, and the
' order's received total is recalculated. The same SQL built from _currentOrderId serves loading,
' deleting and totalling entries. Typing units or cost updates the line total, and timer ticks
' animate the panels step by step until each one reaches its target. Printing depends on
' _currentSupplier being set.
Imports System.Drawing.Printing
Imports Articulos
Imports ConexionBD
Imports Proveedores
Imports Tickets
Imports Utilidades.General
Imports cnf = Utilidades.Configuracion

Partial Public Class frmEntradaPedido
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Asks for confirmation in a dialog laid over the entries panel. On OK it deletes the entry,
    ''' drops the grid row and recalculates the order amount. Any entry row, the first included, opens
    ''' the dialog.
    ''' </summary>
    Private Sub EntradaRowClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridEntrada.CellClick
        Dim margen As Single
        Dim margenY As Single
        Dim loc As Point

        If e.RowIndex >= 0 Then

            ' Example: 16 px of horizontal chrome gives margen 5.33, and 39 px of vertical chrome
            ' then gives margenY 33.67.
            margen = (Me.Width - Me.ClientSize.Width) / 3

            margenY = ((Me.Height - Me.ClientSize.Height) - margen)

            ' Built only from panel and frame offsets, without the form's own Left or Top.
            loc.Y = Panel1.Top + frEntrada.Top + margen + margenY
            loc.X = Panel1.Left + frEntrada.Left + margen

            Dim frmElimEntrada As New frmEliminarEntrada(gridEntrada.Rows(e.RowIndex).Cells("Codigo").Value, frEntrada.Size, loc)

            If frmElimEntrada.ShowDialog() = vbOK Then
                ' Codigo and unidades are read before RemoveGridRow, because after the row is
                ' removed e.RowIndex points at a different row or none.
                Dim codigo As Long = gridEntrada.Rows(e.RowIndex).Cells("codigo").Value
                Dim unidades As Double = gridEntrada.Rows(e.RowIndex).Cells("unidades").Value
                ' The database delete must come before UpdateOrderAmount, so that its SUM leaves
                ' out the deleted entry.
                DeleteEntryAndUpdateStock(codigo, unidades)
                RemoveEntry(codigo, gridEntrada.Rows(e.RowIndex).Cells("unidades").Value)
                RemoveGridRow(e.RowIndex)
                ' Overwrites the recibido value that DeleteEntryAndUpdateStock just set with the
                ' sum of the remaining entries.
                UpdateOrderAmount()
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here
            ' on both outcomes.
            frmElimEntrada.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' The delete matches on order, article code and units together, so every stored entry with
    ''' those same three values is removed. Str writes the numbers with a point whatever the culture.
    ''' </summary>
    Private Sub DeleteEntryAndUpdateStock(codigoArticulo As Long, unidades As Double)


        ' Str gives non-negative numbers a leading space, which the SQL text tolerates.
        _database.Delete_BD_Local("entrada_mercancia",
                                                    Tablas.EntradaMercancia.num_pedido & "=" & _currentOrderId &
                                                    " AND " & Tablas.EntradaMercancia.cod_articulo & "=" & codigoArticulo &
                                                    " AND " & Tablas.EntradaMercancia.unidades & "=" & Str(unidades))

        Dim unidadesPedidas As Double = 0
        Dim unidadesRecibidas As Double = 0

        Dim sql_lineapedido As String = _
                  "SELECT " & Tablas.LineaPedido.unidades_pedidas & "," &
                   Tablas.LineaPedido.unidades_recibidas & " FROM " & Tablas.LineaPedido.nombreTabla &
                   " WHERE " & Tablas.LineaPedido.num_pedido_proveedor & "=" & _currentOrderId &
                   " AND " & Tablas.LineaPedido.cod_articulo & "=" & codigoArticulo
        Dim dr As DataTableReader = _database.ConsultaBD_DataTableReader(sql_lineapedido)

        ' The order's line of the deleted entry's product. With no line, both quantities stay 0 and 0
        ' is written back.
        If dr.Read Then
            ' IIf evaluates both branches, so the column is read either way; a NULL in the column
            ' becomes 0.
            unidadesPedidas = IIf(IsDBNull(dr(Tablas.LineaPedido.unidades_pedidas)),
                                   0, dr(Tablas.LineaPedido.unidades_pedidas))
            unidadesRecibidas = IIf(IsDBNull(dr(Tablas.LineaPedido.unidades_recibidas)),
                                   0, dr(Tablas.LineaPedido.unidades_recibidas))
        End If


        ' Writes back the two quantities just read, so the line keeps its values apart from NULLs
        ' turning into 0.
        _database.Update_BD_Local(Tablas.LineaPedido.nombreTabla,
                            Tablas.LineaPedido.unidades_pedidas & "=" & Str(unidadesPedidas) & ", " &
                            Tablas.LineaPedido.unidades_recibidas & "=" & Str(unidadesRecibidas),
                              Tablas.LineaPedido.num_pedido_proveedor & "=" & _currentOrderId &
                              " AND " & Tablas.LineaPedido.cod_articulo & "=" & codigoArticulo)


        ' Sets the order's recibido to this line's ordered units; the caller replaces it right
        ' after through UpdateOrderAmount.
        _database.Update_BD_Local(Tablas.PedidoProveedor.nombreTabla, Tablas.PedidoProveedor.recibido & "=" & Str(unidadesPedidas),
                               Tablas.PedidoProveedor.num_pedido & "=" & _currentOrderId)

    End Sub


    Private Sub RemoveGridRow(ByVal fila As Integer)
        gridEntrada.Rows.RemoveAt(fila)
    End Sub

    ''' <summary>
    ''' Stores the summed units of the order's remaining entries in recibido. Example: entries of 4
    ''' and 6.5 units give 10.5. With no entries, SUM returns NULL and 0 is stored. Str writes the
    ''' number with a point whatever the culture.
    ''' </summary>
    Private Sub UpdateOrderAmount()
        Dim cantidad As Double = 0
        Dim sql As String = "SELECT SUM(" & Tablas.EntradaMercancia.unidades &
            ") FROM " & Tablas.EntradaMercancia.nombreTabla &
            " WHERE " & Tablas.EntradaMercancia.num_pedido & "=" & _currentOrderId
        Dim dr As DataTableReader = _database.ConsultaBD_DataTableReader(sql)

        If dr.Read AndAlso IsDBNull(dr(0)) = False Then
            cantidad = dr(0)
        End If

        _database.Update_BD_Local(Tablas.PedidoProveedor.nombreTabla,
                                Tablas.PedidoProveedor.recibido & "=" & Str(cantidad),
                                Tablas.PedidoProveedor.num_pedido & "=" & _currentOrderId)
    End Sub

    Private Function GetNextSequence() As Long
        Dim ultEntrada As Long = 0

        ' COALESCE makes an empty table give 0 instead of NULL.
        Dim sql As String = "SELECT COALESCE(MAX(" & Tablas.EntradaMercancia.num_entrada & "), 0) AS id FROM " & Tablas.EntradaMercancia.nombreTabla
        Dim dr As DataTableReader = _database.ConsultaBD_DataTableReader(sql)

        If dr.Read Then
            ultEntrada = dr("id")
            ' Stores the next number while the function returns the current maximum. Example:
            ' entries numbered up to 7 return 7 and store 8.
            _database.Update_BD_Local("num_actuales", "num_entrada=" & ultEntrada + 1, "id")
        Else
            ' When the reader returns no row, a default row is inserted and 0 is returned.
            _database.Insert_BD_Local("num_actuales", "DEFAULT", "")

        End If

        Return ultEntrada
    End Function

    Private Sub SlideOrderDetails(sender As Object, e As EventArgs) Handles tmrSubeDetallesPedido.Tick

        ' Clamping makes the positions match exactly, which the stop test below needs.
        If frDetallesPedido.Top <= frPedidos.Top Then
            frDetallesPedido.Top = frPedidos.Top
        Else
            ' Moves 5 px per tick. Example: 12 px above the target takes two steps of 5 and then a
            ' clamp.
            frDetallesPedido.Top -= 5
        End If

        If frEntrada.Left <= frPedidos.Left Then
            frEntrada.Left = frPedidos.Left
        Else
            frEntrada.Left -= 5

        End If

        ' The timer stops only once both frames sit on frPedidos' edges.
        If frDetallesPedido.Top = frPedidos.Top And frEntrada.Left = frPedidos.Left Then
            tmrSubeDetallesPedido.Enabled = False
        End If

    End Sub

    Private Sub CheckSupplier(sender As Object, e As EventArgs) Handles cmdSinPedido.Click

        ' Code 20000 is handled the same as having no supplier.
        If _currentSupplier Is Nothing OrElse _currentSupplier.codigo = 20000 Then

            MsgBox("No hay pedido abierto", MsgBoxStyle.Exclamation, "Compras sin pedido.")
            frProveedores.BackColor = Color.PowderBlue
            ' Resetting the step restarts the blink count at its blue phase.
            _highlightStep = 0
            tmrResaltoProveedor.Enabled = True
        Else
            _allowEdit = True
            LoadDetailsBySupplier()
            frPedidos.Visible = True
            frDetallesPedido.Visible = True
            ' The details frame starts already aligned, so the slide timer only moves frEntrada.
            frDetallesPedido.Location = frPedidos.Location
            tmrSubeDetallesPedido.Enabled = True
            cmdImprimir.Visible = True
            cmdCerrarPedido.Visible = True
        End If
    End Sub

    Private Sub BlinkSupplierPanel(sender As Object, e As EventArgs) Handles tmrResaltoProveedor.Tick

        ' Sixty ticks in all: steps 0, 6, …, 54 show PowderBlue (ten of them), the rest show the
        ' neutral color, and step 60 restores that color and stops.
        If _highlightStep = 60 Then
            frProveedores.BackColor = frDatosProducto.BackColor
            tmrResaltoProveedor.Enabled = False
        Else
            If _highlightStep Mod 6 = 0 Then
                frProveedores.BackColor = Color.PowderBlue
            Else
                frProveedores.BackColor = frDatosProducto.BackColor
            End If
            _highlightStep += 1

        End If
    End Sub

    Private Sub ShrinkOrdersPanel(sender As Object, e As EventArgs) Handles tmrPanelPedidos.Tick

        ' The panel stops at frProveedores' height, and the details frame is shown only then.
        If frPedidos.Height <= frProveedores.Height Then
            frPedidos.Height = frProveedores.Height
            frDetallesPedido.Visible = True
            tmrPanelPedidos.Enabled = False
        Else
            frPedidos.Height -= 15
            ' The grid shrinks by 15 on every tick that is not the last, while the panel's final
            ' step is clamped.
            gridPedidos.Height -= 15
        End If

    End Sub

    Private Sub UpdateTotal(sender As Object, e As EventArgs) Handles txtUnidades.TextChanged, txtCoste.TextChanged
        Dim unidades As Double = 0
        Dim pvd As Double = 0
        Dim coste_final As Double = 0

        If txtCoste.Text.Length > 0 Then
            ' Culture-dependent conversion; text that is not numeric throws, and empty text leaves
            ' 0.
            pvd = CDbl(txtCoste.Text)
        End If

        If Me.txtUnidades.Text.Length > 0 Then
            unidades = Me.txtUnidades.Text
        End If

        ' txtCoste.Tag holds the tax percentage used below.
        Dim iva As Double = txtCoste.Tag
        ' Tag holds the amount with its tax, rounded to 2 places, while the label text shows the
        ' pre-tax amount. Example: 3 units at 10.00 with Tag 21 gives text 30.00 and Tag 36.3.
        coste_final = unidades * pvd * (1 + iva / 100)
        lblTotal.Tag = Math.Round(coste_final, 2, MidpointRounding.AwayFromZero)

        lblTotal.Text = FormatNumber(unidades * pvd)


    End Sub

    Private Sub OnProductCodeChanged(sender As Object, e As EventArgs) Handles txtCodProducto.TextChanged
        FilterOrderLines(txtCodProducto.Text, CANT_POR_DEFECTO)
    End Sub

    Private Sub LoadEntries()
        ' Clearing first keeps repeated loads from duplicating rows.
        gridEntrada.Rows.Clear()
        Dim sql As String = "SELECT * FROM " & Tablas.EntradaMercancia.nombreTabla &
            " WHERE " & Tablas.EntradaMercancia.num_pedido & "=" & _currentOrderId
        Dim dr As DataTableReader = _database.ConsultaBD_DataTableReader(sql)
        Dim costeUnitario As Double

        While dr.Read
            ' The unit cost is derived from the stored total. Example: 36.3 over 3 units gives
            ' 12.1.
            costeUnitario = dr(Tablas.EntradaMercancia.importe_total) / dr(Tablas.EntradaMercancia.unidades)
            AddEntryRow(dr(Tablas.EntradaMercancia.cod_articulo), dr(Tablas.EntradaMercancia.cod_barras), dr(Tablas.EntradaMercancia.nombre),
                        dr(Tablas.EntradaMercancia.unidades), costeUnitario, dr(Tablas.EntradaMercancia.importe_total),
                        dr(Tablas.EntradaMercancia.observaciones))
        End While

        ' With no entries, the panels and buttons stay as they were and no slide starts.
        If gridEntrada.Rows.Count > 0 Then
            frEntrada.Visible = True
            frPedidos.Visible = True
            cmdImprimir.Visible = True
            cmdCerrarPedido.Visible = True
            tmrSubeDetallesPedido.Enabled = True
        End If
    End Sub

    Private Sub PrintOrder(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        Dim loc As Point
        Dim margen As Integer
        ' Half the horizontal chrome. The Y offset adds the caption height and top border and
        ' fr_botones.Top so the report opens over the button bar.
        margen = (Me.Width - Me.ClientSize.Width) / 2
        ' Unlike the delete dialog, these are screen coordinates, because the form's own Left and
        ' Top are added.
        loc.X = Me.Left + margen
        loc.Y = Me.Top - margen + (Me.Height - Me.ClientSize.Height) + fr_botones.Top
        Dim mr As New MostrarReport(loc, fr_botones.Size)
        ' _currentSupplier must be set; Nothing here raises a NullReferenceException.
        mr.ImprimirPedido(_database, txtPedido.Text, _currentSupplier.nombre, _database.obtenerDirecciomProveedor(_currentSupplier.codigo),
                 Date.Now(), CONFIGURACION, True, "")
    End Sub


End Class
