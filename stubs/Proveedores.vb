' Stand-in for the maker's Proveedores library, which cannot be had here: the supplier search
' (frmBuscar) and the supplier form (frmPrincipal), on the program's proveedores table.
Imports Mono.Data.Sqlite

Namespace Proveedores

    ' Lists the suppliers, narrowed by what is typed; OK hands back the chosen one.
    Public Class frmBuscar
        Inherits Form

        Public provSeleccionado As Long
        Public nomProvSeleccionado As String

        Friend WithEvents txtBuscar As New TextBox With {.Dock = DockStyle.Top}
        Friend WithEvents gridProveedores As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Friend WithEvents cmdAceptar As New Button With {.Text = "Aceptar", .Dock = DockStyle.Bottom}
        Private ReadOnly _proveedores As New BindingSource

        Public Sub New(ByVal bd As ConexionBD.ConexionBD, ByVal ut As Utilidades.Utilidades1)
            Text = "Buscar proveedor"
            Size = New Size(420, 360)
            Controls.Add(gridProveedores)
            Controls.Add(txtBuscar)
            Controls.Add(cmdAceptar)
            _proveedores.DataSource = bd.ConsultaBD_DataTable("SELECT id AS Codigo, nombre AS Nombre FROM proveedores ORDER BY nombre")
            gridProveedores.DataSource = _proveedores
        End Sub

        Private Sub Filtrar(sender As Object, e As EventArgs) Handles txtBuscar.TextChanged
            _proveedores.Filter = "Nombre LIKE '%" & txtBuscar.Text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]") & "%'"
        End Sub

        Private Sub Elegir(sender As Object, e As EventArgs) Handles cmdAceptar.Click, gridProveedores.CellDoubleClick
            If gridProveedores.CurrentRow Is Nothing Then Exit Sub
            provSeleccionado = gridProveedores.CurrentRow.Cells("Codigo").Value
            nomProvSeleccionado = gridProveedores.CurrentRow.Cells("Nombre").Value
            DialogResult = DialogResult.OK
        End Sub

    End Class

    ' Adds a supplier for the client and store of the connection; OK once it is saved.
    Public Class frmPrincipal
        Inherits Form

        Friend WithEvents txtNombre As New TextBox With {.Dock = DockStyle.Top}
        Friend WithEvents txtEmail As New TextBox With {.Dock = DockStyle.Top}
        Friend WithEvents chkPagosParciales As New CheckBox With {.Dock = DockStyle.Top, .Text = "Pagos parciales"}
        Friend WithEvents cmdGrabar As New Button With {.Text = "Grabar", .Dock = DockStyle.Bottom}
        Private ReadOnly _bd As ConexionBD.ConexionBD

        Public Shared Function Instance(ByVal bd As ConexionBD.ConexionBD, ByVal ut As Utilidades.Utilidades1, ByVal permisos As PermisosEmpleado.PermisosEmpleado, ByVal esPedido As Boolean) As frmPrincipal
            Return New frmPrincipal(bd)
        End Function

        Private Sub New(ByVal bd As ConexionBD.ConexionBD)
            _bd = bd
            Text = "Nuevo proveedor"
            Size = New Size(320, 180)
            Controls.Add(chkPagosParciales)
            Controls.Add(txtEmail)
            Controls.Add(txtNombre)
            Controls.Add(cmdGrabar)
        End Sub

        Private Sub Grabar(sender As Object, e As EventArgs) Handles cmdGrabar.Click
            If txtNombre.Text.Trim = "" Then Exit Sub
            Using cmd As New SqliteCommand("INSERT INTO proveedores (nombre, email, idcliente, tienda, tienepagosparciales) VALUES (@nombre, @email, @cliente, @tienda, @parciales)", CType(_bd.conexion, SqliteConnection))
                cmd.Parameters.AddWithValue("@nombre", txtNombre.Text.Trim)
                cmd.Parameters.AddWithValue("@email", txtEmail.Text.Trim)
                cmd.Parameters.AddWithValue("@cliente", _bd.idCliente)
                cmd.Parameters.AddWithValue("@tienda", _bd.tienda)
                cmd.Parameters.AddWithValue("@parciales", IIf(chkPagosParciales.Checked, 1, 0))
                cmd.ExecuteNonQuery()
            End Using
            DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
