' Lets the user pick a supplier (or all suppliers) from a touch panel, lists that supplier's
' pending orders in gridPedidos, and shows the clicked order's header and lines. _currentSupplier
' is the shared filter: SelectProveedor sets it, LoadPedidosGrid reads it, and SelectPedido
' replaces it with the clicked row's supplier. Load runs layout, supplier panel, grid and field
' reset in that order, so _currentSupplier must already be assigned before the form loads. When
' _requestedOrderId is positive, Load then opens that order as if its row had been clicked.
Imports PanelTactil
Imports Proveedores
Imports EmbeddedResources
Imports Pedidos.modUtilidades
Imports Pedidos.clsConstantesGlobales

Partial Public Class frmEntradaPedido
    Inherits System.Windows.Forms.Form

#Region "Eventos Generales del formulario"
    ''' <summary>
    ''' Clearing _defaultInstance on close means the closed form is no longer the instance held
    ''' there.
    ''' </summary>
    Private Sub HandleFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        _defaultInstance = Nothing
    End Sub
    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        LayoutPanels()
        LoadProveedorPanels()
        LoadPedidosGrid()
        ClearEntryFields()
        ' When an order number was passed in, this shows every supplier's orders and selects the
        ' grid row whose codPedido matches, as if the row were clicked.
        If _requestedOrderId > 0 Then

            ' Besides reloading the grid, this hides frInfoSeleccion, frEntradaOK and frInfoPedido
            ' before the matching row is selected.
            RefreshProveedorView()

            For Each dgvrow As DataGridViewRow In gridPedidos.Rows
                If dgvrow.Cells("codPedido").Value = _requestedOrderId Then
                    ' Reuses the click handler. That handler reads CurrentRow, not the row index
                    ' in these event args, so the row is made current first.
                    gridPedidos.CurrentCell = dgvrow.Cells("codPedido")
                    Me.SelectPedido(gridPedidos, New DataGridViewCellEventArgs(0, dgvrow.Index))
                    Exit For
                End If
            Next
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Positions panels relative to other controls at run time. frDatosProducto and frEntradaOK
    ''' both take cmdSinPedido's spot, so only one of them should be visible at a time.
    ''' </summary>
    Private Sub LayoutPanels()
        frDatosProducto.Location = Me.cmdSinPedido.Location
        frEntradaOK.Location = frDatosProducto.Location

        frDatosProducto.Visible = False
        ' For example, Panel6.Top = 900 gives a height of 620.
        frDatosProducto.Height = Me.Panel6.Top - 280

        Me.frDetallesPedido.Top = Me.frDatosProducto.Top
        Me.frDetallesPedido.Left = frPedidos.Left

        Me.frEntrada.Left = Me.Panel1.Width
        Me.Label2.Left = Me.Label6.Left + Me.Label6.Width + 6

        ' The video button is stacked on the help button, so both are hidden together for the two
        ' configuration names below.
        Me.cmdYoutube.Location = Me.cmdAyuda.Location
        If OrderReportHelper.ConfigurationName = "2955" Then
            Me.cmdAyuda.Visible = False
            Me.cmdYoutube.Visible = False
        End If

        If OrderReportHelper.ConfigurationName = "ProyectoDemo" Then
            Me.cmdAyuda.Visible = False
            Me.cmdYoutube.Visible = False
        End If

        ' These stack the header, Panel1 and fr_botones. With a header height of 100 and Panel1
        ' height of 400, Panel1.Top is 100+GAP_PANELES and fr_botones.Top is 500+GAP_PANELES, so
        ' only one gap is added in total.
        Me.Panel1.Top = Me.fr_cabecera.Height + GAP_PANELES
        Me.fr_botones.Top = Me.fr_cabecera.Height + Panel1.Height + GAP_PANELES

        Me.txtBeneficio.Left = Me.Label29.Left + Me.Label29.Width + 6
        Me.lblTotal.Left = Me.Label17.Left
    End Sub

    Private Sub OpenYoutube(sender As Object, e As EventArgs) Handles cmdYoutube.Click
        Process.Start(RUTA_YOUTUBE)
    End Sub

    Private Sub ClearEntryFields()
        Me.txtBeneficio.Text = ""
        Me.txtPedido.Text = ""
        Me.txtEntrega.Text = ""
        Me.txtUnidades.Text = ""
        Me.txtCoste.Text = ""
        Me.txtObservaciones.Text = ""

        Me.txtCodProducto.Text = ""
        Me.txtNombre.Text = ""
    End Sub

#Region "Panel tactil de proveedores"
    ''' <summary>
    ''' Builds the supplier buttons. The first is a code-0 "all suppliers" entry, which
    ''' LoadPedidosGrid treats as no supplier filter. columnas goes 6, 12, 18 and so on, one step
    ''' per item. objpanel_Prov is overwritten each time and ends holding the last item.
    ''' </summary>
    Private Sub LoadProveedorPanels()
        Dim columnas As Integer = 6
        Dim Listado As New List(Of Object)
        Dim prov As New Proveedor(0, "TODOS LOS PROVEEDORES")

        Me.objpanel_Prov = OrderReportHelper.CreateSupplierPanelItem(prov, columnas)
        AddHandler Me.objpanel_Prov.ClickBoton, AddressOf SelectProveedor
        Listado.Add(Me.objpanel_Prov)
        columnas = columnas + 6

        ' The "WHERE 1=1" lets each optional filter be appended uniformly as " AND ...".
        Dim sql As String = "SELECT codProveedor, nomProveedor FROM PED_viewProveedoresSeleccionablesPorEntrada WHERE 1=1 "

        If _database.idCliente > 0 Then
            sql = sql & " AND idTienda=" & _database.idCliente
            ' The sub-store filter is only applied inside a positive idCliente.
            If _database.tienda > 0 Then sql = sql & " AND idSubTienda=" & _database.tienda
        End If

        ' Orders by the second column, nomProveedor.
        sql = sql & " order by 2"

        Dim dtrProveedores As DataTableReader = _database.ConsultaBD_DataTableReader(sql)
        While dtrProveedores.Read

            prov = New Proveedor(dtrProveedores.Item("codProveedor").ToString, dtrProveedores.Item("nomProveedor").ToString)
            Me.objpanel_Prov = OrderReportHelper.CreateSupplierPanelItem(prov, columnas)
            AddHandler Me.objpanel_Prov.ClickBoton, AddressOf SelectProveedor
            Listado.Add(Me.objpanel_Prov)

            columnas = columnas + 6
        End While

        panelProveedor.MostrarLista(Listado)
    End Sub
    ''' <summary>
    ''' Casts the clicked item's Valor to Proveedor and makes it the grid filter.
    ''' </summary>
    Private Sub SelectProveedor(sender As Object, obj As Object)
        Dim objpanel As ObjetoPanel = CType(obj, ObjetoPanel)
        _currentSupplier = CType(objpanel.Valor, Proveedor)

        RefreshProveedorView()
    End Sub
    Private Sub RefreshProveedorView()
        Me.frPedidos.Visible = True
        Me.lblNomProveedor.Text = _currentSupplier.nombre

        ' Sizes frInfoSeleccion to cover frProveedores from the origin, then hides it.
        Me.frInfoSeleccion.Size = Me.frProveedores.Size
        Me.frInfoSeleccion.Location = New Point(0, 0)

        frInfoSeleccion.Visible = False
        frEntradaOK.Visible = False

        Me.frInfoPedido.Visible = False

        LoadPedidosGrid()
    End Sub
#End Region

    Private Sub CloseForm(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        Me.Close()
    End Sub

    Private Sub OpenHelp(sender As Object, e As EventArgs) Handles cmdAyuda.Click
        AbrirAyuda(lblTitulo.Text)
    End Sub

#Region "Mostrar informacion del pedido seleccionado"
    ''' <summary>
    ''' Loads orders that are not web orders, have no fecEntrada and have situacion 20 or 25, oldest
    ''' falPedido first. Code 0 selects every supplier and also filters the supplier table by store.
    ''' Otherwise the supplier's name and code are written into the select as literals.
    ''' </summary>
    Private Sub LoadPedidosGrid()
        Dim sql As String

        If _currentSupplier.codigo = 0 Then
            sql = "SELECT A.codPedido, format(A.falPedido,'dd/MM/yyyy') as fechentrada, C.codproveedor AS Codproveedor, " &
                  "C.nomProveedor as Fabricante, B.unidadesPedidas as Unidades,B.unidadesPedidasAnterior as Reserva, " &
                  "B.unidadesPedidasVacacionesAnterior as Vacaciones, B.unidadesPedidasVacacionesEntresemanaAnterior as [Entre Semana], " &
                  "B.unidadesPedidasCentral as PedidasCentral, B.unidadesPedidas as Confirmadas, B.unidadesAServir as AServir, " &
                  "A.tipoPedido as tipo, A.observPedido as observaciones " &
                  "FROM PED_pedidos A INNER JOIN PED_pedidosDet B ON A.codPedido=B.codPedido " &
                  "INNER JOIN PED_proveedores C ON A.codProveedor=C.codProveedor " &
                  "WHERE A.esPedidoWeb=0 AND A.fecEntrada IS NULL AND A.situacion in (20,25)"

            If _database.idCliente > 0 Then
                sql = sql & " AND A.idTienda=" & _database.idCliente & " AND C.idTienda=" & _database.idCliente
                If _database.tienda > 0 Then
                    sql = sql & " AND A.idSubTienda=" & _database.tienda & " AND C.idSubTienda=" & _database.tienda
                End If
            End If

        Else
            ' Doubling single quotes keeps a name like O'Neil inside the SQL string literal.
            sql = "SELECT A.codPedido, format(A.falPedido,'dd/MM/yyyy') as fechentrada, '" & Replace(_currentSupplier.nombre, "'", "''") & "' as Fabricante, " &
              _currentSupplier.codigo & " AS Codproveedor, B.unidadesPedidas as Unidades,B.unidadesPedidasAnterior as Reserva, " &
              "B.unidadesPedidasVacacionesAnterior as Vacaciones, B.unidadesPedidasVacacionesEntresemanaAnterior as [Entre Semana], " &
              "B.unidadesPedidasCentral as PedidasCentral, B.unidadesPedidas as Confirmadas, B.unidadesAServir as AServir, " &
              "A.tipoPedido as tipo, A.observPedido as observaciones " &
              "FROM PED_pedidos A INNER JOIN PED_pedidosDet B ON A.codPedido=B.codPedido " &
              "INNER JOIN PED_proveedores C ON A.codProveedor=C.codProveedor " &
              "WHERE A.esPedidoWeb=0 AND A.fecEntrada IS NULL AND A.situacion in (20,25) AND (A.codProveedor=" & _currentSupplier.codigo & ")"

            If _database.idCliente > 0 Then
                sql = sql & " AND A.idTienda=" & _database.idCliente
                If _database.tienda > 0 Then sql = sql & " AND A.idSubTienda=" & _database.tienda
            End If
        End If

        sql = sql & " ORDER BY falPedido;"
        Dim dtaPedidos As DataTable = _database.ConsultaBD_DataTable(sql)
        Me.gridPedidos.DataSource = dtaPedidos

        ' Rows with a null Reserva get PictureBox2's back colour. These are the rows for which
        ' SelectPedido skips LoadEntries.
        For Each dgvrow As DataGridViewRow In Me.gridPedidos.Rows
            If IsDBNull(dgvrow.Cells("Reserva").Value) = True Then
                dgvrow.DefaultCellStyle.BackColor = Me.PictureBox2.BackColor
            End If
        Next
    End Sub
    ''' <summary>
    ''' Header clicks (RowIndex -1) are ignored. All values come from CurrentRow.
    ''' </summary>
    Private Sub SelectPedido(sender As Object, e As DataGridViewCellEventArgs) Handles gridPedidos.CellClick
        If e.RowIndex > -1 Then

            gridEntrada.Rows.Clear()

            Me.txtPedido.Text = Me.gridPedidos.CurrentRow.Cells("codPedido").Value
            Me.tmrPanelPedidos.Enabled = True
            ' After this, _currentSupplier is the row's supplier even when the grid was showing
            ' all suppliers, so a later RefreshProveedorView filters by that supplier.
            _currentSupplier = New Proveedor(Me.gridPedidos.CurrentRow.Cells("codProveedor").Value, Me.gridPedidos.CurrentRow.Cells("Fabricante").Value)

            Me.lblNumPedido.Text = Me.txtPedido.Text
            Me.lblFecha.Text = Me.gridPedidos.CurrentRow.Cells("fechentrada").Value
            ' Uses DecimalPlaces decimals, with a leading zero, no parentheses and no digit
            ' grouping.
            Me.lblImporte.Text = FormatNumber(Me.gridPedidos.CurrentRow.Cells("AServir").Value, OrderReportHelper.DecimalPlaces, TriState.True, TriState.False, TriState.False)
            Me.frDetallesPedido.Top = Me.frDatosProducto.Top

            Me.frInfoPedido.Size = Me.frPedidos.Size
            Me.frInfoPedido.Visible = True

            ' Both ids are reset before LoadOrderDetails so a previous selection's values never
            ' carry over.
            _currentOrderId = 0
            _currentEntryId = 0

            LoadOrderDetails()

            ' With codPedido 1500 and Reserva 1480, _currentOrderId becomes 1480 and
            ' _currentEntryId becomes 1500 before LoadEntries runs.
            If IsDBNull(Me.gridPedidos.CurrentRow.Cells("Reserva").Value) = False Then
                _currentOrderId = CLng(Me.gridPedidos.CurrentRow.Cells("Reserva").Value)
                _currentEntryId = CLng(Me.gridPedidos.CurrentRow.Cells("codPedido").Value)
                LoadEntries()
            End If

        End If
    End Sub
#End Region

End Class
