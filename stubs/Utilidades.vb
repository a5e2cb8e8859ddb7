' Stand-in for the maker's Utilidades library, which cannot be had here: the screens only keep the
' object and read the machine's disk number and processor, which Redimensionar.Colorear takes.
Namespace Utilidades

    Public Class Utilidades1

        Public conexion As Data.Common.DbConnection
        Public rutaLog As String
        Public rutaErr As String
        Public configuracion As String
        Public rutaAplicacion As String
        Public disco_num As String = Environment.MachineName
        Public proc As String = Environment.ProcessorCount.ToString

        Public Sub New(ByVal conexion As Data.Common.DbConnection, ByVal rutaLog As String, ByVal rutaErr As String, ByVal configuracion As String, ByVal rutaAplicacion As String)
            Me.conexion = conexion
            Me.rutaLog = rutaLog
            Me.rutaErr = rutaErr
            Me.configuracion = configuracion
            Me.rutaAplicacion = rutaAplicacion
        End Sub

    End Class

End Namespace
