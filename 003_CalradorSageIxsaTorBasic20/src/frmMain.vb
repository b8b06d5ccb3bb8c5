' Declares part of the main DevExpress form: it disposes the designer's component container, holds
' the layout, toolbar and editor items as fields, and keeps a SignalR hub connection and hub proxy
' at form level. Dispose runs its own cleanup before the base class's.
Imports Calrador.Common
Imports System.Data.SqlClient
Imports Microsoft.AspNet.SignalR.Client
Imports Newtonsoft.Json.Linq
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports System.Web.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check on disposing keeps managed cleanup to explicit Dispose calls, and components
        ' is Nothing when no designer components were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must still run so the form releases its window and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these items, and Friend exposes them across the
    ''' assembly.
    ''' </summary>
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RepositoryItemComboBoxStyle As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarToolbarsListItem1 As DevExpress.XtraBars.BarToolbarsListItem
    Friend WithEvents BarButtonItemDarstellung As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLinkBlog As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTicket As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDownloadTV As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level makes this field Private, so the connection lives as long as the form.
    ''' </summary>
    Dim _oHubConnection As HubConnection
    Dim _oDataHubProxy As IHubProxy

End Class
