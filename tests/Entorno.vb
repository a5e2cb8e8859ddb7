' What the tests share: a new database made from the shipped schema, with a supplier, its products,
' banks and payment forms; the program's own start; and the user's clicks and keys on a shown form.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Entorno

    ' An error in an event of the shown screen (frEntradaOK's paint reads a hidden member name) is
    ' reported and the screen goes on, as a host with a ThreadException handler does.
    Private _informando As Boolean

    Public Function NuevaBD() As ConexionBD.ConexionBD
        If Not _informando Then
            AddHandler Application.ThreadException, Sub(s, e) Console.Error.WriteLine(e.Exception.Message)
            _informando = True
        End If
        Dim fichero As String = IO.Path.Combine(IO.Path.GetTempPath(), "pedidos-test-" & Guid.NewGuid().ToString("N") & ".db")
        Dim bd As New ConexionBD.ConexionBD(fichero, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql"))
        For Each sql As String In {
            "INSERT INTO proveedores (id, nombre, email, contacto, tienepagosparciales) VALUES (1, 'Harinas del Sur', 'ventas@harinas.test', 'Ana', 1)",
            "INSERT INTO Familias VALUES (1, 'Alimentación')",
            "INSERT INTO subFamilias VALUES (1, 'Harinas', 1, 10)",
            "INSERT INTO Categorias VALUES (1, 'General')",
            "INSERT INTO Productos (idProducto, idProdProv, Descripcion, costeRef, precioVenta, stock, Proveedor, Categoria, subFamilia) VALUES (1, 'HAR-000001', 'Harina de trigo', 2.5, 4, 10, 1, 1, 1)",
            "INSERT INTO Productos (idProducto, idProdProv, Descripcion, costeRef, precioVenta, stock, Proveedor, Categoria, subFamilia) VALUES (2, 'HAR-000002', 'Harina de maíz', 3, 5, 4, 1, 1, 1)",
            "INSERT INTO bancos (nombreBanco) VALUES ('Banco Uno')",
            "INSERT INTO formaspago (nombre) VALUES ('Transferencia')"}
            bd.Insert_BD_Local("", sql, "")
        Next
        Return bd
    End Function

    Public Function Utilidades(ByVal bd As ConexionBD.ConexionBD) As Utilidades.Utilidades1
        Return New Utilidades.Utilidades1(bd.conexion, RUTA_FICHERO_LOG, RUTA_FICHERO_ERR, "", Application.StartupPath)
    End Function

    Public Function Permisos() As PermisosEmpleado.PermisosEmpleado
        Dim p As New PermisosEmpleado.PermisosEmpleado(MisPermisosNombres.GESTION_PEDIDOS_VENTAS, "")
        p.VER = True
        p.EDITAR = True
        Return p
    End Function

    ' The screen as the program's start builds it, shown.
    Public Function Abrir(ByVal pantalla As String, ByVal bd As ConexionBD.ConexionBD) As Form
        Dim f As Form = Pedidos.My.MyApplication.CrearPantalla(pantalla, bd, Utilidades(bd), Permisos())
        f.Show()
        Esperar()
        Return f
    End Function

    ' Lets the form's timers and queued events run for a while.
    Public Sub Esperar(Optional ByVal ms As Integer = 300)
        Dim fin As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Function Consultar(ByVal bd As ConexionBD.ConexionBD, ByVal sql As String) As Object
        Dim t As DataTable = bd.ConsultaBD_DataTable(sql)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    Public Sub Pulsar(ByVal c As Control)
        Invocar(c, "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ' A press on the supplier panel's button with that text.
    Public Sub PulsarProveedor(ByVal panel As PanelTactil.PanelTactil, ByVal nombre As String)
        For Each boton As PanelTactil.ObjetoPanel In Todos(Of PanelTactil.ObjetoPanel)(panel)
            If CType(boton.Valor, Proveedor).nombre = nombre Then Pulsar(Todos(Of Button)(boton)(0)) : Exit Sub
        Next
        Throw New ArgumentException("No supplier button " & nombre)
    End Sub

    Public Sub ClicCelda(ByVal grid As DataGridView, ByVal columna As String, ByVal fila As Integer)
        grid.CurrentCell = grid.Rows(fila).Cells(columna)
        Invocar(grid, "OnCellClick", New DataGridViewCellEventArgs(grid.Columns(columna).Index, fila))
        Application.DoEvents()
    End Sub

    ' Types the keys into the box as the user does: each goes through KeyPress first.
    Public Sub Teclear(ByVal caja As TextBox, ByVal texto As String)
        For Each c As Char In texto
            Dim e As New KeyPressEventArgs(c)
            Invocar(caja, "OnKeyPress", e)
            If Not e.Handled AndAlso e.KeyChar <> Chr(0) AndAlso Not Char.IsControl(e.KeyChar) Then caja.AppendText(e.KeyChar)
        Next
        Application.DoEvents()
    End Sub

    ' Answers the next dialog whose type is named so (frmConfirmacion, MessageBoxForm...) as the user
    ' would, once it is open; a modal dialog runs the timer while it waits.
    Public Sub Responder(ByVal tipo As String, ByVal respuesta As DialogResult)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = tipo AndAlso f.Visible Then
                                       t.Stop()
                                       f.DialogResult = respuesta
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Public Function Todos(Of T As Control)(ByVal padre As Control) As List(Of T)
        Dim lista As New List(Of T)
        For Each c As Control In padre.Controls
            If TypeOf c Is T Then lista.Add(c)
            lista.AddRange(Todos(Of T)(c))
        Next
        Return lista
    End Function

    Public Function Abierto(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T Then Return f
        Next
        Return Nothing
    End Function

    Public Sub CerrarTodo()
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Close()
        Next
        Application.DoEvents()
    End Sub

    Private Sub Invocar(ByVal objeto As Object, ByVal metodo As String, ByVal e As Object)
        objeto.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(objeto, {e})
    End Sub

End Module
