'Un proveedor: su código y su nombre, tal como lo llevan los paneles y los pedidos
Public Class Proveedor

    Public codigo As Long
    Public nombre As String

    Public Sub New(ByVal _codigo As Long, ByVal _nombre As String)
        codigo = _codigo
        nombre = _nombre
    End Sub

End Class
