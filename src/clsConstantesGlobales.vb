'Constantes globales de la entrada de pedidos: consultas, columnas de sus tablas y textos
Public Module clsConstantesGlobales

    ''' <summary>
    ''' Also the caption of the message boxes, as in comprobarUnidades.
    ''' </summary>
    Public Const TITLE_APP As String = "Pedidos"
    Public Const gTituloXML As String = "Pedidos"
    Public Const LOCAL_AYUDA_10 As String = "/ayuda/"
    Public Const RUTA_YOUTUBE As String = "https://www.youtube.com/playlist?list=EXAMPLE_PLAYLIST_ID"
    Public Const CANT_POR_DEFECTO As Integer = 1
    Public Const cDecimalesRedondeoPrecios As Integer = 2
    Public Const CONFIGURACION As String = "Pedidos"

    'Líneas de un pedido, y las líneas pendientes de todos los pedidos de un proveedor
    Public Const gSQLDetallesPedido As String = "SELECT producto AS Codigo, nombre AS Nombre, codBarras AS CodBarras, cantidad AS Unidades, " &
        "coste AS Coste, precioVenta AS PVP, precioVenta * (1 + iva / 100) AS PVPConIva, iva AS IVA, importe AS Importe " &
        "FROM lineasPedido WHERE pedido = "
    ''' <summary>
    ''' Both queries end open, and the caller appends the order id or the supplier code. PVPConIva
    ''' adds the IVA percentage to the sale price, so 10 at 21 gives 10 * 1.21 = 12.1. This query
    ''' keeps only lines of orders whose estado is 0.
    ''' </summary>
    Public Const gSQLDetallesPedidoProveedor As String = "SELECT l.producto AS Codigo, l.nombre AS Nombre, l.codBarras AS CodBarras, l.cantidad AS Unidades, " &
        "l.coste AS Coste, l.precioVenta AS PVP, l.precioVenta * (1 + l.iva / 100) AS PVPConIva, l.iva AS IVA, l.importe AS Importe " &
        "FROM lineasPedido l INNER JOIN pedidos p ON l.pedido = p.id WHERE p.estado = 0 AND p.proveedor = "

    ''' <summary>
    ''' These names must match the aliases of the queries above. Several constants share one alias,
    ''' such as Codigo, PVPConIva and IVA, and so read the same column.
    ''' </summary>
    Public Const gCampogridPedidoCodigoLinea As String = "Codigo"
    Public Const gCampogridPedidoCodigoPedido As String = "Codigo"
    Public Const gCampogridPedidoNombre As String = "Nombre"
    Public Const gCampogridPedidoCodigoBarras As String = "CodBarras"
    Public Const gCampogridPedidoUnidades As String = "Unidades"
    Public Const gCampogridPedidoCosteUnSinIva As String = "Coste"
    Public Const gCampogridPedidoPrecioVenta As String = "PVP"
    Public Const gCampogridPedidoPrecioConIva As String = "PVPConIva"
    Public Const gCampogridPedidoPrecioConIvaLinea As String = "PVPConIva"
    Public Const gCampogridPedidoCosteUdSinIva As String = "IVA"
    Public Const gCampogridPedidoCosteSinIvaLinea As String = "IVA"
    Public Const gCampogridPedidoPorcIva As String = "IVA"
    Public Const gCampogridPedidoCodigoProveedor As String = "Codproveedor"
    Public Const gCampogridEntradaCodigoLinea As String = "Codigo"
    ''' <summary>
    ''' Upper-case, as the column name the entry grid is filled under.
    ''' </summary>
    Public Const gCampogridEntradaUnidadesPedido As String = "UNIDADES"

    Public Const gCampoFiltroCodBarras As String = "CodBarras"
    Public Const gCampoFiltroNombreProducto As String = "Nombre"
    ''' <summary>
    ''' The search types are upper-case texts, unlike the filter field names CodBarras and Nombre
    ''' above.
    ''' </summary>
    Public Const gtxtFrmPedTipoBusquedaCodBarras As String = "CODBARRAS"
    Public Const gtxtFrmPedTipoBusquedaNombre As String = "NOMBRE"

    Public Const gPedidoInicioTextoLabel2 As String = " - Proveedor "
    Public Const gPedidoFinTextoLabel2 As String = ""
    Public Const gtxtPedMsgProductoPedidosDiferencias As String = "Esta línea del pedido ya se ha recibido entera."

End Module
