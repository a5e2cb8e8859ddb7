' Lists unpaid pending supplier orders in a date window, limited to suppliers that accept partial
' payments, and lets the user open a payment or print an order from the grid. On load it reads the
' remittance counter, sets the start date, fills the history grid, fills the bank and
' payment-method combos, refreshes the remittance view and then stacks the panels. The grid and
' the binding source share one DataTable, so a filter applied through the binding source changes
' what the grid shows. Every query is limited to the connection's client, and to its store as
' well, when those ids are positive.
Imports System.Math

Partial Public Class frmPagosPendientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents proveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Neto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Impuesto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Importe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalPagado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pagado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents parcial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdNuevoPago As System.Windows.Forms.Button
    Friend WithEvents lblPendientePago As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblUltPago As System.Windows.Forms.Label
    Friend WithEvents lblTotalRemesa As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BorrarRemesa As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents BancoRemesa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pedidoRemesa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProveedorRemesa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImporteRemesa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents numpagoRemesa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents fecharemesa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button4 As System.Windows.Forms.Button

    Private Sub CloseForm_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub OnFormClosingClearInstance(sender As Object, e As FormClosingEventArgs)
        ' Drops the form reference held in _cachedInstance while this form closes.
        _cachedInstance = Nothing
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs)

        _currentRemittanceId = ReadRemittanceCounter()
        ' The start date must be set before LoadPaymentHistory runs, because that query reads
        ' dtpDesde; the end date keeps whatever value the picker already has.
        dtpDesde.Value = Date.Now.AddMonths(-6)
        LoadPaymentHistory()
        LoadBancosCombo()
        LoadFormaPagoCombo()
        UpdateRemittanceView()
        ' Stacks the panels vertically: Panel1 goes 10 pixels below the header, and the buttons
        ' frame goes 20 pixels below the header and Panel1 together.
        Panel1.Top = fr_cabecera.Height + 10
        fr_botones.Top = Panel1.Height + fr_cabecera.Height + 20
    End Sub
    Private Sub LoadBancosCombo()
        Dim strSql As String = "Select * FROM " & BD.NOMBRE_TABLA_BANCOS
        ' The store filter is nested under the client filter, so idCliente 3 with tienda 0 gives
        ' "WHERE idcliente=3", and a store is never filtered without a client.
        If _connection.idCliente > 0 Then
            strSql = strSql & " WHERE idcliente=" & _connection.idCliente
            If _connection.tienda > 0 Then
                strSql = strSql & " and tienda=" & _connection.tienda
            End If
        End If
        Dim dtBancos As DataTable = _connection.ConsultaBD_DataTable(strSql)
        cbBancos.DataSource = dtBancos
        ' The combo's selected value is the table's id column, while the user sees the bank name.
        cbBancos.ValueMember = "id"
        cbBancos.DisplayMember = "nombreBanco"
    End Sub
    Private Sub LoadFormaPagoCombo()
        Dim strSql As String = "Select * FROM " & BD.NOMBRE_TABLA_FORMAPAGO
        If _connection.idCliente > 0 Then
            strSql = strSql & " WHERE idcliente=" & _connection.idCliente
            If _connection.tienda > 0 Then
                strSql = strSql & " and tienda=" & _connection.tienda
            End If
        End If
        Dim dtFormasPago As DataTable = _connection.ConsultaBD_DataTable(strSql)
        cbFPago.DataSource = dtFormasPago
        cbFPago.ValueMember = "id"
        cbFPago.DisplayMember = "nombre"
    End Sub

    Private Sub LoadPaymentHistory()
        Dim strJoin As String = "SELECT pedidos.fecha as fechapedido,pedidos.id,pedidos.idcliente,pedidos.tienda,pedidos.proveedor," _
            & "proveedores.nombre, pedidos.neto, pedidos.iva, pedidos.precio, pedidos.importePendientePago,  pedidos.fechapago, " _
            & "pedidos.importepagado, pedidos.pagado,pedidos.tienepagoparcial, pedidos.estado " _
            & "FROM pedidos INNER JOIN proveedores ON pedidos.proveedor=proveedores.id"

        If _connection.idCliente > 0 Then
            ' These conditions are appended to the INNER JOIN's ON clause, so they must be added
            ' before the WHERE clause below; they drop both orders and suppliers that belong to
            ' other clients or stores.
            strJoin = strJoin & " and  pedidos.idcliente=" & _connection.idCliente & " and proveedores.idcliente=" & _connection.idCliente & " and pedidos.idcliente=" & _connection.idCliente
            If _connection.tienda > 0 Then
                strJoin = strJoin & " and pedidos.tienda=" & _connection.tienda & " and proveedores.tienda=" & _connection.tienda & " and pedidos.tienda=" & _connection.tienda
            End If
        End If

        ' Both dates are sent as yyyy-MM-dd text, and BETWEEN includes both end days.
        strJoin = strJoin & " WHERE  pedidos.fecha BETWEEN '" & Format(dtpDesde.Value, "yyyy-MM-dd") & "' AND '" & Format(dtpHasta.Value, "yyyy-MM-dd") & "'"
        ' Keeps only unpaid pending orders whose supplier allows partial payments and that still
        ' owe money: an order with neto 100 and 40 paid is shown, while one with 100 paid is not.
        strJoin = strJoin & " and estado='" & BD.ESTADO_PEDIDO_PENDIENTE & "' and pagado=" & BD.PAGADO_NO & " and proveedores.tienepagosparciales=1" _
            & " and pedidos.neto > pedidos.importepagado"
        strJoin = strJoin & "  ORDER BY pedidos.fecha desc "

        Dim dtHistorico As DataTable = _connection.ConsultaBD_DataTable(strJoin)
        gridHistorico.DataSource = dtHistorico
        ' The binding source wraps the same table the grid shows, so Filtrar_DataGridView can
        ' filter it later.
        bsHistorico.DataSource = dtHistorico


        ' The colours are applied after binding because the grid rows exist only once the
        ' DataSource is set.
        ColorizePendingRows()

    End Sub
    Private Sub ColorizePendingRows()

        If gridHistorico.Rows.Count > 0 Then


            For Each Row As DataGridViewRow In gridHistorico.Rows

                ' Marks the payment-date cell pink for each row flagged as having a partial
                ' payment.
                If Row.Cells(NOMBRE_COLUMNA_PEDIDOS.TIENE_PAGO_PARCIAL).Value = True Then
                    Row.Cells(NOMBRE_COLUMNA_PEDIDOS.FECHA_PAGO).Style.BackColor = Color.LightPink

                End If

            Next
        End If
    End Sub



    ''' <summary>
    ''' Returns the number of visible rows after the filter is applied, or 0 when nothing is bound
    ''' or the filter throws.
    ''' </summary>
    Public Function Filtrar_DataGridView(filtrar As Boolean) As Integer
        If bsHistorico.DataSource Is Nothing Then
            Return 0
        End If

        Try

            Dim strFilter As String = String.Empty

            If filtrar Then
                ' VB turns True and False into the text "True" and "False" inside the expression;
                ' when filtrar is False the filter stays empty, which clears any earlier filter
                ' and shows all rows.
                strFilter = NOMBRE_COLUMNA_PEDIDOS.TIENE_PAGO_PARCIAL & "=" & True & " AND " & NOMBRE_COLUMNA_PEDIDOS.FECHA_PAGO & "=" & False

            End If

            bsHistorico.Filter = strFilter
            gridHistorico.DataSource = bsHistorico.DataSource

            ' Count reflects the filtered view, not the whole table.
            Return bsHistorico.Count


        Catch ex As Exception

        End Try

        Return 0
    End Function

    Private Sub OnGridHistoricoCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridHistorico.CellClick

        ' RowIndex -1 is the header row, so a click on a column header opens nothing.
        If gridHistorico.Rows.Count > 0 AndAlso e.RowIndex > -1 Then
            Dim columna As Integer = e.ColumnIndex

            Select Case columna
                ' Column indexes are looked up by name on each click, so the match still holds if
                ' the columns are reordered.
                Case gridHistorico.Columns(NOMBRE_COLUMNA_PEDIDOS.FECHA_PAGO).Index

                    LoadPaymentForm()

                Case gridHistorico.Columns(NOMBRE_COLUMNA_PEDIDOS.IMPRIMIR).Index

                    PrintOrderReport()

            End Select


        End If


    End Sub

    Private Sub PrintOrderReport()

        ' A cell click makes its row the current row, so this reads the order id of the row that
        ' was clicked.
        Dim idpedido As Long = gridHistorico.CurrentRow.Cells(NOMBRE_COLUMNA_PEDIDOS.ID).Value


        Dim p As Point
        ' Half the difference between outer width and client width is the border on one side; a
        ' width of 816 with a client width of 800 gives 8.
        Dim anchoVentana As Integer = (Me.Width - Me.ClientSize.Width) / 2
        p.X = Me.Left + anchoVentana
        ' Adds the whole non-client height less the bottom border so the report opens level with
        ' the buttons frame in screen coordinates.
        p.Y = Me.Top - anchoVentana + (Me.Height - Me.ClientSize.Height) + fr_botones.Top


        ' The report window opens at the computed point and takes the size of the buttons frame.
        Dim frmReport As New MostrarReport(p, fr_botones.Size)
        frmReport.ImprimirPedido(_connection, idpedido, lblTitulo.Text, "", _
                                 gridHistorico.CurrentRow.Cells(NOMBRE_COLUMNA_PEDIDOS.FECHA_ALTA).Value, False, False, "")

    End Sub

End Class
