' Stand-in for the maker's Redimensionar library, which cannot be had here: it scales a form and its
' controls from the size they were drawn at to the screen's, and colours the form.
Namespace Redimensionar

    Public Class Redimensionar

        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal ancho As Integer, ByVal alto As Integer, ByVal anchoPantalla As Integer, ByVal altoPantalla As Integer)
            If ancho <= 0 OrElse alto <= 0 OrElse anchoPantalla <= 0 OrElse altoPantalla <= 0 Then Exit Sub
            formulario.Scale(New SizeF(CSng(anchoPantalla / ancho), CSng(altoPantalla / alto)))
        End Sub

    End Class

    Public Class Colorear

        Public conexion As Data.Common.DbConnection
        Public disco As String
        Public proc As String

        Public Sub New(ByVal conexion As Data.Common.DbConnection, ByVal disco As String, ByVal proc As String)
            Me.conexion = conexion
            Me.disco = disco
            Me.proc = proc
        End Sub

        ' The header and button bars (fr_cabecera, fr_botones) take the shop's colours.
        Public Sub ColorearFormulario(ByVal formulario As Form)
            For Each c As Control In formulario.Controls
                If c.Name = "fr_cabecera" Then c.BackColor = Color.SteelBlue : c.ForeColor = Color.White
                If c.Name = "fr_botones" Then c.BackColor = Color.Gainsboro
            Next
        End Sub

    End Class

End Namespace
