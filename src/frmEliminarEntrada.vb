'Confirmación para eliminar una línea de la entrada de mercancía: se dibuja sin bordes encima
'del panel de entradas, con su tamaño y en su posición
Public Class frmEliminarEntrada
    Inherits frmConfirmacion

    Public Sub New(ByVal codigo As Long, ByVal tam As Size, ByVal posicion As Point)

        MyBase.New()

        'La pregunta y los botones siguen al tamaño del panel
        lblPregunta.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        cmdAceptar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        cmdCancelar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        Text = "Eliminar entrada"

        lblPregunta.Text = "¿Desea eliminar la entrada del producto " & codigo & "?"
        Size = tam
        Location = posicion
    End Sub

End Class
