'Columnas que lee la pantalla de pedidos y las comprobaciones de una línea antes de pedirla
Public Module ComprobacionesPedido

    Public Const FLD_PROV_NOMBRE As String = "Nombre"
    Public Const FLD_PROV_NOM_EMPRESA As String = "NomEmpresa"
    Public Const FLD_PROD_ID_PRODUCTO As String = "idProducto"
    Public Const FLD_PROD_DESCRIPCION As String = "Descripcion"
    Public Const FLD_PROD_COSTE_REF As String = "costeRef"
    Public Const FLD_PROD_STOCK As String = "Stock"
    Public Const FLD_PROD_PEDIDO_MIN As String = "pedidoMin"
    Public Const FLD_PROD_IVA As String = "IVA"
    Public Const FLD_PROD_IMAGEN As String = "imagenProducto"

    'Una línea se pide con unidades mayores que cero; si no, lo dice y devuelve False
    Public Function comprobarUnidades(ByVal unidades As String) As Boolean
        If aNumero(unidades) <= 0 Then
            MsgBox("Indique las unidades que quiere pedir.", MsgBoxStyle.Exclamation, TITLE_APP)
            Return False
        End If
        Return True
    End Function

    'El número que hay en una caja de texto, con la coma decimal del sistema; vacía o no numérica vale 0
    Public Function aNumero(ByVal texto As String) As Double
        Dim numero As Double
        Double.TryParse(texto, numero)
        Return numero
    End Function

End Module
