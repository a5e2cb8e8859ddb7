' Keeps one shared window of this form, building it with the given database and utility objects on
' first request and bringing it forward on later ones.
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient

Partial Public Class frmPagosPendientes
    Inherits System.Windows.Forms.Form

    Private Shared _cachedInstance As frmPagosPendientes

    Public Shared ReadOnly Property Instance(_bd As ConexionBD.ConexionBD, _ut As Utilidades.Utilidades1) As frmPagosPendientes
        Get
            If _cachedInstance Is Nothing Then
                _cachedInstance = New frmPagosPendientes(_bd, _ut)
            Else
                ' Later requests ignore the passed arguments and reuse the existing window.
                _cachedInstance.Activate()
            End If
            Return _cachedInstance
        End Get
    End Property
End Class
