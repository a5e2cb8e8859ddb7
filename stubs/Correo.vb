' Stand-in for the maker's mail libraries EnvioEmail and ServicioCorreos, which cannot be had here, nor
' a mail server: the order goes to the supplier as a message with the report attached, handed to
' System.Net.Mail with the pickup folder that the settings name (CarpetaCorreo), which writes a .eml file.
Imports System.Configuration
Imports System.Net.Mail

Namespace EnvioEmail

    Public Class EnviarCorreo

        Public posicionEspera As Point
        Public tamEspera As Size
        Public nomArchivo As String
        Public destinatario As String
        Public nomProveedor As String
        Public nomContacto As String

        Public Sub New(ByVal bd As ConexionBD.ConexionBD, ByVal ut As Utilidades.Utilidades1)
        End Sub

        Public Sub EnviarPedido()
            Dim carpeta As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("CarpetaCorreo"))
            IO.Directory.CreateDirectory(carpeta)
            Using mensaje As New MailMessage(ConfigurationManager.AppSettings("Remitente"), destinatario)
                mensaje.Subject = "Pedido " & IO.Path.GetFileNameWithoutExtension(nomArchivo)
                mensaje.Body = "Estimado/a " & nomContacto & " (" & nomProveedor & "):" & vbCrLf & "le enviamos adjunto nuestro pedido."
                mensaje.Attachments.Add(New Attachment(nomArchivo))
                Using cliente As New SmtpClient With {.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory, .PickupDirectoryLocation = carpeta}
                    cliente.Send(mensaje)
                End Using
            End Using
        End Sub

    End Class

End Namespace

Namespace ServicioCorreos

    Public Class EnviarCorreo
        Inherits EnvioEmail.EnviarCorreo

        Public Sub New(ByVal bd As ConexionBD.ConexionBD, ByVal ut As Utilidades.Utilidades1)
            MyBase.New(bd, ut)
        End Sub

    End Class

End Namespace
