' The program's start: each command-line screen is built on a new database made from the shipped schema.
Public Class ArranqueTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    <Theory>
    <InlineData("pedidos", GetType(frmPedidos))>
    <InlineData("entrada", GetType(frmEntradaPedido))>
    <InlineData("historico", GetType(frmHistorico))>
    <InlineData("pagos", GetType(frmPagosPendientes))>
    Public Sub CadaArgumentoAbreSuPantalla(ByVal argumento As String, ByVal tipo As Type)
        Dim f As Form = Abrir(argumento, NuevaBD())
        Assert.IsType(tipo, f)
        Assert.True(f.Visible)
    End Sub

End Class
