<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptWTBuch
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Wird vom Entwurfs-Viewer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DsShotlLineWaffenteilebuch1 As dsShotlLineWaffenteilebuch
    Friend WithEvents EVBEVIOWaHaWTBuchTableAdapter As dsShotlLineWaffenteilebuchTableAdapters.EVBEVIOWaHaWTBuchTableAdapter
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblWaffenteilkarte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblWaffenbucheintrag As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtLfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrRechteck1 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents lblNWRWaffeIdLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNWRWaffeId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSeriennummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSeriennummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblWesentlichesWaffenteil As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtWesentlichesWaffenteil As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHersteller As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtHersteller As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtModell As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblModell As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKaliber As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtKaliber As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKategorie As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtKategorie As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypAnlage1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtTypAnlage1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypFeingliederung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtTypFeingliederung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAusfuehrung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAusfuehrung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrRechteck3 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents XrShape1 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents lblUeberlasserTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEingangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasserAnrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEingangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_NWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_NWRErlaubnisId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_NWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_NWRErlaubnisId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrShape2 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents lblErwerberTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_NWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_NWRErlaubnisId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_NWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_NWRErlaubnisId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEingangsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEingangsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrRechteck6 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents txtAusgangsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAusgangsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrRechteck7 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWRPIDLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWRPID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWREIDLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWREID As DevExpress.XtraReports.UI.XRLabel

#Region "Daten"

    Dim _dtbWTBuch As DataTable

#End Region

End Class
