' Stand-in for the maker's ConexionBD library (the data layer), which cannot be had here.
' It runs the program's SQL for real on SQLite (Mono.Data.Sqlite) in place of SQL Server. The database
' file, idCliente and tienda come from the program's .config; a new file gets the shipped schema.
' No caller catches an error: a statement that fails is reported on standard error and answers no rows,
' or 0 rows touched.
Imports System.Configuration
Imports System.IO
Imports Mono.Data.Sqlite

Namespace ConexionBD

    Public Class ConexionBD

        Public conexion As Common.DbConnection
        Private ReadOnly _sqlite As SqliteConnection
        Public idCliente As Long
        Public tienda As Long

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(FuncionGetDate))
            SqliteFunction.RegisterFunction(GetType(FuncionFormat))
        End Sub

        Public Sub New(ByVal fichero As String, ByVal esquema As String)
            Dim nueva As Boolean = Not File.Exists(fichero)
            _sqlite = New SqliteConnection("Data Source=" & fichero & ";Version=3")
            _sqlite.Open()
            conexion = _sqlite
            If nueva AndAlso File.Exists(esquema) Then Ejecutar(File.ReadAllText(esquema))
        End Sub

        ' Opens the database that the settings name, next to the program when the path is relative.
        Public Shared Function AbrirConexion() As ConexionBD
            Dim ajustes = ConfigurationManager.AppSettings
            Dim bd As New ConexionBD(Ruta(ajustes("BaseDatos")), Ruta(ajustes("Esquema")))
            bd.idCliente = Val(ajustes("idCliente"))
            bd.tienda = Val(ajustes("tienda"))
            Return bd
        End Function

        Private Shared Function Ruta(ByVal fichero As String) As String
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fichero)
        End Function

        Public Function ConsultaBD_DataTable(ByVal sql As String) As DataTable
            Dim tabla As New DataTable
            Try
                Using adaptador As New SqliteDataAdapter(sql, _sqlite)
                    adaptador.Fill(tabla)
                End Using
            Catch ex As Exception
                Informar(sql, ex)
            End Try
            Return tabla
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Return ConsultaBD_DataTable(sql).CreateDataReader()
        End Function

        ' Takes a whole INSERT, or the table with a column list and its values ("DEFAULT" alone for
        ' a row of defaults; no values give NULL).
        Public Function Insert_BD_Local(ByVal tabla As String, ByVal campos As String, ByVal valores As String) As Integer
            Dim sql As String = campos
            If Not EsSentencia(campos, "INSERT") Then
                If campos.Trim.ToUpper = "DEFAULT" Then
                    sql = "INSERT INTO " & tabla & " DEFAULT VALUES"
                Else
                    sql = "INSERT INTO " & tabla & " (" & campos & ") VALUES (" & IIf(valores = "", "NULL", valores) & ")"
                End If
            End If
            Return Ejecutar(sql)
        End Function

        ' Takes "SET" assignments and a condition, or a whole UPDATE with either a condition to add
        ' or a SELECT that must find a row first.
        Public Function Update_BD_Local(ByVal tabla As String, ByVal valores As String, ByVal condicion As String) As Integer
            Dim sql As String
            If EsSentencia(valores, "UPDATE") Then
                sql = valores
                If EsSentencia(condicion, "SELECT") Then
                    If ConsultaBD_DataTable(condicion).Rows.Count = 0 Then Return 0
                ElseIf condicion <> "" Then
                    sql &= " WHERE " & condicion
                End If
            Else
                sql = "UPDATE " & tabla & " SET " & valores & IIf(condicion = "", "", " WHERE " & condicion)
            End If
            Return Ejecutar(sql)
        End Function

        Public Function Delete_BD_Local(ByVal tabla As String, ByVal condicion As String) As Integer
            Return Ejecutar("DELETE FROM " & tabla & IIf(condicion = "", "", " WHERE " & condicion))
        End Function

        Public Function obtenerDirecciomProveedor(ByVal codProveedor As Long) As String
            Using cmd As New SqliteCommand("SELECT direccion FROM proveedores WHERE id = @id", _sqlite)
                cmd.Parameters.AddWithValue("@id", codProveedor)
                Dim r = cmd.ExecuteScalar()
                Return If(r Is Nothing OrElse IsDBNull(r), "", CStr(r))
            End Using
        End Function

        Private Function Ejecutar(ByVal sql As String) As Integer
            Try
                Using cmd As New SqliteCommand(sql, _sqlite)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                Informar(sql, ex)
                Return 0
            End Try
        End Function

        Private Shared Function EsSentencia(ByVal sql As String, ByVal verbo As String) As Boolean
            Return sql IsNot Nothing AndAlso sql.TrimStart.StartsWith(verbo, StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Sub Informar(ByVal sql As String, ByVal ex As Exception)
            Console.Error.WriteLine("ConexionBD: " & ex.Message & " | " & sql)
        End Sub

    End Class

    ' T-SQL's getdate(): the current date and time, as SQLite stores dates.
    <SqliteFunction(Name:="getdate", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Public Class FuncionGetDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        End Function
    End Class

    ' T-SQL's format(fecha, patron) for dates, with .NET's own patterns.
    <SqliteFunction(Name:="format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class FuncionFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim fecha As DateTime
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            If TypeOf args(0) Is DateTime Then Return CType(args(0), DateTime).ToString(CStr(args(1)))
            If DateTime.TryParse(CStr(args(0)), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, fecha) Then Return fecha.ToString(CStr(args(1)))
            Return args(0)
        End Function
    End Class

End Namespace
