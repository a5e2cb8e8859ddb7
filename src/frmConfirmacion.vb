'Confirmación de una operación: el cierre de un pedido recibido (entrada de pedidos) o la salida
'de un pago de la remesa (pagos pendientes). Cada constructor pone solo sus textos.
Public Class frmConfirmacion
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPregunta As System.Windows.Forms.Label
    ''' <summary>
    ''' It returns OK and is the AcceptButton, so Enter also confirms. cmdCancelar returns Cancel
    ''' and answers Esc.
    ''' </summary>
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button

    'Para las confirmaciones que ponen su propio texto y forma (frmEliminarEntrada)
    Protected Sub New()
        InitializeComponent()
    End Sub

    'Cierre del pedido numPedido del proveedor nomProveedor, con su mercancía ya recibida
    Public Sub New(ByVal bd As ConexionBD.ConexionBD, ByVal ut As Utilidades.Utilidades1, ByVal flag As Boolean, ByVal numPedido As String, ByVal nomProveedor As String)

        InitializeComponent()

        Text = "Cerrar pedido"
        ' The question wraps inside the 396 x 100 centred label, with vbCrLf forcing the line
        ' break before asking to continue.
        lblPregunta.Text = "Se va a cerrar el pedido " & numPedido & " del proveedor " & nomProveedor &
            " dando por recibida su mercancía." & vbCrLf & "¿Desea continuar?"
    End Sub

    'Salida del pago idPago de la remesa
    Public Sub New(ByVal bd As ConexionBD.ConexionBD, ByVal ut As Utilidades.Utilidades1, ByVal cliente As String, ByVal importe As Double, ByVal idPago As Long, ByVal fecha As Date)

        InitializeComponent()

        Text = "Quitar pago de la remesa"
        ' FormatNumber uses the current culture with two decimals, while the date always shows as
        ' day/month/four-digit year.
        lblPregunta.Text = "¿Desea quitar de la remesa el pago " & idPago & " de " & cliente &
            " por " & FormatNumber(importe, 2) & " € del " & Format(fecha, "dd/MM/yyyy") & "?"
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblPregunta = New System.Windows.Forms.Label()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPregunta
        '
        Me.lblPregunta.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPregunta.Location = New System.Drawing.Point(12, 12)
        Me.lblPregunta.Name = "lblPregunta"
        Me.lblPregunta.Size = New System.Drawing.Size(396, 100)
        Me.lblPregunta.TabIndex = 0
        Me.lblPregunta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAceptar
        '
        Me.cmdAceptar.BackColor = System.Drawing.Color.White
        Me.cmdAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAceptar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Location = New System.Drawing.Point(208, 124)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(96, 40)
        Me.cmdAceptar.TabIndex = 1
        Me.cmdAceptar.Text = "Aceptar"
        Me.cmdAceptar.UseVisualStyleBackColor = False
        '
        'cmdCancelar
        '
        Me.cmdCancelar.BackColor = System.Drawing.Color.White
        Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancelar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelar.Location = New System.Drawing.Point(312, 124)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(96, 40)
        Me.cmdCancelar.TabIndex = 2
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.UseVisualStyleBackColor = False
        '
        'frmConfirmacion
        '
        Me.AcceptButton = Me.cmdAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.CancelButton = Me.cmdCancelar
        Me.ClientSize = New System.Drawing.Size(420, 176)
        Me.Controls.Add(Me.lblPregunta)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Controls.Add(Me.cmdCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfirmacion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Confirmación"
        Me.ResumeLayout(False)

    End Sub

End Class
