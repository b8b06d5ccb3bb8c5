' Declares the designer-managed half of a DevExpress XtraReport. It holds the report's labels, two
' panels and a two-row table as fields, plus two DataTable fields as state for the report
' instance. Dispose releases the designer's component container before handing off to the base
' report's cleanup. Every control is declared WithEvents, so any method in the class can bind to
' its events through Handles clauses. Because the class is Partial, these fields are shared with
' every other part of rptWTBegleitschein.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWTBegleitschein
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container exists only if the designer created one, so the Nothing check
        ' prevents a null dereference. Managed components are released only when disposing is
        ' True, which means an explicit Dispose call rather than finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, including disposing False or no container, so
        ' XtraReport can always release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets code elsewhere in the assembly reach these controls directly, for example
    ''' to set their text or visibility before the report is printed.
    ''' </summary>
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNWRWaffeIdLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNWRWaffeId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSNR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSNR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSNRIDInfo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPanel6 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents txtNachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable

    ''' <summary>
    ''' The table's first row holds cells whose names start with tclbl. The second row holds tctxt
    ''' cells with the same five suffixes in the same order, so each column pairs one cell from each
    ''' row.
    ''' </summary>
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
    Friend WithEvents lblNWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAnrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAnrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtVorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtStrasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtOrt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtLand As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKundeLieferantInfo As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XrPanel6 and XrPanel7 are the only two container controls declared here. Any label that sits
    ''' inside one of them moves with that panel in the layout.
    ''' </summary>
    Friend WithEvents XrPanel7 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents lblDatumEingangAusgang As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDatumEingangAusgang As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBemerkung As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The Eigen-prefixed labels repeat the shape of the unprefixed address block (name or company,
    ''' street, postal code, city, country) as a second, parallel set of fields.
    ''' </summary>
    Friend WithEvents txtEigenNWRErlaubnisID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWRErlaubnisID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWRID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenNWRID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNameFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenNameFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenStrasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenPLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenOrt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEigenLand As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' These tables are ordinary fields and are not in the components container, so the Dispose
    ''' override above never releases them. Whatever fills them keeps ownership of their lifetime.
    ''' </summary>
    Private _dtbWTBuch As DataTable
    Private _dtbSubWTBuch As DataTable

End Class
