Imports DevExpress.XtraReports.UI
Imports Calrador.Common.ExtendedReportFunctions
Imports Calrador.Sage.IxsaTor.DAO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptWaffenbuch
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each field declared Friend here can be read and replaced by any code in the same assembly,
    ''' not only by this report; being WithEvents, each is exposed as a property whose setter moves
    ''' any Handles-bound event handlers from the old control to the newly assigned one.
    ''' </summary>
    Friend WithEvents lblErwerber_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Every XRLabel field in this block holds Nothing until a control is assigned to it, so code
    ''' that sets its text or visibility before then would throw a NullReferenceException.
    ''' </summary>
    Friend WithEvents txtErwerber_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Anrede As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Two fields that share the same suffix are still separate XRLabel instances, so changing the
    ''' text, format or visibility of one leaves the other unchanged.
    ''' </summary>
    Friend WithEvents txtErwerber_EWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Firma As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The lbl and txt prefixes are naming conventions only; both have the type XRLabel, so any
    ''' difference between two such controls comes from the properties assigned to them and not from
    ''' these declarations.
    ''' </summary>
    Friend WithEvents txtUeberlasser_NWRErlaubnisId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_NWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_NWRErlaubnisId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_NWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_NWRErlaubnisId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_NWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_NWRErlaubnisId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_NWRPersonId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNWRWaffeId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNWRWaffeIdLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XRShape draws a figure rather than showing text; the two shape fields share a type but are
    ''' separate instances, so styling one does not affect the other.
    ''' </summary>
    Friend WithEvents XrShape1 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents XrShape2 As DevExpress.XtraReports.UI.XRShape
    ''' <summary>
    ''' Assigning a new XRLabel to one of these fields does not add it to a report band: WithEvents
    ''' only rewires Handles-bound events, and a band's control collection keeps its reference to
    ''' the previous instance.
    ''' </summary>
    Friend WithEvents lblKategorie As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypAnlage1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypFeingliederung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtFeingliederung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAnlage1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtKategorie As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This is a second, separate instance of the same adapter type as
    ''' EvbevioWaHaWaffenbuchTableAdapter1. Setting a connection, command or other property on one
    ''' instance leaves the other unchanged, so both must be configured if both are used.
    ''' </summary>
    Friend WithEvents EvbevioWaHaWaffenbuchTableAdapter2 As dsIxsaTorWaffenbuchTableAdapters.EVBEVIOWaHaWaffenbuchTableAdapter
    ''' <summary>
    ''' Although these labels are declared after the adapter field, they are still instance members
    ''' of the same partial class, and declaration order affects neither when they are created nor
    ''' where they appear on the page.
    ''' </summary>
    Friend WithEvents lblEigenNWREID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWREIDLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWRPID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNWRPIDLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEigenNameLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Dim at class level makes this field Private, so only code inside this class can reach it.
    ''' Because it is not declared WithEvents, no Handles clause can bind to it. It holds Nothing
    ''' until something assigns a table, so every reader of it has to allow for that case.
    ''' </summary>
    Dim _dtbWaffenbuch As System.Data.DataTable
End Class
