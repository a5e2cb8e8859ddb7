Imports System.Drawing.Printing
Imports ConexionBD
Imports System.Data.SqlClient
Imports EnvioEmail
Imports System.Data.OleDb
Imports System.DateTime
Imports Redimensionar
Imports PanelTactil
Imports Comprobaciones
Imports Proveedores
Imports Utilidades
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEntradaPedido
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds Nothing, not an empty string, until assigned, so comparisons or method calls on it
    ''' before then must allow for Nothing.
    ''' </summary>
    Private _dateFormat As String

    ''' <summary>
    ''' Both helper references are Nothing until assigned, and any member call on them before that
    ''' raises a NullReferenceException.
    ''' </summary>
    Private _database As ConexionBD.ConexionBD
    Private _utilities As Utilidades.Utilidades1

    ''' <summary>
    ''' Being Shared, this one reference is common to every instance of the form and lives for the
    ''' whole application domain, so whichever instance is stored here is the one any shared access
    ''' reaches.
    ''' </summary>
    Private Shared _defaultInstance As frmEntradaPedido

    Private _components As System.ComponentModel.IContainer

    Friend WithEvents Label29 As System.Windows.Forms.Label

    ''' <summary>
    ''' These Long fields start at zero until assigned, so code that reads them before an order or
    ''' entry has been chosen gets 0, not an error.
    ''' </summary>
    Private _requestedOrderId As Long
    Private _currentOrderId As Long
    Private _currentEntryId As Long
    ''' <summary>
    ''' Boolean flags start as False, so editing stays off until code sets it.
    ''' </summary>
    Private _allowEdit As Boolean

    ''' <summary>
    ''' Starts at zero, so the first use begins from step 0 unless it is reset first.
    ''' </summary>
    Private _highlightStep As Integer

    ''' <summary>
    ''' Nothing until a supplier is assigned, so code that reads it must handle the case where no
    ''' supplier has been picked yet.
    ''' </summary>
    Private _currentSupplier As Proveedor
    'Definimos el objeto PanelProv
    Friend WithEvents objpanel_Prov As PanelTactil.ObjetoPanel
    'Definimos el bindingSource donde se cargarán los datos del panel
    Private _bindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' True while CalculatePrice writes the price or CalculateProfit writes the margin, so the
    ''' other box's handler does not answer back.
    ''' </summary>
    Private _calculatingPrice As Boolean
    Private _calculatingProfit As Boolean

End Class
