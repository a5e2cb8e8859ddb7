Imports ConexionBD
Imports Utilidades
Imports Proveedores
Imports Comprobaciones
Imports EmbeddedResources

Partial Public Class frmPagosPendientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to "yyyy-MM-dd" by the constructor; SavePayment uses it to render dtpFecha into the
    ''' insert text.
    ''' </summary>
    Private _dateFormat As String
    Private _connection As ConexionBD.ConexionBD
    ''' <summary>
    ''' Set on load from ReadRemittanceCounter and by NewRemittanceClick; SavePayment appends it to
    ''' every payment it inserts.
    ''' </summary>
    Private _currentRemittanceId As Long

    ''' <summary>
    ''' Reached from a click on the payment-date column of gridHistorico; every value it reads comes
    ''' from CurrentRow, so a current row must exist.
    ''' </summary>
    Private Sub LoadPaymentForm()

        ' Puts the bottom of frGridPagos level with the bottom of cmdAceptar; e.g. Top 400, Height
        ' 30 and panel height 200 give Top 230.
        frGridPagos.Top = cmdAceptar.Top + cmdAceptar.Height - frGridPagos.Height
        frGridPagos.Left = cmdCancelar.Left
        ' Stretches the panel from cmdCancelar's left edge to cmdAceptar's right edge.
        frGridPagos.Width = cmdAceptar.Left + cmdAceptar.Width - frGridPagos.Left

        ' cmdSalirPago and cmdNuevoPago sit on the same spots as cmdAceptar and cmdCancelar, so
        ' the Visible values set below decide which pair shows.
        cmdSalirPago.Location = cmdAceptar.Location
        cmdNuevoPago.Location = cmdCancelar.Location

        lblUltPago.Visible = BinaryResources.ReadInt32(15532) <> 0
        cmdNuevoPago.Visible = BinaryResources.ReadInt32(15536) <> 0


        cbBancos.SelectedIndex = BinaryResources.ReadInt32(15540)

        dtpFecha.Value = Now

        cbFPago.SelectedIndex = BinaryResources.ReadInt32(15544)

        txtImporte.Text = StringResources.ReadString(24511)
        txtImporte.ReadOnly = BinaryResources.ReadInt32(15548) <> 0

        'calculamos pendiente
        Dim subtotal, total, pendiente As Double
        subtotal = BinaryResources.ReadDouble(15552)
        total = BinaryResources.ReadDouble(15560)

        ' The null test becomes 1 or 0 and is compared with a stored integer, so whether this cell
        ' replaces the default total depends on that stored value.
        If If(IsDBNull(gridHistorico.CurrentRow.Cells(StringResources.ReadString(9644)).Value), 1, 0) = BinaryResources.ReadInt32(15568) Then
            total = gridHistorico.CurrentRow.Cells(StringResources.ReadString(9644)).Value
        End If

        If If(IsDBNull(gridHistorico.CurrentRow.Cells(StringResources.ReadString(29227)).Value), 1, 0) = BinaryResources.ReadInt32(15572) Then
            subtotal = gridHistorico.CurrentRow.Cells(StringResources.ReadString(29227)).Value
        End If

        ' e.g. total 120 and subtotal 45 give 75 pending.
        pendiente = total - subtotal

        lblPendientePago.Text = FormatNumber(pendiente, OrderReportHelper.DecimalPlaces, CType(BinaryResources.ReadInt32(15576), TriState), CType(BinaryResources.ReadInt32(15580), TriState), CType(BinaryResources.ReadInt32(15584), TriState))

        lblTituloPagos.Text = StringResources.ReadString(29250) & gridHistorico.CurrentRow.Cells(StringResources.ReadString(6837)).Value & StringResources.ReadString(11346) & gridHistorico.CurrentRow.Cells(StringResources.ReadString(9625)).Value & StringResources.ReadString(11351)

        cmdSalirPago.Visible = BinaryResources.ReadInt32(15588) <> 0
        cmdAceptar.Visible = BinaryResources.ReadInt32(15592) <> 0
        cmdCancelar.Visible = BinaryResources.ReadInt32(15596) <> 0

        ' Loads the payments of the same order whose cell is shown in the title above.
        LoadPayments(gridHistorico.CurrentRow.Cells(StringResources.ReadString(6837)).Value)

        ' Fijar posición y tamaño panel info pago
        Dim topFloat As Single = gridHistorico.Top + gridHistorico.ColumnHeadersHeight + (gridHistorico.CurrentCell.RowIndex + BinaryResources.ReadInt32(15600)) * gridHistorico.CurrentCell.Size.Height
        frPago.Top = topFloat
        ' Starts just past the form's right edge; SlidePaymentPanel then moves it left on each
        ' tick of tmrPago.
        frPago.Left = Me.Width
        frPago.Visible = BinaryResources.ReadInt32(15604) <> 0

        Panel2.Visible = BinaryResources.ReadInt32(15608) <> 0

        tmrPago.Enabled = BinaryResources.ReadInt32(15612) <> 0

    End Sub

    ''' <summary>
    ''' Also handles Button3, which is kept visible together with cmdNuevoPago; restores the entry
    ''' controls for another payment.
    ''' </summary>
    Private Sub ResetPaymentControls(sender As Object, e As EventArgs) Handles Button3.Click, cmdNuevoPago.Click

        cmdNuevoPago.Visible = BinaryResources.ReadInt32(15616) <> 0
        cbBancos.SelectedIndex = BinaryResources.ReadInt32(15620)
        dtpFecha.Value = Now
        cbFPago.SelectedIndex = BinaryResources.ReadInt32(15624)
        txtImporte.Text = StringResources.ReadString(24511)
        txtImporte.ReadOnly = BinaryResources.ReadInt32(15628) <> 0

        cmdSalirPago.Visible = BinaryResources.ReadInt32(15632) <> 0
        cmdCancelar.Visible = BinaryResources.ReadInt32(15636) <> 0
        cmdAceptar.Visible = BinaryResources.ReadInt32(15640) <> 0
        frGridPagos.Visible = BinaryResources.ReadInt32(15644) <> 0
        lblUltPago.Visible = BinaryResources.ReadInt32(15648) <> 0

    End Sub

    ''' <summary>
    ''' Each tick moves frPago left by a stored step. When the stop test matches, it snaps to
    ''' Panel1.Width - frPago.Width and turns the timer off, so the final position is exact even
    ''' when the step does not divide the distance.
    ''' </summary>
    Private Sub SlidePaymentPanel(sender As Object, e As EventArgs) Handles tmrPago.Tick

        'Deslizamos panel Pago
        If If(frPago.Left > Panel1.Width - frPago.Width, 1, 0) = BinaryResources.ReadInt32(15652) Then
            tmrPago.Enabled = BinaryResources.ReadInt32(15656) <> 0
            frPago.Left = Panel1.Width - frPago.Width
            Exit Sub
        End If

        frPago.Left -= BinaryResources.ReadInt32(15660)

    End Sub

    ''' <summary>
    ''' SavePayment and HandleCancelClick also call this directly with cmdCancelar as sender;
    ''' neither argument is read.
    ''' </summary>
    Private Sub HidePaymentPanel(sender As Object, e As EventArgs) Handles cmdCancelar.Click, Button2.Click

        frPago.Visible = BinaryResources.ReadInt32(15664) <> 0
        Panel2.Visible = BinaryResources.ReadInt32(15668) <> 0

    End Sub

    ''' <summary>
    ''' CDbl(txtImporte.Text) throws on text it cannot convert, and in that case nothing is
    ''' inserted.
    ''' </summary>
    Private Sub SavePayment(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        Dim idpedidoprov As Long = gridHistorico.CurrentRow.Cells(StringResources.ReadString(6837)).Value
        Dim fechahora As String = dtpFecha.Value.ToString(_dateFormat)

        'Grabacion del pago en el historico
        Dim sqlPago As String = StringResources.ReadString(13307) & idpedidoprov & StringResources.ReadString(12120)
        ' The next id is read before the insert, so it comes from the rows that already exist.
        sqlPago &= StringResources.ReadString(29285) & GetNextPaymentId(idpedidoprov) & StringResources.ReadString(12120)
        sqlPago &= StringResources.ReadString(12322) & fechahora & StringResources.ReadString(12120)
        sqlPago &= StringResources.ReadString(29304) & cbFPago.SelectedValue & StringResources.ReadString(12120)
        sqlPago &= StringResources.ReadString(13165) & CDbl(txtImporte.Text) & StringResources.ReadString(12120)
        sqlPago &= StringResources.ReadString(29325) & cbBancos.SelectedValue & StringResources.ReadString(12120)
        sqlPago &= StringResources.ReadString(29338) & _currentRemittanceId & StringResources.ReadString(12120)

        _connection.Insert_BD_Local(StringResources.ReadString(12558), sqlPago, "")

        ' Both views are reloaded before the panel hides, so the grids already show the new
        ' payment.
        LoadPaymentHistory()
        UpdateRemittanceView()

        HidePaymentPanel(cmdCancelar, Nothing)

    End Sub

    ''' <summary>
    ''' Starts from a stored default and runs the query with the same client and shop conditions as
    ''' the other loaders. When a row is read and the null test matches, the result is that column
    ''' plus a stored step.
    ''' </summary>
    Private Function GetNextPaymentId(ByVal idpedidoprov As Long) As Long

        Dim suma As Long = BinaryResources.ReadInt32(15672)

        Dim sql As String = StringResources.ReadString(29353) & idpedidoprov

        If _connection.idCliente > BinaryResources.ReadInt32(15676) Then
            sql &= StringResources.ReadString(29513) & _connection.idCliente
            If _connection.tienda > BinaryResources.ReadInt32(15680) Then sql &= StringResources.ReadString(29546) & _connection.tienda
        End If

        Dim dtr As DataTableReader = _connection.ConsultaBD_DataTableReader(sql)

        If dtr.Read Then
            If If(IsDBNull(dtr(StringResources.ReadString(29573))), 1, 0) = BinaryResources.ReadInt32(15684) Then
                suma = dtr(StringResources.ReadString(29573)) + BinaryResources.ReadInt32(15688)
            End If
        End If

        Return suma

    End Function

    Private Sub HighlightControlYellow(sender As Object, e As EventArgs) Handles txtImporte.GotFocus, cbFPago.GotFocus,
                                                                        dtpFecha.GotFocus, cbBancos.GotFocus

        ' CallByName sets a property on the sender by late binding, with the property name read
        ' from storage, so any of the four controls can share this handler.
        CallByName(sender, StringResources.ReadString(11577), CallType.Set, Color.Yellow)

    End Sub

    Private Sub AmountKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporte.KeyPress

        ' On a key equal to a stored character code, SavePayment runs once the text is longer than
        ' a stored length. Any other key is replaced by what textoNumerico returns for this box
        ' and OrderReportHelper.DecimalPlaces.
        If e.KeyChar = Convert.ToChar(BinaryResources.ReadInt32(15700)) Then
            If txtImporte.Text.Length > BinaryResources.ReadInt32(15704) Then SavePayment(cmdAceptar, Nothing)
        Else
            Dim comprobar As New Comprobaciones.Comprobaciones
            e.KeyChar = comprobar.textoNumerico(e.KeyChar, txtImporte, OrderReportHelper.DecimalPlaces)
        End If

    End Sub

    Private Sub HighlightControlWhite(sender As Object, e As EventArgs) Handles txtImporte.LostFocus, cbFPago.LostFocus,
                                                                        dtpFecha.LostFocus, cbBancos.LostFocus

        CallByName(sender, StringResources.ReadString(29586), CallType.Set, Color.White)

    End Sub

    Private Sub LoadPayments(ByVal idpedidoprov As Long)

        Dim sql As String = StringResources.ReadString(29605) & idpedidoprov

        If _connection.idCliente > BinaryResources.ReadInt32(15716) Then
            sql &= StringResources.ReadString(30603) & _connection.idCliente & StringResources.ReadString(30688) & _connection.idCliente & StringResources.ReadString(30737) & _connection.idCliente
            If _connection.tienda > BinaryResources.ReadInt32(15752) Then sql &= StringResources.ReadString(30792) & _connection.tienda & StringResources.ReadString(30871) & _connection.tienda & StringResources.ReadString(30914) & _connection.tienda
        End If

        Dim dtHistorico As DataTable

        dtHistorico = _connection.ConsultaBD_DataTable(sql)

        gridPagos.DataSource = dtHistorico

        ' The row count is compared with two stored values. Above the first, the grid is shown.
        ' Equal to the second, the row at a stored index fills the fields read-only through
        ' ShowPaymentValues. In every other case the grid is hidden and ReadOnly is reset.
        If dtHistorico.Rows.Count > BinaryResources.ReadInt32(15788) Then
            frGridPagos.Visible = BinaryResources.ReadInt32(15792) <> 0
        ElseIf dtHistorico.Rows.Count = BinaryResources.ReadInt32(15796) Then

            Dim row As DataGridViewRow = gridPagos.Rows(BinaryResources.ReadInt32(15800))

            ShowPaymentValues(row.Cells(StringResources.ReadString(30963)).Value, row.Cells(StringResources.ReadString(24895)).Value, row.Cells(StringResources.ReadString(30980)).Value, row.Cells(StringResources.ReadString(30991)).Value)
            row = Nothing
        Else
            frGridPagos.Visible = BinaryResources.ReadInt32(15804) <> 0
            txtImporte.ReadOnly = BinaryResources.ReadInt32(15808) <> 0
        End If

        ' The cell value is converted to Boolean, and Button3 follows it;
        ' SyncNewPaymentButtonVisibility does the same on VisibleChanged.
        cmdNuevoPago.Visible = gridHistorico.CurrentRow.Cells(StringResources.ReadString(26386)).Value
        Button3.Visible = cmdNuevoPago.Visible

    End Sub

    Private Sub PaymentsGridCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridPagos.CellClick

        ' The row index is only tested against a stored bound; the values themselves come from
        ' CurrentRow.
        If e.RowIndex > BinaryResources.ReadInt32(15812) Then
            ShowPaymentValues(gridPagos.CurrentRow.Cells(StringResources.ReadString(30963)).Value, gridPagos.CurrentRow.Cells(StringResources.ReadString(24895)).Value,
                              gridPagos.CurrentRow.Cells(StringResources.ReadString(30980)).Value, gridPagos.CurrentRow.Cells(StringResources.ReadString(30991)).Value)
        End If

    End Sub

End Class
