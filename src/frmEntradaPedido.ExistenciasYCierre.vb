Imports EmbeddedResources

Partial Public Class frmEntradaPedido
    Inherits System.Windows.Forms.Form

#Region "Entradas"
    ''' <summary>
    ''' Saves one goods entry: a row is inserted into the table named by the resource string at
    ''' 15271, then the product's ordered units, received units, cost and price are updated. Each
    ''' field is the text read before it, then its value, then the text read at 12120. Worked
    ''' example of the unit update: ordered 10, received 4 and cantidad 3 store 13 and 7.
    ''' </summary>
    Private Sub SaveEntry(codProducto As Long, cantidad As Double)
        Dim coste As Double = CDbl(txtCoste.Text)
        ' The boolean setting is turned into 1 or 0 and compared with a stored integer, so the
        ' cost is recalculated only when the two match.
        If If(OrderReportHelper.DefaultBoolSetting, 1, 0) = BinaryResources.ReadInt32(7732) Then
            ' The typed cost is divided by a stored base plus the product's stored cost (from
            ' ReadCost) scaled by a stored divisor.
            coste /= BinaryResources.ReadDouble(7736) + ReadCost(codProducto) / BinaryResources.ReadDouble(7744)
            ' The rounding keeps OrderReportHelper.DecimalPlaces decimals, and the midpoint mode
            ' comes from a stored integer cast to MidpointRounding.
            coste = Math.Round(coste, OrderReportHelper.DecimalPlaces, CType(BinaryResources.ReadInt32(7752), MidpointRounding))
        End If
        Dim sqlInsert As String = ""
        sqlInsert = sqlInsert & StringResources.ReadString(15164) & codProducto & StringResources.ReadString(12120)
        sqlInsert = sqlInsert & StringResources.ReadString(15179) & lblNomProducto.Text & StringResources.ReadString(12120)
        sqlInsert = sqlInsert & StringResources.ReadString(15194) & BinaryResources.ReadInt32(7756) & StringResources.ReadString(12120)
        sqlInsert = sqlInsert & StringResources.ReadString(15205) & cantidad & StringResources.ReadString(12120)
        sqlInsert = sqlInsert & StringResources.ReadString(15224) & coste & StringResources.ReadString(12120)
        ' ToShortDateString formats the date in the current culture's short pattern.
        sqlInsert = sqlInsert & StringResources.ReadString(12322) & DateTime.Now.ToShortDateString() & StringResources.ReadString(12120)
        sqlInsert = sqlInsert & StringResources.ReadString(15237) & lblNumPedido.Text & StringResources.ReadString(12120)
        sqlInsert = sqlInsert & StringResources.ReadString(15252) & OrderReportHelper.EmployeePermissions.codigo & StringResources.ReadString(12120)
        _database.Insert_BD_Local(StringResources.ReadString(15271), sqlInsert, "")
        Dim sqlUpdate As String = ""
        ' Both unit counts are read from the database after the insert and raised by cantidad,
        ' while the cost written is the possibly recalculated value.
        sqlUpdate = sqlUpdate & StringResources.ReadString(15300) & (ReadOrderedUnits(codProducto) + cantidad) & StringResources.ReadString(12120)
        sqlUpdate = sqlUpdate & StringResources.ReadString(15317) & (ReadReceivedUnits(codProducto) + cantidad) & StringResources.ReadString(12120)
        sqlUpdate = sqlUpdate & StringResources.ReadString(15330) & coste & StringResources.ReadString(12120)
        sqlUpdate = sqlUpdate & StringResources.ReadString(15343) & CDbl(txtPrecio.Text) & StringResources.ReadString(12120)
        _database.Update_BD_Local(StringResources.ReadString(15358), sqlUpdate, StringResources.ReadString(15377) & codProducto)
    End Sub

    ''' <summary>
    ''' Undoes SaveEntry. The delete matches order number, product code and quantity, so every entry
    ''' with all three equal goes, and both unit counts then drop by cantidad. Worked example: 13
    ''' ordered and 7 received with cantidad 3 give 10 and 4.
    ''' </summary>
    Private Sub RemoveEntry(codProducto As Long, cantidad As Double)
        _database.Delete_BD_Local(StringResources.ReadString(15271), StringResources.ReadString(15396) & lblNumPedido.Text & StringResources.ReadString(15415) & codProducto & StringResources.ReadString(15444) & cantidad)
        Dim sqlUpdate As String = ""
        sqlUpdate = sqlUpdate & StringResources.ReadString(15300) & (ReadOrderedUnits(codProducto) - cantidad) & StringResources.ReadString(12120)
        sqlUpdate = sqlUpdate & StringResources.ReadString(15317) & (ReadReceivedUnits(codProducto) - cantidad) & StringResources.ReadString(12120)
        _database.Update_BD_Local(StringResources.ReadString(15358), sqlUpdate, StringResources.ReadString(15377) & codProducto)
    End Sub

    ''' <summary>
    ''' Starts from a stored default and replaces it only when the flag built from the IsDBNull
    ''' check equals a stored integer. Only the first row is read.
    ''' </summary>
    Private Function ReadCost(codProducto As Long) As Double
        Dim coste As Double = BinaryResources.ReadDouble(7788)
        Dim sqlCoste As String = StringResources.ReadString(15477) & codProducto
        Dim reader As DataTableReader = _database.ConsultaBD_DataTableReader(sqlCoste)
        If reader.Read() Then
            If If(IsDBNull(reader(StringResources.ReadString(11596))), 1, 0) = BinaryResources.ReadInt32(7796) Then
                coste = CDbl(reader(StringResources.ReadString(11596)))
            End If
        End If
        reader.Close()
        Return coste
    End Function

    ''' <summary>
    ''' Returns a stored default when no row is found, and a stored integer when the column is NULL.
    ''' Only the first row counts.
    ''' </summary>
    Private Function ReadOrderedUnits(codProducto As Long) As Double
        Dim unidades As Double = BinaryResources.ReadDouble(7800)
        Dim sqlUnidades As String = StringResources.ReadString(15570) & codProducto
        Dim reader As DataTableReader = _database.ConsultaBD_DataTableReader(sqlUnidades)
        If reader.Read() Then
            unidades = CDbl(IIf(IsDBNull(reader(StringResources.ReadString(15661))), BinaryResources.ReadInt32(7808), reader(StringResources.ReadString(15661))))
        End If
        Return unidades
    End Function

    ''' <summary>
    ''' Same pattern as ReadOrderedUnits, over a different query and column.
    ''' </summary>
    Private Function ReadReceivedUnits(codProducto As Long) As Double
        Dim unidades As Double = BinaryResources.ReadDouble(7812)
        Dim sqlUnidades As String = StringResources.ReadString(15676) & codProducto
        Dim reader As DataTableReader = _database.ConsultaBD_DataTableReader(sqlUnidades)
        If reader.Read() Then
            unidades = CDbl(IIf(IsDBNull(reader(StringResources.ReadString(10702))), BinaryResources.ReadInt32(7820), reader(StringResources.ReadString(10702))))
        End If
        Return unidades
    End Function
#End Region

#Region "Proveedor"
    ''' <summary>
    ''' On OK, the order is marked with estado 1 through a parameter whose value is txtPedido's
    ''' text. The grid is reloaded and the panels reset before the success panel appears.
    ''' </summary>
    Private Sub ConfirmCloseOrder(sender As Object, e As EventArgs) Handles cmdCerrarPedido.Click
        Dim frlinea As New frmConfirmacion(_database, _utilities, BinaryResources.ReadInt32(7824) <> 0, lblNumPedido.Text, lblNomProveedor.Text)
        If frlinea.ShowDialog() = DialogResult.OK Then
            Dim sqlCerrarPedido As String = "UPDATE Pedidos SET estado = 1 "
            EjecutarSQL(_database, sqlCerrarPedido & "WHERE idEntrada=@p0", txtPedido.Text)

            LoadPedidosGrid()
            ' ShowEntryPanels sets frEntradaOK's visibility from a stored value, so the success
            ' panel has to be shown after this call or it would be overridden.
            ShowEntryPanels(Button1, Nothing)

            ClearEntryFields()
            Label21.Text = "ENTRADA FINALIZADA CORRECTAMENTE"
            cmd_Salir.Text = "Continuar"
            frEntradaOK.Visible = True
        End If
        ' The dialog is disposed whether it returned OK or not.
        frlinea.Dispose()
    End Sub

    ''' <summary>
    ''' After an OK, the supplier panels are reloaded and the current supplier is cleared, so
    ''' CheckSupplier refuses to continue until a supplier is chosen again.
    ''' </summary>
    Private Sub OpenNewSupplier(sender As System.Object, e As System.EventArgs) Handles picNuevoProveedor.Click
        Dim frActualizarProveedor As Proveedores.frmPrincipal = Proveedores.frmPrincipal.Instance(_database, _utilities, OrderReportHelper.EmployeePermissions, BinaryResources.ReadInt32(7836) <> 0)
        If frActualizarProveedor.ShowDialog() = DialogResult.OK Then
            LoadProveedorPanels()
            _currentSupplier = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Cancelling the search keeps the current supplier. OK replaces it with the dialog's selection
    ''' and reloads the orders grid.
    ''' </summary>
    Private Sub SearchSupplier(sender As System.Object, e As System.EventArgs) Handles picBuscaProveedor.Click
        Dim frProveedor = New Proveedores.frmBuscar(_database, _utilities)

        If frProveedor.ShowDialog() = DialogResult.OK Then
            _currentSupplier = New Proveedor(frProveedor.provSeleccionado, frProveedor.nomProvSeleccionado)
            LoadPedidosGrid()
        End If
    End Sub

#End Region

#Region "Groupboxes"

    Private Sub ShowOrderInfoPanels(sender As Object, e As EventArgs) Handles Button2.Click
        frInfoPedido.Visible = True
        frDetallesPedido.Visible = True
        frDatosProducto.Visible = True
    End Sub

    ''' <summary>
    ''' Three panels are always hidden. The other panels and buttons take their visibility from
    ''' stored integers, where nonzero means visible.
    ''' </summary>
    Private Sub ShowEntryPanels(sender As Object, e As EventArgs) Handles Button1.Click
        frInfoSeleccion.Visible = False
        frInfoPedido.Visible = False
        frDatosProducto.Visible = False
        frDetallesPedido.Visible = BinaryResources.ReadInt32(7872) <> 0
        frPedidos.Visible = BinaryResources.ReadInt32(7876) <> 0
        frEntrada.Visible = BinaryResources.ReadInt32(7880) <> 0
        frEntradaOK.Visible = BinaryResources.ReadInt32(7884) <> 0
        cmdImprimir.Visible = BinaryResources.ReadInt32(7888) <> 0
        cmdCerrarPedido.Visible = BinaryResources.ReadInt32(7892) <> 0
    End Sub

#End Region

#Region "Formularios"

    ''' <summary>
    ''' Keeps frInfoPedido the size of frPedidos and Button2 16 pixels in from its bottom-right
    ''' corner. A 400×300 panel with a 75×23 button puts it at Left 309, Top 261. The tick of the
    ''' shrinking orders panel fires this each step.
    ''' </summary>
    Private Sub LayoutOrderInfo(sender As System.Object, e As System.EventArgs) Handles frPedidos.SizeChanged
        frInfoPedido.Size = frPedidos.Size
        Button2.Top = frInfoPedido.Height - Button2.Height - 16
        Button2.Left = frInfoPedido.Width - Button2.Width - 16

    End Sub

    Private Sub DoNothing(sender As System.Object, e As System.EventArgs) Handles Me.MdiChildActivate

    End Sub

    ''' <summary>
    ''' Returns Nothing when no supplier has that code. Otherwise it builds the supplier from the
    ''' first row.
    ''' </summary>
    Private Function LoadSupplier(codProveedor As Long) As Proveedor
        Dim resultado As Proveedor = Nothing

        Dim sqlproveedor As String = "SELECT codProveedor, nomProveedor FROM proveedores WHERE codProveedor =" & codProveedor
        Dim reader As DataTableReader = _database.ConsultaBD_DataTableReader(sqlproveedor)
        If reader.Read() Then
            resultado = New Proveedor(reader(StringResources.ReadString(5061)), reader(StringResources.ReadString(7157)))
        End If

        Return resultado
    End Function

#End Region

    ''' <summary>
    ''' Fills a rectangle starting at (10,10) with a vertical gradient, white at the top fading to
    ''' the panel's back colour at the bottom.
    ''' </summary>
    Private Sub PaintGradientBar(sender As Object, e As PaintEventArgs) Handles frEntradaOK.Paint
        Dim top As Integer = 10
        Dim left As Integer = 10
        Dim ancho As Integer = sender.Width
        ' The height is read late-bound, by a property name taken from a resource string.
        Dim alto As Integer = CallByName(sender, StringResources.ReadString(16256), CallType.Get)
        Dim color1 = Color.White
        Dim color2 = frEntradaOK.BackColor
        Dim lgbrush As New Drawing2D.LinearGradientBrush(New Point(left, top), New Point(left, top + alto), color1, color2)
        e.Graphics.FillRectangle(lgbrush, left, top, ancho, alto)
        lgbrush.Dispose()
        top += alto + BinaryResources.ReadInt32(7920)
    End Sub

    ''' <summary>
    ''' Fields are checked in order: units, then cost, then price. Only the first failing one shows
    ''' its message and gets focus. Units and cost only need to be non-empty, while price must pass
    ''' IsNumeric.
    ''' </summary>
    Private Function ValidateEntryInput() As Boolean
        Dim valido As Boolean = False

        If txtUnidades.Text.Length > 0 Then
            If txtCoste.Text.Length > 0 Then
                If IsNumeric(txtPrecio.Text) Then
                    valido = True
                Else
                    MsgBox("El campo Precio es imprescidible y debe ser numérico", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ERROR al insertar la línea del pedido")
                    txtPrecio.Focus()
                End If
            Else
                MsgBox("El campo Coste es imprescidible y debe ser numérico", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ERROR al insertar la línea del pedido")
                txtCoste.Focus()
            End If
        Else
            MsgBox("El campo Unidades es imprescidible y debe ser numérico", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ERROR al insertar la línea del pedido")
            txtUnidades.Focus()
        End If
        Return valido
    End Function

    Private Sub SearchProductByName(sender As System.Object, e As System.EventArgs) Handles txtNombre.TextChanged
        ' FilterOrderLines applies a filter only to text longer than 5 characters, so shorter
        ' names show every line.
        FilterOrderLines(txtNombre.Text, StringResources.ReadString(7157))
    End Sub

    ''' <summary>
    ''' Enter filters the lines and then loads them. With no match the product is looked up by
    ''' itself, with exactly one match it opens, and with more nothing opens.
    ''' </summary>
    Private Sub OnSearchKeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNombre.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            FilterOrderLines(txtNombre.Text, StringResources.ReadString(7157))
            CargarProductosPedidos()
        End If
    End Sub
End Class
