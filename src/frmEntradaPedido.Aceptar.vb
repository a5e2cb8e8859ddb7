' Records a received order line for the current supplier. It also looks up a product by supplier
' reference or by internal code. ConfirmEntry drives the path: when _currentOrderId is 0 it takes
' GetNextSequence and calls SaveOrder, which sets _currentEntryId from NextSequenceNumber and
' writes the header rows. Later steps key all their SQL by _currentEntryId, so they rely on an
' earlier SaveOrder in this form's life having set it. The handlers share _database,
' _currentSupplier and the form's text boxes and labels.
Imports Proveedores.Proveedores

Partial Public Class frmEntradaPedido
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the product's Codigo, or 0 when nothing matches, and fills the ByRef outputs only on
    ''' a match, so on 0 the caller's variables keep whatever they held. The typed text is tried
    ''' both as a supplier reference and as an internal code, with quotes doubled.
    ''' </summary>
    Private Function LoadProductData(ByRef nombre As String,
                                     ByRef existencias As String,
                                     ByRef precioCompra As Double,
                                     ByRef unidadesMinimo As Double,
                                     ByRef precioVenta As Double) As Long

        LoadProductData = 0
        Dim sSQL As String = "SELECT P.Codigo, P.Nombre, P.Existencias, PP.UltimoPrecioCompra," _
            & "PP.UltimaUnidadesMinimoPedido, PP.UltimoPrecioVenta " _
            & "From Productos P LEFT JOIN ProductosProveedores PP ON P.Codigo= PP.codigo" _
            & " Where PP.referenciaProveedor='" & Replace(txtCodProducto.Text, "'", "''") _
            & "' OR P.Codigo='" & Replace(txtCodProducto.Text, "'", "''") & "'"

        Dim dtrLector As DataTableReader = _database.ConsultaBD_DataTableReader(sSQL)
        ' Only the first row is used; if several supplier rows share the reference, the database
        ' decides which comes first.
        If dtrLector.Read Then
            LoadProductData = dtrLector.Item("Codigo")
            nombre = dtrLector.Item("Nombre")
            existencias = dtrLector.Item("Existencias")
            ' A product with no supplier row gives nulls here, read as 0.
            precioCompra = IIf(IsDBNull(dtrLector.Item("UltimoPrecioCompra")), 0, dtrLector.Item("UltimoPrecioCompra"))
            unidadesMinimo = IIf(IsDBNull(dtrLector.Item("UltimaUnidadesMinimoPedido")), 0, dtrLector.Item("UltimaUnidadesMinimoPedido"))
            precioVenta = IIf(IsDBNull(dtrLector.Item("UltimoPrecioVenta")), 0, dtrLector.Item("UltimoPrecioVenta"))
        End If

    End Function

    ''' <summary>
    ''' Enter in the delivery box moves on to the product code.
    ''' </summary>
    Private Sub OnDeliveryKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEntrega.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then txtCodProducto.Focus()
    End Sub

    Private Sub PaintBackgroundWhite(sender As Object, e As EventArgs) Handles txtUnidades.LostFocus, txtCoste.LostFocus,
        txtEntrega.LostFocus, txtObservaciones.LostFocus, txtCodProducto.LostFocus,
        txtPrecio.LostFocus,
        txtNombre.LostFocus
        ' sender is an Object, so BackColor is set by late binding on whichever of these boxes
        ' lost focus.
        sender.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Acts only on the details grid's current line, and only when ValidateEntryInput passes.
    ''' </summary>
    Private Sub ConfirmEntry(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        ' Nothing happens without a selected row in the details grid.
        If gridDetallesPedido.CurrentRow IsNot Nothing Then
            If ValidateEntryInput() Then
                Dim lEntradaOk As Boolean = True
                ' An id of 0 means no header exists yet, so the first confirmed line creates one.
                If _currentOrderId = 0 Then
                    ' _currentOrderId is set before SaveOrder runs, so it stays nonzero even when
                    ' SaveOrder returns False.
                    _currentOrderId = GetNextSequence()
                    lEntradaOk = SaveOrder()
                End If
                If lEntradaOk Then
                    ' The label and text values are passed to Long and Double parameters and
                    ' converted by the current culture. The grid row is added first, then the
                    ' database line, the entry and the total.
                    AddEntryRow(lblCodBarras.Tag, lblCodBarras.Text, lblNomProducto.Text, txtUnidades.Text, txtCoste.Text, lblTotal.Text, txtObservaciones.Text)
                    UpdateOrderLine(lblCodBarras.Tag, txtUnidades.Text, lblTotal.Text, txtObservaciones.Text, lblTotal.Tag)
                    SaveEntry(lblCodBarras.Tag, txtUnidades.Text)
                    UpdateOrderAmount()
                    If frDetallesPedido.Top = frPedidos.Top Or frEntrada.Left = frPedidos.Left Then
                        frPedidos.Visible = True
                        frEntrada.Visible = True
                        cmdImprimir.Visible = True
                        cmdCerrarPedido.Visible = True
                        ' The timer is started only in this layout case; the other branch leaves
                        ' the frames as they are.
                        tmrSubeDetallesPedido.Enabled = True
                    End If
                    Panel6.Visible = True
                    ' Clears the product fields and refocuses the code box, ready for the next
                    ' product.
                    txtNombre.Text = ""
                    txtCodProducto.Text = ""
                    txtCodProducto.Focus()

                    frDatosProducto.Visible = True
                    Label21.Text = "LINEA AÑADIDA AL PEDIDO"
                    frEntradaOK.Visible = True
                Else
                    MsgBox("Algun dato no se ha introducido correctamente...", MsgBoxStyle.OkCancel, "Error")
                End If
            End If
        End If
    End Sub

    Private Sub AddEntryRow(ByVal codigo As Long,
                           ByVal codBarras As String,
                           ByVal nombre As String,
                           ByVal unidades As Double,
                           ByVal precioCompra As Double,
                           ByVal totalCompra As Double,
                           ByVal observaciones As String)
        gridEntrada.Rows.Add()
        ' The new row is found again as the last visible row, so filling it assumes the added row
        ' is visible.
        With gridEntrada.Rows(gridEntrada.Rows.GetLastRow(DataGridViewElementStates.Visible))
            .Cells("CODBARRAS").Value = codBarras
            .Cells("NOMBRE").Value = nombre
            .Cells("UNIDADES").Value = unidades
            .Cells("PRECIO COMPRA").Value = precioCompra
            .Cells("TOTAL COMPRA").Value = totalCompra
            .Cells("OBSERVACIONES").Value = observaciones
            .Cells("Codigo").Value = codigo

        End With
    End Sub

    ''' <summary>
    ''' Writes three header rows keyed by _currentEntryId: CABECERASPEDIDOSENTRADA, then
    ''' CABECERASPEDIDOS and PedidosPdtsRecibir. The last two are written only when the first insert
    ''' succeeds, and the result is True only when the first and the last are written.
    ''' </summary>
    Private Function SaveOrder() As Boolean
        ' Stays False unless the first insert succeeds and the PedidosPdtsRecibir insert returns
        ' 1.
        SaveOrder = False
        Dim sSQL As String = ""
        ' The id is one more than the highest CodigoPedido in CabecerasPedidos, and
        ' CABECERASPEDIDOS receives it below, so the next call yields a higher number.
        _currentEntryId = NextSequenceNumber()

        sSQL = "INSERT INTO CABECERASPEDIDOSENTRADA(CodigoEntradaPedido,CodigoFormaPago,NombrePedido,DtoComercial,PorcDtoProntoPago," _
            & "PlazosPago,FechaEntradaPedido,CodigoEmpleado,CodigoProveedor,Observaciones" _
            & ",NumeroPedidoProveedor" _
            & ")Values(" & _currentEntryId & ",1,'" _
            & IIf(txtPedido.Text.Length = 0, "PEDIDO " & _currentEntryId, Replace(txtPedido.Text, "'", "''")) & "',0,0," _
            & "30,getDate(),'" & OrderReportHelper.EmployeePermissions.codigo & "'," & _currentSupplier.codigo & ",'" _
            & IIf(txtPedido.Text.Length = 0, "PEDIDO " & _currentEntryId, Replace(txtPedido.Text, "'", "''")) & "'"

        sSQL = sSQL & ",0)"

        If _database.Insert_BD_Local("CABECERASPEDIDOSENTRADA", sSQL, "") Then
            sSQL = "INSERT INTO CABECERASPEDIDOS(CodigoPedido,CodigoPedidoProveedor, FechaPedido,FechaEntrega,CodigoEmpleado,CodigoProveedor,Observaciones)" _
                & "VALUES(" & _currentEntryId & "," & _currentEntryId & ",'" _
                & System.DateTime.Now.ToString(_dateFormat) & "',GetDate()"
            sSQL = sSQL & ",'" & OrderReportHelper.EmployeePermissions.codigo & "'," & _currentSupplier.codigo

            sSQL = sSQL & ",''"
            sSQL = sSQL & ")"
            ' The result of this insert is not checked; only the first and last inserts decide
            ' SaveOrder.
            _database.Insert_BD_Local("CABECERASPEDIDOS", sSQL, "")

            sSQL = "INSERT INTO PedidosPdtsRecibir(CodigoPedido,CodigoPedidoProveedor, FechaPedido,FechaEntrega,CodigoEmpleado,CodigoProveedor)" _
                & "VALUES(" & _currentEntryId & "," & _currentEntryId & ",'" _
                & System.DateTime.Now.ToShortDateString & "', '" & Replace(txtEntrega.Text, "'", "''") & "','" _
                & OrderReportHelper.EmployeePermissions.codigo & "'" _
                & "," & _currentSupplier.codigo
            sSQL = sSQL & ")"

            If _database.Insert_BD_Local("PedidosPdtsRecibir", sSQL, "") = 1 Then
                SaveOrder = True
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the next CodigoPedido, the current highest plus one. An empty table gives 1 because
    ''' MAX yields NULL. ULTIMACOMPRA receives the same value, so a highest value of 41 returns and
    ''' stores 42.
    ''' </summary>
    Private Function NextSequenceNumber() As Long
        NextSequenceNumber = 0
        Dim sSQL As String = "Select Max(CodigoPedido) as Codigo From CabecerasPedidos"
        Dim dtrLector As DataTableReader = _database.ConsultaBD_DataTableReader(sSQL)
        If dtrLector.Read Then
            NextSequenceNumber = IIf(IsDBNull(dtrLector("Codigo")), 0, dtrLector("Codigo")) + 1
            Dim sq = "UPDATE ULTIMACOMPRA SET CodigoCabeceraPedido=" & NextSequenceNumber & ""
            Dim sqlExiste = "Select * From ULTIMACOMPRA"
            _database.Update_BD_Local("ULTIMACOMPRA", sq, sqlExiste)
        Else
            ' Reached only when the MAX query returns no row; ULTIMACOMPRA gets 1, but the
            ' function still returns 0.
            _database.Insert_BD_Local("ULTIMACOMPRA", "INSERT INTO ULTIMACOMPRA VALUES(1)", "")
        End If
    End Function

    ''' <summary>
    ''' Adds this line's units and amount onto the pending-receipt row and the line's units onto its
    ''' article's order lines, both of the header _currentEntryId, then inserts the order line.
    ''' Str writes the numbers with a point whatever the culture.
    ''' </summary>
    Private Sub UpdateOrderLine(ByVal codigoArticulo As Long, ByVal unidades As Double, ByVal total As Double, ByVal observaciones As String, ByVal importe As Double)
        ' Adds to the stored totals rather than replacing them. For 3 units and an amount of 12.5,
        ' Str gives "Unidades=Unidades+ 3" and "ttl=ttl+ 12.5", with the decimal point even under
        ' a comma culture.
        Dim sSQLu As String = "UPDATE PedidosPdtsRecibir SET Unidades=Unidades+" & Str(unidades) & "" _
            & ",ttl=ttl+" & Str(importe) & " WHERE CodigoPedido=" & _currentEntryId
        Dim sSQLE As String = "Select * From PedidosPdtsRecibir Where CodigoPedido=" & _currentEntryId
        _database.Update_BD_Local("CABECERASPEDIDOSENTRADA", sSQLu, sSQLE)

        ' Runs before the insert at the end, so the new line's units are added only to lines
        ' already stored for this article and header, not to itself.
        sSQLu = "UPDATE LINEASPEDIDOS SET Unidades=Unidades+" & Str(unidades) & " WHERE CodigoPedido=" & _currentEntryId & " AND CodigoArticulo=" & codigoArticulo
        sSQLE = "Select * From PedidosPdtsRecibir Where CodigoPedido=" & _currentEntryId
        _database.Update_BD_Local("CABECERASPEDIDOS", sSQLu, sSQLE)

        ' CodigoLineaPedido takes _currentOrderId, which ConfirmEntry assigns only when it is 0.
        Dim c2 As String = "INSERT INTO LINEASPEDIDOS(CodigoLineaPedido,CodigoPedido, Fecha,CodigoArticulo,Unidades,NumeroArticulosServidos,Observaciones)" _
           & "VALUES(" & _currentOrderId & "," & _currentEntryId & ",getDate()"

        c2 = c2 & ",'" & codigoArticulo & "'"
        c2 = c2 & "," & Str(unidades)
        ' The same quantity is written as both ordered and served units.
        c2 = c2 & "," & Str(unidades)
        c2 = c2 & ",'" & Replace(observaciones, "'", "''") & "')"

        _database.Insert_BD_Local("LINEASPEDIDOS", c2, "")
        ' Stores _currentOrderId as the last line number. The accompanying existence query filters
        ' ULTIMACOMPRA by the order name text.
        _database.Update_BD_Local("ULTIMACOMPRA", "UPDATE ULTIMACOMPRA SET NumeroLineaPedido=" & _currentOrderId, "Select * From UltimaCompra Where CodigoArticulo='" & Replace(txtPedido.Text, "'", "''") & "'")

    End Sub
End Class
