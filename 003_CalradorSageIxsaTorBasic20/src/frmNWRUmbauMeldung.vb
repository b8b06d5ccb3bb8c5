' Declares private state for this partial form class: one Umbau object, one adapter table builder
' and seven DataTable fields, each starting as Nothing until something assigns it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects

Partial Public Class frmNWRUmbauMeldung

    Private _oUmbau As Umbau

    Private _atbWTBuch As tSQLData_AdapterTableBuilder

    ''' <summary>
    ''' Each table is its own field, so any one can be filled or replaced without touching the other
    ''' six.
    ''' </summary>
    Private _dtbNWRWesentlichesWaffenteil As DataTable
    Private _dtbNWRHerstellerbezeichnung As DataTable
    Private _dtbNWRKaliber As DataTable
    Private _dtbNWRWaffentechnischeAusfuehrung As DataTable
    Private _dtbNWRWaffenkategorie As DataTable
    Private _dtbNWRWaffentyp As DataTable
    Private _dtbNWRWaffentypFeingliederung As DataTable

End Class
