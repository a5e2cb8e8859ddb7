Partial Public Class frmPagosPendientes
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Pedidos pendientes de pago que muestra gridHistorico, para poder filtrarlos
    Private bsHistorico As New BindingSource

    Public Sub New(ByVal _bd As ConexionBD.ConexionBD, ByVal _ut As Utilidades.Utilidades1)
        InitializeComponent()
        _connection = _bd
        _utilities = _ut
        _dateFormat = "yyyy-MM-dd"
        AddHandler Me.Load, AddressOf OnFormLoad
        AddHandler Me.FormClosing, AddressOf OnFormClosingClearInstance
    End Sub

End Class
