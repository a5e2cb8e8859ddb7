'Histórico de remesas cerradas y los pagos de la remesa seleccionada
Public Class frmHistoricoRemesas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the single open window that Instance hands out; FormClosing sets it back to Nothing,
    ''' so the next Instance call builds a new form instead of reusing a closed one.
    ''' </summary>
    Private Shared _cachedInstance As frmHistoricoRemesas
    ''' <summary>
    ''' Set once by the constructor; Load and CargarPagos query through it.
    ''' </summary>
    Private _connection As ConexionBD.ConexionBD

    ''' <summary>
    ''' La conexión solo se usa al crear la ventana; mientras sigue abierta se reutiliza.
    ''' </summary>
    Public Shared Function Instance(ByVal bd As ConexionBD.ConexionBD) As frmHistoricoRemesas
        ' When a window already exists, the bd argument is ignored and the existing window is only
        ' brought to the front.
        If _cachedInstance Is Nothing Then
            _cachedInstance = New frmHistoricoRemesas(bd)
        Else
            _cachedInstance.Activate()
        End If
        Return _cachedInstance
    End Function

    Private Sub New(ByVal bd As ConexionBD.ConexionBD)
        InitializeComponent()
        _connection = bd
    End Sub

    Private Sub frmHistoricoRemesas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Remesas cerradas, la más reciente primero, con su número de pagos y su importe
        gridRemesas.DataSource = _connection.ConsultaBD_DataTable(
            "SELECT ra.IdRemesa AS Remesa, ra.FechaCierre AS Cierre, COUNT(rp.IdPago) AS Pagos, COALESCE(SUM(rp.Importe), 0) AS Total " &
            "FROM RemesasAbonos ra LEFT JOIN Remesas_Pagos rp ON rp.IdRemesa = ra.IdRemesa " &
            "WHERE ra.FechaCierre IS NOT NULL " &
            "GROUP BY ra.IdRemesa, ra.FechaCierre ORDER BY ra.FechaCierre DESC, ra.IdRemesa DESC")
        ' "Total" is the alias from the query above, so renaming that alias breaks this line; N2
        ' shows two decimals.
        gridRemesas.Columns("Total").DefaultCellStyle.Format = "N2"
        ' Runs after the grid is bound, so the first row's payments and total show as soon as the
        ' window opens.
        CargarPagos()
    End Sub

    Private Sub gridRemesas_SelectionChanged(sender As Object, e As EventArgs) Handles gridRemesas.SelectionChanged
        CargarPagos()
    End Sub

    ' Pagos de la remesa seleccionada y su total
    Private Sub CargarPagos()
        Dim idRemesa As Long = -1
        ' The value comes from the "Remesa" column alias; e.g. selecting the row with Remesa 42
        ' passes 42 as @p0, and with no current row -1 is passed.
        If gridRemesas.CurrentRow IsNot Nothing Then idRemesa = CLng(gridRemesas.CurrentRow.Cells("Remesa").Value)
        Dim dT As DataTable = ConsultarSQL(_connection, "SELECT rp.IdPago, p.IdPedido, c.Nombre, p.FchPedido, p.IdCliente, rp.Importe, rp.DetallePago " &
            "FROM Remesas_Pagos rp INNER JOIN Pagos p ON rp.IdPago = p.idPago LEFT JOIN Clientes c ON p.IdCliente = c.CodCliente " &
            "WHERE rp.IdRemesa = @p0", idRemesa)
        gridPagos.DataSource = dT
        Dim tot As Double = 0
        ' SUM over zero rows gives DBNull, which CDbl cannot convert, so the total stays 0 for an
        ' empty batch; e.g. Importe 10.5 and 4.25 give 14.75.
        If dT.Rows.Count > 0 Then tot = CDbl(dT.Compute("SUM(Importe)", ""))
        lblTotal.Text = "Total remesa: " & FormatNumber(tot, 2)
    End Sub

    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        Close()
    End Sub

    Private Sub frmHistoricoRemesas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the shared field here is what lets the window be opened again after it is
        ' closed.
        _cachedInstance = Nothing
    End Sub

#Region "Código del Diseñador"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblRemesas = New System.Windows.Forms.Label()
        Me.gridRemesas = New System.Windows.Forms.DataGridView()
        Me.lblPagos = New System.Windows.Forms.Label()
        Me.gridPagos = New System.Windows.Forms.DataGridView()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.cmdSalir = New System.Windows.Forms.Button()
        CType(Me.gridRemesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRemesas
        '
        Me.lblRemesas.AutoSize = True
        Me.lblRemesas.Location = New System.Drawing.Point(12, 9)
        Me.lblRemesas.Name = "lblRemesas"
        Me.lblRemesas.Text = "Remesas cerradas"
        '
        'gridRemesas
        '
        Me.gridRemesas.AllowUserToAddRows = False
        Me.gridRemesas.AllowUserToDeleteRows = False
        Me.gridRemesas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridRemesas.Location = New System.Drawing.Point(12, 28)
        Me.gridRemesas.MultiSelect = False
        Me.gridRemesas.Name = "gridRemesas"
        Me.gridRemesas.ReadOnly = True
        Me.gridRemesas.RowHeadersVisible = False
        Me.gridRemesas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridRemesas.Size = New System.Drawing.Size(660, 200)
        Me.gridRemesas.TabIndex = 0
        '
        'lblPagos
        '
        Me.lblPagos.AutoSize = True
        Me.lblPagos.Location = New System.Drawing.Point(12, 238)
        Me.lblPagos.Name = "lblPagos"
        Me.lblPagos.Text = "Pagos de la remesa"
        '
        'gridPagos
        '
        Me.gridPagos.AllowUserToAddRows = False
        Me.gridPagos.AllowUserToDeleteRows = False
        Me.gridPagos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridPagos.Location = New System.Drawing.Point(12, 257)
        Me.gridPagos.Name = "gridPagos"
        Me.gridPagos.ReadOnly = True
        Me.gridPagos.RowHeadersVisible = False
        Me.gridPagos.Size = New System.Drawing.Size(660, 220)
        Me.gridPagos.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(12, 490)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Text = "Total remesa: 0"
        '
        'cmdSalir
        '
        Me.cmdSalir.Location = New System.Drawing.Point(572, 485)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(100, 30)
        Me.cmdSalir.TabIndex = 2
        Me.cmdSalir.Text = "Salir"
        '
        'frmHistoricoRemesas
        '
        Me.ClientSize = New System.Drawing.Size(684, 527)
        Me.Controls.Add(Me.lblRemesas)
        Me.Controls.Add(Me.gridRemesas)
        Me.Controls.Add(Me.lblPagos)
        Me.Controls.Add(Me.gridPagos)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.cmdSalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmHistoricoRemesas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Histórico de remesas"
        CType(Me.gridRemesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPagos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblRemesas As System.Windows.Forms.Label
    ''' <summary>
    ''' Every selection change reloads gridPagos through CargarPagos, reading the "Remesa" cell of
    ''' the current row.
    ''' </summary>
    Friend WithEvents gridRemesas As System.Windows.Forms.DataGridView
    Friend WithEvents lblPagos As System.Windows.Forms.Label
    Friend WithEvents gridPagos As System.Windows.Forms.DataGridView
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents cmdSalir As System.Windows.Forms.Button
#End Region

End Class
