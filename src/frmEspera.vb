Public Class frmEspera
    Public Sub New(ByVal tam As System.Drawing.Size, ByVal posicion As Point)

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Size = tam
        Location = posicion
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub tmrEspera_Tick(sender As Object, e As EventArgs) Handles tmrEspera.Tick
        ' Steps of 2 land exactly on 100. Resetting before the add keeps Value within the default
        ' 0–100 range, so the bar loops.
        If ProgressBar1.Value = 100 Then ProgressBar1.Value = 0
        ProgressBar1.Value = ProgressBar1.Value + 2
    End Sub

    Public Sub Cerrar()
        ' Para poder cerrar el formulario e independizarlo del principal de la app
        Close()
    End Sub
End Class
