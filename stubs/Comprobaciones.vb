' Stand-in for the maker's Comprobaciones library, which cannot be had here: the key filter of the
' numeric boxes.
Namespace Comprobaciones

    Public Class Comprobaciones

        ' Lets through digits, one decimal separator (while decimales > 0) and control keys; any
        ' other key comes back as Chr(0), which the box ignores. A "." or "," becomes the culture's
        ' separator.
        Public Function textoNumerico(ByVal tecla As Char, ByVal caja As Object, ByVal decimales As Integer) As Char
            Dim separador As Char = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator(0)
            If Char.IsDigit(tecla) OrElse Char.IsControl(tecla) Then Return tecla
            If (tecla = "."c OrElse tecla = ","c) AndAlso decimales > 0 Then
                Dim texto As String = CStr(caja.Text)
                If caja.SelectionLength > 0 Then texto = texto.Remove(caja.SelectionStart, caja.SelectionLength)
                If Not texto.Contains(separador) Then Return separador
            End If
            Return Chr(0)
        End Function

    End Class

End Namespace
