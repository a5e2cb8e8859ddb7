' Holds order-report settings and builds supplier buttons, then prints a supplier order to a file
' and emails it. LoadSettings copies one database row into the module fields, and LoadedTextValue
' from it becomes part of every report file path built later. PrintAndSendOrder works out that
' path and renders the report through Pedidos.MostrarReport. It then uses GetSendFlag to choose
' one of two mail classes and GetOrderNote to supply the report's note. GetSupplierContactInfo
' returns the email and contact name a caller can pass in.
Imports Pedidos
Imports Utilidades
Imports PanelTactil
Imports EmbeddedResources
Module OrderReportHelper

    ''' <summary>
    ''' Number of file-existence checks made after rendering; the loop stops early once the file
    ''' appears.
    ''' </summary>
    Public Const FileCheckAttempts As Integer = 3
    Public Const ButtonColorCount As Integer = 4
    ''' <summary>
    ''' An address must be longer than this many characters to count as present, so an address of 10
    ''' characters or fewer is treated as missing.
    ''' </summary>
    Public Const MissingEmailLength As Integer = 10

    Public EmployeePermissions As PermisosEmpleado.PermisosEmpleado
    Public LoadedTextValue As String
    ''' <summary>
    ''' These defaults come from embedded resources and stay in effect until LoadSettings finds a
    ''' row.
    ''' </summary>
    Public DefaultBoolSetting As Boolean = BinaryResources.ReadInt32(21116) <> 0
    Public DecimalPlaces As Integer = BinaryResources.ReadInt32(21120)
    Public ConfigurationName As String = StringResources.ReadString(6850)

    ''' <summary>
    ''' Reads only the first row of the query. If there is no row, every field keeps its previous
    ''' value.
    ''' </summary>
    Public Sub LoadSettings(ByVal conectBD As ConexionBD.ConexionBD)
        Dim sql = StringResources.ReadString(41685)

        Dim c As DataTableReader = conectBD.ConsultaBD_DataTableReader(sql)
        If c.Read Then
            LoadedTextValue = IIf(IsDBNull(c(StringResources.ReadString(7157))), "", c(StringResources.ReadString(7157)))
            ' A null value leaves DecimalPlaces unchanged. A null text value becomes an empty
            ' string.
            If Not IsDBNull(c(StringResources.ReadString(41804))) Then
                DecimalPlaces = c(StringResources.ReadString(41804))
            End If
            DefaultBoolSetting = c(StringResources.ReadString(41829))
        End If
        c.Close()
    End Sub

    ''' <summary>
    ''' The supplier object is stored in Valor, so a click handler can get it back from the panel
    ''' item.
    ''' </summary>
    Friend Function CreateSupplierPanelItem(ByVal o As Pedidos.Proveedor, ByVal i As Integer) As ObjetoPanel
        Dim n As New ObjetoPanel
        n.VisibleLabel = True
        n.ColorMarcoBoton = Color.Silver
        ' The index cycles through four shades. For example, i = 6 gives 6 Mod 4 = 2, which is
        ' Gainsboro.
        n.ColorBoton = GetButtonColor(i Mod ButtonColorCount)
        n.AlineacionTextoLabel = ContentAlignment.MiddleCenter
        n.ColorLetraLabel = Color.WhiteSmoke
        n.ModoTamañoImagenPictureBox = PictureBoxSizeMode.Zoom
        n.FuenteTextoBoton = New Font("Verdana", 8.25, FontStyle.Regular)
        n.TextoBoton = o.nombre
        n.Anchor = AnchorStyles.Bottom
        n.Valor = o
        Return n
    End Function

    ''' <summary>
    ''' A value outside 0–3, such as a negative index after Mod, matches no case and returns the
    ''' default Color.
    ''' </summary>
    Public Function GetButtonColor(i As Object) As Color
        Select Case i
            Case 0
                Return Color.Silver
            Case 1
                Return Color.LightGray
            Case 2
                Return Color.Gainsboro
            Case 3
                Return Color.WhiteSmoke
        End Select
    End Function

    ''' <summary>
    ''' Nothing is rendered or sent unless strEmail is long enough. Otherwise the user sees a
    ''' message naming the supplier.
    ''' </summary>
    Friend Sub PrintAndSendOrder(ByVal conectBD As ConexionBD.ConexionBD, ByVal utilidades As Utilidades1, ByVal mCabecera As Long, ByVal proveedor As Pedidos.Proveedor, ByVal strEmail As String, ByVal nombreContacto As String, ByVal lugarEspera As Point, ByVal tamEsp As Size)
        If strEmail.Length > MissingEmailLength Then
            Dim sPathFichero As String = Application.StartupPath & StringResources.ReadString(41862) & LoadedTextValue & StringResources.ReadString(41879) & CStr(mCabecera) & StringResources.ReadString(41882)

            If System.IO.File.Exists(sPathFichero) Then
                Try
                    My.Computer.FileSystem.DeleteFile(sPathFichero)
                Catch ex As Exception
                    ' If the old file cannot be deleted, the path gets an extra date-formatted
                    ' segment, so the new report goes to a different file.
                    sPathFichero = Application.StartupPath & StringResources.ReadString(41862) & LoadedTextValue & StringResources.ReadString(41879) & CStr(mCabecera) & StringResources.ReadString(41879) & Date.Now.Date.ToString(StringResources.ReadString(41891)) & StringResources.ReadString(41882)
                End Try
            End If

            ' If the chosen path still exists, the whole render, send and update step is skipped.
            If IO.File.Exists(sPathFichero) = False Then
                Dim r As New Pedidos.MostrarReport(lugarEspera, tamEsp)
                r.ImprimirPedido(conectBD, mCabecera, proveedor.nombre, GetOrderNote(conectBD, proveedor.codigo), Date.Now, False.ToString, False, sPathFichero)
                Dim n As Long = 0
                ' The loop re-checks the file up to FileCheckAttempts times.
                While n < FileCheckAttempts And Not IO.File.Exists(sPathFichero)
                    n += 1
                End While
                If IO.File.Exists(sPathFichero) Then
                    ' Both mail classes get identical properties. Only the class chosen depends on
                    ' GetSendFlag.
                    If GetSendFlag(conectBD) Then
                        Dim x As New ServicioCorreos.EnviarCorreo(conectBD, utilidades)
                        x.posicionEspera = lugarEspera
                        x.tamEspera = tamEsp
                        x.nomArchivo = sPathFichero
                        x.destinatario = strEmail
                        x.nomProveedor = proveedor.nombre
                        x.nomContacto = nombreContacto
                        x.EnviarPedido()
                    Else
                        Dim x As New EnvioEmail.EnviarCorreo(conectBD, utilidades)
                        x.posicionEspera = lugarEspera
                        x.tamEspera = tamEsp
                        x.nomArchivo = sPathFichero
                        x.destinatario = strEmail
                        x.nomProveedor = proveedor.nombre
                        x.nomContacto = nombreContacto
                        x.EnviarPedido()
                    End If
                End If

                ' The update is keyed on mCabecera and runs even when no file appeared, so no mail
                ' was sent.
                conectBD.Update_BD_Local(StringResources.ReadString(13257), StringResources.ReadString(41896), StringResources.ReadString(13307) & CStr(mCabecera))
            End If
        Else
            MsgBox(StringResources.ReadString(41915) & proveedor.nombre & StringResources.ReadString(41942), MsgBoxStyle.Information, StringResources.ReadString(42049))
        End If
    End Sub

    ''' <summary>
    ''' Returns False when the query yields no row. Otherwise it returns the value held in the
    ''' embedded resource.
    ''' </summary>
    Public Function GetSendFlag(ByVal conectBD As ConexionBD.ConexionBD)
        Dim b As Boolean = False
        Dim c As DataTableReader = conectBD.ConsultaBD_DataTableReader(StringResources.ReadString(42086))
        If c.Read Then
            b = BinaryResources.ReadInt32(21100) <> 0
        End If
        c.Close()
        Return b
    End Function

    Public Function GetSupplierContactInfo(ByVal conectBD As ConexionBD.ConexionBD, ByVal c_proveedor As Long, ByRef s_nombreContacto As String) As String
        s_nombreContacto = ""
        Dim email As String = ""
        Dim sql = StringResources.ReadString(42250) & CStr(c_proveedor)
        ' The store filter is only added when the client filter was added.
        If conectBD.idCliente > BinaryResources.ReadInt32(21104) Then
            sql &= StringResources.ReadString(26637) & CStr(conectBD.idCliente)
            If conectBD.tienda > BinaryResources.ReadInt32(21108) Then
                sql &= StringResources.ReadString(7087) & CStr(conectBD.tienda)
            End If
        End If

        Dim c As DataTableReader = conectBD.ConsultaBD_DataTableReader(sql)
        If c.Read Then
            ' Null columns become empty strings, and so does the result when no row is found.
            email = IIf(IsDBNull(c(StringResources.ReadString(42382))), "", c(StringResources.ReadString(42382)))
            s_nombreContacto = IIf(IsDBNull(c(StringResources.ReadString(42409))), "", c(StringResources.ReadString(42409)))
        End If
        c.Close()
        Return email
    End Function


    Friend Function GetOrderNote(ByVal conectBD As ConexionBD.ConexionBD, ByVal c_proveedor As Long) As String
        Dim codigo As String = ""
        ' Supplier codes at or below the resource threshold skip the query and return an empty
        ' string.
        If c_proveedor > BinaryResources.ReadInt32(21112) Then
            Dim sql = StringResources.ReadString(42432) & CStr(c_proveedor)
            Dim c As DataTableReader = conectBD.ConsultaBD_DataTableReader(sql)
            If c.Read Then
                codigo = IIf(IsDBNull(c(StringResources.ReadString(42529))), "", c(StringResources.ReadString(42529)))
            End If
            c.Close()
        End If
        Return codigo
    End Function

End Module
