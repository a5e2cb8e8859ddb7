' Builds the order-entry form either from a caller's database connection, utilities object,
' employee permissions and optional order number, or with no arguments, in which case it opens its
' own connection and builds its own utilities and permissions objects. Both constructors seed the
' same fields from embedded resources, run InitializeComponent, store their dependencies and then
' call InitializeLayout. InitializeLayout fills the combos, scales the form to the primary
' screen's working area, colors it, and picks the date format and report configuration name from
' text found in the connection string. The shared Instance property keeps one form and reuses it.
Imports System.Data.OleDb
Imports ConexionBD
Imports Utilidades
Imports Redimensionar
Imports PanelTactil
Imports ServicioCorreos
Imports Microsoft.Reporting.WinForms
Imports EnvioEmail
Imports PermisosEmpleado
Imports EmbeddedResources


Partial Public Class frmEntradaPedido
    Inherits Form
#Region "Variables"

#End Region
#Region "inicio"
    ''' <summary>
    ''' Inicializar control, habnitualmente con un pedido a cuestas para carga automática
    ''' </summary>
    ''' <param name="_bd">conexión con base de datos</param>
    ''' <param name="_ut">necesita objeto utilidades</param>
    ''' <param name="_empAcceso">objeto permisos empleado del que llama</param>
    ''' <param name="_numpedido">si ya trace el pedido</param>
    Public Sub New(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado, Optional _numpedido As Long = ID_PEDIDO_NULO)
        ' These defaults are set before InitializeComponent, so they already hold values while the
        ' designer code runs.
        _dateFormat = StringResources.ReadString(16610)
        _requestedOrderId = BinaryResources.ReadInt32(8104)
        _currentOrderId = BinaryResources.ReadInt32(8108)
        _currentEntryId = BinaryResources.ReadInt32(8112)
        _allowEdit = CBool(BinaryResources.ReadInt32(8116))
        _highlightStep = BinaryResources.ReadInt32(8120)
        _currentSupplier = New Proveedor(CStr(BinaryResources.ReadInt32(8124)), StringResources.ReadString(6962))
        _bindingSource = New BindingSource
        _calculatingPrice = CBool(BinaryResources.ReadInt32(8128))
        _calculatingProfit = CBool(BinaryResources.ReadInt32(8132))
        InitializeComponent()
        _utilities = _ut
        _database = _bd
        OrderReportHelper.EmployeePermissions = _empAcceso
        ' The caller's order number replaces the resource default read above. If the argument is
        ' omitted, it becomes ID_PEDIDO_NULO.
        _requestedOrderId = _numpedido
        InitializeLayout()
    End Sub
    Public Sub New()
        _dateFormat = StringResources.ReadString(16610)
        _requestedOrderId = BinaryResources.ReadInt32(8136)
        _currentOrderId = BinaryResources.ReadInt32(8140)
        _currentEntryId = BinaryResources.ReadInt32(8144)
        _allowEdit = CBool(BinaryResources.ReadInt32(8148))
        _highlightStep = BinaryResources.ReadInt32(8152)
        _currentSupplier = New Proveedor(CStr(BinaryResources.ReadInt32(8156)), StringResources.ReadString(6962))
        _bindingSource = New BindingSource
        _calculatingPrice = CBool(BinaryResources.ReadInt32(8160))
        _calculatingProfit = CBool(BinaryResources.ReadInt32(8164))
        InitializeComponent()
        ' InitializeLayout reads _database.conexion, so the connection must be opened before the
        ' call below.
        _database = ConexionBD.ConexionBD.AbrirConexion
        ' Receives ConfigurationName before InitializeLayout may change it for the detected
        ' server.
        _utilities = New Utilidades.Utilidades1(_database.conexion, StringResources.ReadString(16631), StringResources.ReadString(16652), OrderReportHelper.ConfigurationName, Application.StartupPath)
        ' With no caller, the permissions object is built from resource values instead of being
        ' passed in.
        OrderReportHelper.EmployeePermissions = New PermisosEmpleado.PermisosEmpleado(CStr(BinaryResources.ReadInt32(8168)), StringResources.ReadString(16673))


        InitializeLayout()
    End Sub
    Public Shared ReadOnly Property Instance(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1, _empAcceso As PermisosEmpleado.PermisosEmpleado, Optional _numpedido As Long = ID_PEDIDO_NULO) As frmEntradaPedido
        Get
            ' The arguments are used only when the form is first created. Later calls ignore them,
            ' including a new order number, and just bring the existing form to the front.
            If _defaultInstance Is Nothing Then
                _defaultInstance = New frmEntradaPedido(_bd, _ut, _empAcceso, _numpedido)
            Else
                _defaultInstance.Activate()
            End If

            Return _defaultInstance
        End Get
    End Property
    Private Sub InitializeLayout()
        CARGARCOMBOS()
        Dim resizer As New Redimensionar.Redimensionar
        resizer.CambiarTamaño(Me, Me.Width, Me.Height, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)

        ' The colorer needs the connection plus the utilities' disco_num and proc, so both
        ' constructors assign _database and _utilities before calling this method.
        FormColoring.Colorer = New Redimensionar.Colorear(_database.conexion, _utilities.disco_num, _utilities.proc)
        FormColoring.Colorer.ColorearFormulario(Me)


        'AGREGAR VARIABLES PARA TRABAJAR CON SERVIDORES DETERMINADOS

        If LCase(_database.conexion.ConnectionString).Contains(StringResources.ReadString(2833)) Or LCase(_database.conexion.ConnectionString).Contains(StringResources.ReadString(2842)) Then
            _dateFormat = StringResources.ReadString(2897)
        End If
        ' Uppercase matching, where the first match wins. If neither string is found,
        ' ConfigurationName keeps its current value.
        If UCase(_database.conexion.ConnectionString).Contains(StringResources.ReadString(2914)) Then
            OrderReportHelper.ConfigurationName = StringResources.ReadString(2955)
        ElseIf UCase(_database.conexion.ConnectionString).Contains(StringResources.ReadString(2984)) Then
            OrderReportHelper.ConfigurationName = StringResources.ReadString(3031)
        End If

    End Sub

#End Region


End Class
