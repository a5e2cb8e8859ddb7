' Keeps the price and margin boxes consistent with the cost. Editing the price recomputes the
' margin as a percentage of the price, and editing the margin recomputes the price. Each handler
' raises a flag while it writes the other box, so the TextChanged event that this write fires
' returns at once instead of computing back. Neither handler runs unless both the edited box and
' the cost box hold text.
Imports System.Data.SqlClient
Imports Utilidades.Idioma
Imports Utilidades
Imports Comprobaciones
Partial Public Class frmEntradaPedido
    Inherits System.Windows.Forms.Form

    Private Sub CalculateProfit(sender As Object, e As EventArgs) Handles txtPrecio.TextChanged
        If Not _calculatingPrice Then
            If txtPrecio.Text.Length > 0 And txtCoste.Text.Length > 0 Then
                ' This is set before writing txtBeneficio, because that write would otherwise
                ' start CalculatePrice.
                _calculatingProfit = True
                Dim dBeneficio, dPrecio, dCoste As Double
                dBeneficio = 0.15
                dPrecio = IIf(txtPrecio.Text.Length = 0, 0, CDbl(txtPrecio.Text))
                dCoste = IIf(txtCoste.Text.Length = 0, 0, CDbl(txtCoste.Text))
                ' The margin is taken over the price. For example, price 200 and cost 150 give 25.
                ' A price of zero or less leaves 0.15.
                If dPrecio > 0 Then dBeneficio = 100.0 * (dPrecio - dCoste) / dPrecio
                ' The value has two decimals and no group separators. A value below one loses its
                ' leading zero, so 0.15 shows as .15.
                txtBeneficio.Text = FormatNumber(dBeneficio, 2, TriState.False, TriState.False, TriState.False)
                _calculatingProfit = False
            End If
        End If
    End Sub
    Private Sub CalculatePrice(sender As Object, e As EventArgs) Handles txtBeneficio.TextChanged
        If Not _calculatingProfit Then
            If txtBeneficio.Text.Length > 0 And txtCoste.Text.Length > 0 Then
                _calculatingPrice = True
                Dim dBeneficio, dPrecio, dCoste As Double
                dBeneficio = IIf(txtBeneficio.Text.Length = 0, 0, CDbl(txtBeneficio.Text))
                dPrecio = 0.15
                dCoste = IIf(txtCoste.Text.Length = 0, 0, CDbl(txtCoste.Text))
                ' Inverse of the margin formula. For example, cost 150 and margin 25 give 200.00. A
                ' margin of 100 or more has no price, and the price stays as it was.
                If dBeneficio < 100 Then
                    dPrecio = dCoste / (1 - dBeneficio / 100)
                    txtPrecio.Text = FormatNumber(dPrecio, 2, TriState.False, TriState.False, TriState.False)
                End If
                _calculatingPrice = False
            End If
        End If
    End Sub
    Private Sub ValidateNumericKey(sender As Object, e As KeyPressEventArgs) Handles txtBeneficio.KeyPress
        Dim oComprobaciones As New Comprobaciones.Comprobaciones

        ' Each key typed in the margin box is replaced by what textoNumerico returns for it.
        e.KeyChar = oComprobaciones.textoNumerico(e.KeyChar, sender, 2)
    End Sub
End Class
