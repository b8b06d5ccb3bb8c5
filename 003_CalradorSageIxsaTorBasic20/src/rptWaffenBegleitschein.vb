' Declares the designer half of an XtraReport subclass, holding the report's controls as fields: a
' panel, and a two-row table whose first row holds the tclbl cells and whose second row holds the
' matching tctxt cells. It also holds XRLabel fields in lbl and txt pairs, four numbered groups
' (txtWT, txtNWRWT, txtSNWT) and XrLabel3 through XrLabel15, plus two private DataTable fields.
' Dispose releases the components container only when disposing is true and the container was
' created, and always calls the base Dispose afterwards.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWaffenbegleitschein
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer


    Friend WithEvents XrPanel7 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tclblErlaubnistyp As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tclblErlaubnisnr As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tclblBehoerde As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tclblNWRID As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tclblGueltigBis As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tctxtErlaubnistyp As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tctxtErlaubnisnr As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tctxtBehoerde As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tctxtNWRID As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tctxtGueltigBis As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents txtErlaubnis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWRID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenNWRID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNameFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenNameFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenStrasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenPLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenOrt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenLand As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenNWRErlaubnisID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWRErlaubnisID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDatumEingangAusgang As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDatumEingangAusgang As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtWT4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtWT3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtWT2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtWT1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNWRWT4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNWRWT3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNWRWT2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNWRWT1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSNWT4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSNWT3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSNWT2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSNWT1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel

    Private _dtbWaffenbuch As DataTable
    Private _dtbWaffenteile As DataTable

End Class
