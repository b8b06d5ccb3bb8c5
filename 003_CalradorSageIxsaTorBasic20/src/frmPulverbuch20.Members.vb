' Keeps the form's state fields, builds its controls in the constructor and releases the designer
' components when the form is disposed.
Imports DevExpress.XtraEditors

Imports Calrador.Sage.IxsaTor.Basic20.DBollFunctions
Imports Calrador.Sage.IxsaTor.Basic20.Language
Imports Calrador.Sage.IxsaTor.Basic20.Tools
Imports Calrador.Sage.IxsaTor.Basic20.XMLData

Imports Calrador.Shared.Crypt

Partial Friend Class frmPulverbuch20
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Members"

    Private _bNew As Boolean = True
    Private _sPulverbuch As String = String.Empty
    Private _bAbgeschlossen As Boolean = False
    ''' <summary>
    ''' A line of 50 hyphens, built once when the form is created.
    ''' </summary>
    Private _sProtokollSeparator As String = New String("-"c, 50)

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal and only if any exist; the base
        ' Dispose call below runs in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.

End Class
