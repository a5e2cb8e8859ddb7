'Informes de un pedido y de una remesa: se dibujan en una página A4 que se ve en vista previa o se guarda como imagen PNG
Public Class MostrarReport

    'Dónde y de qué tamaño sale la barra de espera mientras se prepara el informe
    Private _posicion As Point
    ''' <summary>
    ''' Both values go unchanged into every frmEspera that ImprimirPedido and ImprimirRemesa open,
    ''' size first and position second.
    ''' </summary>
    Private _tam As Size

    Public Sub New(ByVal posicion As Point, ByVal tam As Size)
        _posicion = posicion
        _tam = tam
    End Sub

    ''' <summary>
    ''' Reads the order's totals from pedidos and its lines from lineasPedido in id order, turns
    ''' each line into text cells and hands everything to MostrarPagina. An empty fichero shows the
    ''' preview; anything else writes a PNG there.
    ''' </summary>
    Public Sub ImprimirPedido(ByVal bd As ConexionBD.ConexionBD, ByVal numPedido As Long, ByVal nomProveedor As String, ByVal texto As String, ByVal fecha As Date, ByVal configuracion As String, ByVal conEntrada As Boolean, ByVal fichero As String)
        Dim espera As New frmEspera(_tam, _posicion)
        espera.Show()
        espera.Refresh()

        ' The totals stay at 0 when no pedidos row matches numPedido, so the page still prints
        ' with zero amounts.
        Dim neto As Double = 0, iva As Double = 0, total As Double = 0
        Dim dT As DataTable = ConsultarSQL(bd, "SELECT neto, iva, precio FROM pedidos WHERE id = @p0", numPedido)
        If dT.Rows.Count > 0 Then
            neto = dT.Rows(0)("neto")
            iva = dT.Rows(0)("iva")
            total = dT.Rows(0)("precio")
        End If

        Dim columnas() As String = {"Producto", "Uds", "Coste", "Importe"}
        ' With conEntrada the Recibidas column sits between Uds and Coste. The cells below are
        ' added in that same order so each value lands under its heading.
        If conEntrada Then columnas = {"Producto", "Uds", "Recibidas", "Coste", "Importe"}
        Dim filas As New List(Of String())
        For Each r As DataRow In ConsultarSQL(bd, "SELECT nombre, cantidad, coste, importe, recibidas FROM lineasPedido WHERE pedido = @p0 ORDER BY id", numPedido).Rows
            ' The pattern shows at most two decimals and drops trailing zeros, so 3 shows as 3 and
            ' 2.5 as 2.5, with the current culture's separators.
            Dim fila As New List(Of String) From {r("nombre").ToString, Format(r("cantidad"), "#,##0.##")}
            If conEntrada Then fila.Add(Format(r("recibidas"), "#,##0.##"))
            fila.Add(FormatNumber(r("coste"), 2))
            fila.Add(FormatNumber(r("importe"), 2))
            filas.Add(fila.ToArray)
        Next

        ' Column 0, the product name, takes the spare width. The empty header string still moves
        ' the next line down one row, leaving a gap.
        MostrarPagina("PEDIDO Nº " & numPedido,
                      {"Fecha: " & fecha.ToShortDateString, configuracion, "", "Proveedor: " & nomProveedor, texto},
                      columnas, 0, filas,
                      {"Neto: " & FormatNumber(neto, 2), "IVA: " & FormatNumber(iva, 2), "Total: " & FormatNumber(total, 2)}, fichero)
        ' The preview is not modal, so the wait window closes as soon as the page is drawn, while
        ' the preview stays open.
        espera.Cerrar()
    End Sub

    ''' <summary>
    ''' Always shows the preview, since it passes an empty fichero. Column 1, the client, is the
    ''' wide left-aligned one, and a payment with no matching client gets an empty name from the
    ''' LEFT JOIN.
    ''' </summary>
    Public Sub ImprimirRemesa(ByVal bd As ConexionBD.ConexionBD, ByVal idRemesa As Long, ByVal fecha As Date)
        Dim espera As New frmEspera(_tam, _posicion)
        espera.Show()
        espera.Refresh()

        Dim total As Double = 0
        Dim filas As New List(Of String())
        For Each r As DataRow In ConsultarSQL(bd, "SELECT p.IdPedido, c.Nombre, p.FchPedido, rp.Importe FROM Remesas_Pagos rp " &
                                               "INNER JOIN Pagos p ON rp.IdPago = p.idPago LEFT JOIN Clientes c ON p.IdCliente = c.CodCliente " &
                                               "WHERE rp.IdRemesa = @p0", idRemesa).Rows
            ' A Date value is cut to its date part, and any other value keeps its ToString text,
            ' which is empty for DBNull.
            Dim fPedido As String = r("FchPedido").ToString
            If TypeOf r("FchPedido") Is Date Then fPedido = CDate(r("FchPedido")).ToShortDateString
            filas.Add({r("IdPedido").ToString, r("Nombre").ToString, fPedido, FormatNumber(r("Importe"), 2)})
            ' The total sums the raw Importe values, not the rounded text shown in the rows.
            total += r("Importe")
        Next

        MostrarPagina("REMESA Nº " & idRemesa, {"Fecha: " & fecha.ToShortDateString},
                      {"Pedido", "Cliente", "Fecha", "Importe"}, 1, filas, {"Total: " & FormatNumber(total, 2)}, "")
        espera.Cerrar()
    End Sub

    'Dibuja la página (A4, 827 x 1169): título, líneas de cabecera, tabla (la columna colTexto se queda
    'con el ancho sobrante y va a la izquierda) y totales. Sin fichero la muestra en una vista previa que
    'no bloquea; con fichero la guarda en él como PNG. Con Mono no se usa PrintPreviewDialog: sin
    'impresora instalada avisa con un mensaje modal y no muestra nada.
    Private Sub MostrarPagina(ByVal titulo As String, ByVal cabecera() As String, ByVal columnas() As String, ByVal colTexto As Integer,
                              ByVal filas As List(Of String()), ByVal totales() As String, ByVal fichero As String)
        ' 827 x 1169 pixels is an A4 sheet at 100 pixels per inch.
        Dim bmp As New Bitmap(827, 1169)
        Using g As Graphics = Graphics.FromImage(bmp),
              fTitulo As New Font("Arial", 16, FontStyle.Bold), fNormal As New Font("Arial", 10), fNegrita As New Font("Arial", 10, FontStyle.Bold),
              derecha As New StringFormat With {.Alignment = StringAlignment.Far}
            ' ancho is 827 minus two margins of 50, so the right margin matches the left. alto is
            ' the height of every row.
            Dim izq As Integer = 50, ancho As Integer = 727, alto As Integer = 18, y As Integer = 50
            g.Clear(Color.White)
            g.DrawString(titulo, fTitulo, Brushes.Black, izq, y)
            y += 40
            For Each linea As String In cabecera
                g.DrawString(linea, fNormal, Brushes.Black, New RectangleF(izq, y, ancho, alto))
                y += alto
            Next
            y += alto

            'Columnas de 100 de ancho salvo la de texto
            Dim xs(columnas.Length) As Integer
            xs(0) = izq
            For i As Integer = 0 To columnas.Length - 1
                ' Every column gets 100 except colTexto, which gets what is left. With 4 columns
                ' and colTexto 0 it gets 727 - 300 = 427, so xs is 50, 477, 577, 677, 777, ending
                ' at the right margin.
                xs(i + 1) = xs(i) + IIf(i = colTexto, ancho - 100 * (columnas.Length - 1), 100)
            Next
            ' Each cell is inset 4 pixels on both sides, only colTexto is left-aligned, and y
            ' moves down after the row. A row with more cells than columns would run past the end
            ' of xs.
            Dim dibujarFila As Action(Of String(), Font) =
                Sub(textos As String(), f As Font)
                    For i As Integer = 0 To textos.Length - 1
                        g.DrawString(textos(i), f, Brushes.Black, New RectangleF(xs(i) + 4, y, xs(i + 1) - xs(i) - 8, alto),
                                     IIf(i = colTexto, StringFormat.GenericDefault, derecha))
                    Next
                    y += alto
                End Sub
            dibujarFila(columnas, fNegrita)
            g.DrawLine(Pens.Black, izq, y, izq + ancho, y)
            For Each textos As String() In filas
                dibujarFila(textos, fNormal)
            Next
            g.DrawLine(Pens.Black, izq, y, izq + ancho, y)
            y += alto \ 2
            For Each linea As String In totales
                g.DrawString(linea, fNegrita, Brushes.Black, New RectangleF(izq, y, ancho, alto), derecha)
                y += alto
            Next
        End Using

        ' The bitmap is disposed only after saving. In the preview it stays alive as the
        ' PictureBox image.
        If fichero <> "" Then
            bmp.Save(fichero, Imaging.ImageFormat.Png)
            bmp.Dispose()
        Else
            Dim vista As New Form
            vista.Text = "Vista previa"
            vista.AutoScroll = True
            ' The window is 900 high against a 1169-pixel page, so AutoScroll adds a scrollbar
            ' over the auto-sized picture.
            vista.Size = New Size(880, 900)
            vista.StartPosition = FormStartPosition.CenterScreen
            Dim pagina As New PictureBox
            pagina.SizeMode = PictureBoxSizeMode.AutoSize
            pagina.Image = bmp
            vista.Controls.Add(pagina)
            vista.Show()
        End If
    End Sub

End Class
