' Manages the open payment batch on the pending-payments form. The open batch is the RemesasAbonos
' row with a null FechaCierre. The code lists the payments linked to that batch with their total,
' removes a payment after the user confirms, and prints or browses batches. The batch id lives in
' _currentRemittanceId, which UpdateRemittanceView shows and LoadRemittancePayments uses as its
' query key, so it must be set before either runs. All database access goes through _connection,
' which also carries optional customer and shop filters.
Imports EmbeddedResources

Partial Public Class frmPagosPendientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed to the confirmation dialog opened from the batch grid.
    ''' </summary>
    Private _utilities As Utilidades.Utilidades1

    ''' <summary>
    ''' Shows an existing payment's bank, date, method and amount in view-only mode: the amount is
    ''' read-only, the accept, cancel and exit buttons are hidden, and the payments grid and
    ''' last-payment label are shown.
    ''' </summary>
    Private Sub ShowPaymentValues(idBanco As Long, idFP As Long, fecha As Date, importe As Double)
        cbBancos.SelectedValue = idBanco
        dtpFecha.Value = fecha
        cbFPago.SelectedValue = idFP
        txtImporte.Text = FormatNumber(importe, OrderReportHelper.DecimalPlaces)
        txtImporte.ReadOnly = True
        cmdAceptar.Visible = False
        cmdCancelar.Visible = False
        cmdSalirPago.Visible = False
        frGridPagos.Visible = True
        lblUltPago.Visible = True
    End Sub

    ''' <summary>
    ''' Sends cmdCancelar as the sender, so HidePaymentPanel runs as if cancel had been pressed.
    ''' </summary>
    Private Sub HandleCancelClick(sender As Object, e As EventArgs) Handles cmdSalirPago.Click
        Me.HidePaymentPanel(cmdCancelar, New System.EventArgs())
    End Sub
    Private Sub PrintRemittance(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        Dim lop As New Point
        ' Half the frame-to-client width difference is the border thickness. The full non-client
        ' height less the bottom border, added to the form position, gives the screen point of the
        ' button panel, where the report window is placed.
        Dim dif As Integer = (Me.Width - Me.ClientSize.Width) / 2
        ' Example: a form at (100, 50) sized 816x639 with an 800x600 client area gives dif 8, X
        ' 108 and Y 50 - 8 + 39 plus the panel's top.
        lop.X = Me.Left + dif
        lop.Y = Me.Top - dif + (Me.Height - Me.ClientSize.Height) + Me.fr_botones.Top
        ' The report window takes the panel's screen point and size, and prints the current batch
        ' stamped with the current time.
        Dim mR As New MostrarReport(lop, Me.fr_botones.Size)
        mR.ImprimirRemesa(_connection, _currentRemittanceId, DateTime.Now)
    End Sub

    ''' <summary>
    ''' Returns the id of the first open batch. If there is none, it inserts a RemesasAbonos row
    ''' with an empty FechaCierre value and returns 0, not the new row's id.
    ''' </summary>
    Private Function ReadRemittanceCounter() As Long
        Dim idRet As Long = 0
        Dim cons As String
        Dim rR As DataTableReader

        cons = "SELECT IdRemesa " _
            & "FROM RemesasAbonos WHERE " _
            & "FechaCierre is NULL "
        rR = _connection.ConsultaBD_DataTableReader(cons)
        If rR.Read Then
            idRet = CLng(rR("IdRemesa"))
        Else
            _connection.Insert_BD_Local("RemesasAbonos", "FechaCierre", "")
        End If
        Return idRet
    End Function
    ''' <summary>
    ''' Call this after any change to _currentRemittanceId or to the batch's payments.
    ''' </summary>
    Private Sub UpdateRemittanceView()
        ' _currentRemittanceId holds the batch id used by every query here.
        lblNumRemesa.Text = CStr(_currentRemittanceId)

        LoadRemittancePayments()
    End Sub

    Private Sub LoadRemittancePayments()
        Dim cons As String
        cons = "SELECT rp.IdPago, p.IdPedido, c.Nombre, p.FchPedido, p.IdCliente," _
               & "rp.Importe, rp.DetallePago " _
               & "FROM Remesas_Pagos rp " _
               & "INNER JOIN Pagos p ON rp.IdPago = p.idPago INNER JOIN Clientes c ON p.idCliente = c.CodCliente " _
               & "INNER JOIN RemesasAbonos ra ON rp.IdRemesa = ra.IdRemesa " _
               & "WHERE ra.IdRemesa = " & CStr(_currentRemittanceId)
        ' A positive idCliente is matched against the order id, customer code, name and trade name
        ' at once; the LIKE patterns carry no wildcards.
        If _connection.idCliente > 0 Then
            cons = cons & " AND (p.IdPedido like '" & CStr(_connection.idCliente) _
                        & "' OR p.idCliente = " & CStr(_connection.idCliente) _
                        & " OR c.Nombre like '" & CStr(_connection.idCliente) _
                        & "' OR c.[Nombre comercial] like '" & CStr(_connection.idCliente) & "')"
            ' The shop filter applies only inside the customer filter. It keeps customers whose
            ' Tienda is the shop, customers listed as Orden_de_visita in the shop's Direcciones
            ' rows, and the shop itself.
            If _connection.tienda > 0 Then
                cons = cons & " AND (c.Tienda = " & CStr(_connection.tienda) _
                            & " OR c.CodCliente in (select d.Orden_de_visita FROM Direcciones d WHERE d.CodCliente = " & CStr(_connection.tienda) _
                            & " and d.Orden_de_visita <> " & CStr(_connection.tienda) _
                            & ") OR c.CodCliente = " & CStr(_connection.tienda) & ")"
            End If
        End If
        cons &= ";"

        Dim dT As DataTable
        dT = _connection.ConsultaBD_DataTable(cons)
        gridRemesa.DataSource = dT
        Dim tot As Double = 0
        ' Compute over no rows yields DBNull, so the sum is taken only when rows exist. Example:
        ' amounts 12.5 and 7.5 give 20.
        If dT.Rows.Count > 0 Then tot = CDbl(dT.Compute("SUM(Importe)", ""))
        lblTotalRemesa.Text = FormatNumber(tot, OrderReportHelper.DecimalPlaces)
    End Sub
    Private Sub NewRemittanceClick(sender As Object, e As EventArgs) Handles cmdNuevaRemesa.Click
        Me._currentRemittanceId = IncrementRemittanceCounter()
        Me.UpdateRemittanceView()
    End Sub

    ''' <summary>
    ''' Works like ReadRemittanceCounter, but an open batch has its IdRemesa raised by one and the
    ''' new value is returned; for example, open batch 41 becomes 42 and 42 is returned. With no
    ''' open batch, a row is inserted and 0 is returned.
    ''' </summary>
    Private Function IncrementRemittanceCounter() As Long
        Dim idRet As Long = 0
        Dim cons As String
        Dim rR As DataTableReader

        cons = "SELECT IdRemesa " _
            & "FROM RemesasAbonos WHERE " _
            & "FechaCierre is NULL "
        rR = _connection.ConsultaBD_DataTableReader(cons)
        If rR.Read Then
            idRet = CLng(rR("IdRemesa") + 1)
            _connection.Update_BD_Local("RemesasAbonos", "IdRemesa = '" & CStr(idRet) & "'", "FechaCierre is NULL")
        Else
            _connection.Insert_BD_Local("RemesasAbonos", "FechaCierre", "")
        End If
        Return idRet
    End Function

    ''' <summary>
    ''' Keeps Button3 visible exactly when cmdNuevoPago is visible.
    ''' </summary>
    Private Sub SyncNewPaymentButtonVisibility(sender As Object, e As EventArgs) Handles cmdNuevoPago.VisibleChanged
        Me.Button3.Visible = Me.cmdNuevoPago.Visible
    End Sub

    Private Sub HandleEmptyEvent(sender As Object, e As EventArgs) Handles cbBancos.SelectedIndexChanged

    End Sub

    Private Sub HandleRemoveRowClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridRemesa.CellClick
        If Me.gridRemesa.RowCount > 0 Then
            ' The header row is -1. Only clicks on the IdPedido column of a payment row, the first
            ' included, open the confirmation.
            If e.RowIndex >= 0 And e.ColumnIndex = gridRemesa.Columns.Item("IdPedido").Index Then
                ' These values come from CurrentRow, the row that the click just selected.
                Dim idPago As Long = CLng(gridRemesa.CurrentRow.Cells.Item("IdPago").Value)
                Dim cliente As String = gridRemesa.CurrentRow.Cells.Item("Nombre").Value.ToString
                Dim importe = CDbl(gridRemesa.CurrentRow.Cells.Item("Importe").Value)
                Dim fPag As Date = gridRemesa.CurrentRow.Cells.Item("FchPedido").Value
                Dim fConfirmar As New frmConfirmacion(_connection, _utilities, cliente, importe, idPago, fPag)
                ' Only on OK is the link deleted, matched on payment, customer and current batch.
                ' Both the batch view and the payment history are then reloaded.
                If fConfirmar.ShowDialog = DialogResult.OK Then
                    Dim idCliente As Long = CLng(gridRemesa.CurrentRow.Cells.Item("IdCliente").Value)
                    _connection.Delete_BD_Local("Remesas_Pagos",
                                               "IdPago = " & CStr(idPago) &
                                               " AND IdCliente = " & CStr(idCliente) &
                                               " AND IdRemesa = " & CStr(_currentRemittanceId))
                    Me.UpdateRemittanceView()
                    Me.LoadPaymentHistory()
                End If
            End If
        End If
    End Sub

    Private Sub ToggleFilterClick(sender As Object, e As EventArgs) Handles Button4.Click
        ' Tag 5 marks the filtered state, where the button offers Descompactar; a click there
        ' removes the filter and sets Tag to 1. Any other tag, including an unset one, applies the
        ' filter.
        If Me.Button4.Tag = 5 Then
            Me.Button4.Tag = 1
            Me.Button4.Text = "Compactar"
            Filtrar_DataGridView(False)
        Else
            Me.Button4.Tag = 5
            Me.Button4.Text = "Descompactar"
            Filtrar_DataGridView(True)
        End If
    End Sub

    Private Sub ShowHistoryClick(sender As Object, e As EventArgs) Handles cmdHistorialRemesas.Click
        Dim fHr As frmHistoricoRemesas
        ' The history form comes from the shared Instance accessor, which is given the connection,
        ' and is shown without blocking this form.
        fHr = frmHistoricoRemesas.Instance(Me._connection)
        fHr.Show()
    End Sub
End Class
