Partial Class frmPulverbuch20
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPulverbuch20))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdAusgangsadresseSpeichern = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEingangsadresseSpeichern = New DevExpress.XtraEditors.SimpleButton()
        Me.txtErwerber_Firma = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollection_016x016 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarButtonItemPrintPulverbuch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrintEntry = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrintBehoerdenmeldung = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPulverbuchabschluss = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrintGrid = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVDBSchnittstelle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDatensatzKopieren = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStatistik = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrintPulververkauf = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelImport = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.txtUeberlasser_Firma = New DevExpress.XtraEditors.TextEdit()
        Me.txtPulverform = New DevExpress.XtraEditors.TextEdit()
        Me.txtPulvertyp = New DevExpress.XtraEditors.TextEdit()
        Me.txtGewicht = New DevExpress.XtraEditors.TextEdit()
        Me.txtHerstellungsjahr = New DevExpress.XtraEditors.TextEdit()
        Me.cmdAusgangsadresse = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEingangsadresse = New DevExpress.XtraEditors.SimpleButton()
        Me.txtErwerber_Geburtsort = New DevExpress.XtraEditors.TextEdit()
        Me.txtUeberlasser_Geburtsort = New DevExpress.XtraEditors.TextEdit()
        Me.ddbOptions = New DevExpress.XtraEditors.DropDownButton()
        Me.ppmOptions = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.txtErwerber_EWB_Nummer = New DevExpress.XtraEditors.TextEdit()
        Me.txtGeaendertAm = New DevExpress.XtraEditors.TextEdit()
        Me.txtErstelltAm = New DevExpress.XtraEditors.TextEdit()
        Me.dteErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtErwerber_EWB_LfdNr = New DevExpress.XtraEditors.TextEdit()
        Me.txtErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraEditors.TextEdit()
        Me.dteErwerber_EWB_GueltigBis = New DevExpress.XtraEditors.DateEdit()
        Me.dteErwerber_EWB_GueltigVon = New DevExpress.XtraEditors.DateEdit()
        Me.txtErwerber_EWB = New DevExpress.XtraEditors.TextEdit()
        Me.txtErwerber_Land = New DevExpress.XtraEditors.TextEdit()
        Me.txtErwerber_Ort = New DevExpress.XtraEditors.TextEdit()
        Me.txtErwerber_PLZ = New DevExpress.XtraEditors.TextEdit()
        Me.txtErwerber_Strasse = New DevExpress.XtraEditors.TextEdit()
        Me.dteErwerber_Geburtsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtErwerber_Nachname = New DevExpress.XtraEditors.TextEdit()
        Me.txtErwerber_Vorname = New DevExpress.XtraEditors.TextEdit()
        Me.cboErwerber_Anrede = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtAusgangsbemerkung = New DevExpress.XtraEditors.MemoEdit()
        Me.dteAusgangsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtEingangsbemerkung = New DevExpress.XtraEditors.MemoEdit()
        Me.dteUeberlasser_Geburtsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtUeberlasser_Land = New DevExpress.XtraEditors.TextEdit()
        Me.txtUeberlasser_Ort = New DevExpress.XtraEditors.TextEdit()
        Me.txtUeberlasser_PLZ = New DevExpress.XtraEditors.TextEdit()
        Me.txtUeberlasser_Strasse = New DevExpress.XtraEditors.TextEdit()
        Me.txtUeberlasser_Nachname = New DevExpress.XtraEditors.TextEdit()
        Me.txtUeberlasser_Vorname = New DevExpress.XtraEditors.TextEdit()
        Me.cboUeberlasser_Anrede = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dteEingangsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtProtokoll = New DevExpress.XtraEditors.MemoEdit()
        Me.txtPulvercode = New DevExpress.XtraEditors.TextEdit()
        Me.txtPulverbezeichnung = New DevExpress.XtraEditors.TextEdit()
        Me.txtLfdNr = New DevExpress.XtraEditors.TextEdit()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.lueBuch = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcLfdNr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPulverbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPulvertyp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPulverform = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPulvercode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcHerstellungsjahr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGewicht = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEingangsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEingangsbemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAusgangsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAusgangsbemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_Anrede = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_Vorname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_Nachname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_Geburtsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_Geburtsort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_Strasse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_PLZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_Ort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlasser_Land = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_Anrede = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_Vorname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_Nachname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_Geburtsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_Geburtsort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_Strasse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_PLZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_Ort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_Land = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_EWB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_EWB_Nummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_EWB_GueltigVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_EWB_GueltigBis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErwerber_EWB_LfdNr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedGroupPulverbuch20 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabAusgangsdaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem25 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem26 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem30 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem34 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabPulverdaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem28 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem29 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem37 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabEingangsdaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabZusatzdaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem32 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem31 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem33 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem23 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabProtokoll = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.psPrinting = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintLinkWaffenbuch = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.txtErwerber_Firma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection_016x016, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUeberlasser_Firma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPulverform.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPulvertyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGewicht.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHerstellungsjahr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_Geburtsort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUeberlasser_Geburtsort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ppmOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_EWB_Nummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGeaendertAm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErstelltAm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteErwerber_EWB_Ausstellungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteErwerber_EWB_Ausstellungsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_EWB_LfdNr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_EWB_Ausstellungsbehoerde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteErwerber_EWB_GueltigBis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteErwerber_EWB_GueltigBis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteErwerber_EWB_GueltigVon.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteErwerber_EWB_GueltigVon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_EWB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_Land.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_Ort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_PLZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_Strasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteErwerber_Geburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteErwerber_Geburtsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_Nachname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErwerber_Vorname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboErwerber_Anrede.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAusgangsbemerkung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAusgangsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAusgangsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEingangsbemerkung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteUeberlasser_Geburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteUeberlasser_Geburtsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUeberlasser_Land.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUeberlasser_Ort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUeberlasser_PLZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUeberlasser_Strasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUeberlasser_Nachname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUeberlasser_Vorname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUeberlasser_Anrede.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEingangsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEingangsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProtokoll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPulvercode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPulverbezeichnung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLfdNr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueBuch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedGroupPulverbuch20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAusgangsdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPulverdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabEingangsdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabZusatzdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabProtokoll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.psPrinting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomizationMenu = False
        Me.LayoutControl.Controls.Add(Me.cmdAusgangsadresseSpeichern)
        Me.LayoutControl.Controls.Add(Me.cmdEingangsadresseSpeichern)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Firma)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Firma)
        Me.LayoutControl.Controls.Add(Me.txtPulverform)
        Me.LayoutControl.Controls.Add(Me.txtPulvertyp)
        Me.LayoutControl.Controls.Add(Me.txtGewicht)
        Me.LayoutControl.Controls.Add(Me.txtHerstellungsjahr)
        Me.LayoutControl.Controls.Add(Me.cmdAusgangsadresse)
        Me.LayoutControl.Controls.Add(Me.cmdEingangsadresse)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Geburtsort)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Geburtsort)
        Me.LayoutControl.Controls.Add(Me.ddbOptions)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_EWB_Nummer)
        Me.LayoutControl.Controls.Add(Me.txtGeaendertAm)
        Me.LayoutControl.Controls.Add(Me.txtErstelltAm)
        Me.LayoutControl.Controls.Add(Me.dteErwerber_EWB_Ausstellungsdatum)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_EWB_LfdNr)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_EWB_Ausstellungsbehoerde)
        Me.LayoutControl.Controls.Add(Me.dteErwerber_EWB_GueltigBis)
        Me.LayoutControl.Controls.Add(Me.dteErwerber_EWB_GueltigVon)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_EWB)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Land)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Ort)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_PLZ)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Strasse)
        Me.LayoutControl.Controls.Add(Me.dteErwerber_Geburtsdatum)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Nachname)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Vorname)
        Me.LayoutControl.Controls.Add(Me.cboErwerber_Anrede)
        Me.LayoutControl.Controls.Add(Me.txtAusgangsbemerkung)
        Me.LayoutControl.Controls.Add(Me.dteAusgangsdatum)
        Me.LayoutControl.Controls.Add(Me.txtEingangsbemerkung)
        Me.LayoutControl.Controls.Add(Me.dteUeberlasser_Geburtsdatum)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Land)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Ort)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_PLZ)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Strasse)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Nachname)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Vorname)
        Me.LayoutControl.Controls.Add(Me.cboUeberlasser_Anrede)
        Me.LayoutControl.Controls.Add(Me.dteEingangsdatum)
        Me.LayoutControl.Controls.Add(Me.txtProtokoll)
        Me.LayoutControl.Controls.Add(Me.txtPulvercode)
        Me.LayoutControl.Controls.Add(Me.txtPulverbezeichnung)
        Me.LayoutControl.Controls.Add(Me.txtLfdNr)
        Me.LayoutControl.Controls.Add(Me.cmdSave)
        Me.LayoutControl.Controls.Add(Me.cmdNew)
        Me.LayoutControl.Controls.Add(Me.lueBuch)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(1016, 707)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'cmdAusgangsadresseSpeichern
        '
        Me.cmdAusgangsadresseSpeichern.Image = My.Resources.Resources.Save02_016x016
        Me.cmdAusgangsadresseSpeichern.Location = New System.Drawing.Point(337, 615)
        Me.cmdAusgangsadresseSpeichern.Name = "cmdAusgangsadresseSpeichern"
        Me.cmdAusgangsadresseSpeichern.Size = New System.Drawing.Size(290, 22)
        Me.cmdAusgangsadresseSpeichern.StyleController = Me.LayoutControl
        Me.cmdAusgangsadresseSpeichern.TabIndex = 106
        Me.cmdAusgangsadresseSpeichern.Text = "Adresse speichern"
        '
        'cmdEingangsadresseSpeichern
        '
        Me.cmdEingangsadresseSpeichern.Image = My.Resources.Resources.Save02_016x016
        Me.cmdEingangsadresseSpeichern.Location = New System.Drawing.Point(338, 615)
        Me.cmdEingangsadresseSpeichern.Name = "cmdEingangsadresseSpeichern"
        Me.cmdEingangsadresseSpeichern.Size = New System.Drawing.Size(289, 22)
        Me.cmdEingangsadresseSpeichern.StyleController = Me.LayoutControl
        Me.cmdEingangsadresseSpeichern.TabIndex = 105
        Me.cmdEingangsadresseSpeichern.Text = "Adresse Speichern"
        '
        'txtErwerber_Firma
        '
        Me.txtErwerber_Firma.Location = New System.Drawing.Point(446, 373)
        Me.txtErwerber_Firma.MenuManager = Me.BarManager
        Me.txtErwerber_Firma.Name = "txtErwerber_Firma"
        Me.txtErwerber_Firma.Size = New System.Drawing.Size(181, 20)
        Me.txtErwerber_Firma.StyleController = Me.LayoutControl
        Me.txtErwerber_Firma.TabIndex = 104
        '
        'BarManager
        '
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Images = Me.ImageCollection_016x016
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemPrintPulverbuch, Me.BarButtonItemPrintEntry, Me.BarButtonItemPrintBehoerdenmeldung, Me.BarButtonItemPulverbuchabschluss, Me.BarButtonItemPrintGrid, Me.BarButtonItemVDBSchnittstelle, Me.BarButtonItemDatensatzKopieren, Me.BarButtonItemStatistik, Me.BarButtonItemPrintPulververkauf, Me.BarButtonItemExcelImport})
        Me.BarManager.MaxItemId = 14
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1016, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 707)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1016, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 707)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1016, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 707)
        '
        'ImageCollection_016x016
        '
        Me.ImageCollection_016x016.ImageStream = CType(resources.GetObject("ImageCollection_016x016.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'BarButtonItemPrintPulverbuch
        '
        Me.BarButtonItemPrintPulverbuch.Caption = "Pulverbuch drucken"
        Me.BarButtonItemPrintPulverbuch.Id = 1
        Me.BarButtonItemPrintPulverbuch.ImageIndex = 0
        Me.BarButtonItemPrintPulverbuch.Name = "BarButtonItemPrintPulverbuch"
        '
        'BarButtonItemPrintEntry
        '
        Me.BarButtonItemPrintEntry.Caption = "Eintrag drucken"
        Me.BarButtonItemPrintEntry.Id = 2
        Me.BarButtonItemPrintEntry.ImageIndex = 0
        Me.BarButtonItemPrintEntry.Name = "BarButtonItemPrintEntry"
        '
        'BarButtonItemPrintBehoerdenmeldung
        '
        Me.BarButtonItemPrintBehoerdenmeldung.Caption = "Behördenmeldung drucken"
        Me.BarButtonItemPrintBehoerdenmeldung.Id = 3
        Me.BarButtonItemPrintBehoerdenmeldung.ImageIndex = 0
        Me.BarButtonItemPrintBehoerdenmeldung.Name = "BarButtonItemPrintBehoerdenmeldung"
        '
        'BarButtonItemPulverbuchabschluss
        '
        Me.BarButtonItemPulverbuchabschluss.Caption = "Pulverbuch abschließen"
        Me.BarButtonItemPulverbuchabschluss.Id = 7
        Me.BarButtonItemPulverbuchabschluss.ImageIndex = 1
        Me.BarButtonItemPulverbuchabschluss.Name = "BarButtonItemPulverbuchabschluss"
        '
        'BarButtonItemPrintGrid
        '
        Me.BarButtonItemPrintGrid.Caption = "Listendruck"
        Me.BarButtonItemPrintGrid.Id = 8
        Me.BarButtonItemPrintGrid.ImageIndex = 0
        Me.BarButtonItemPrintGrid.Name = "BarButtonItemPrintGrid"
        '
        'BarButtonItemVDBSchnittstelle
        '
        Me.BarButtonItemVDBSchnittstelle.Caption = "Bei VDB veröffentlichen..."
        Me.BarButtonItemVDBSchnittstelle.Id = 9
        Me.BarButtonItemVDBSchnittstelle.ImageIndex = 1
        Me.BarButtonItemVDBSchnittstelle.Name = "BarButtonItemVDBSchnittstelle"
        '
        'BarButtonItemDatensatzKopieren
        '
        Me.BarButtonItemDatensatzKopieren.Caption = "Datensatz kopieren"
        Me.BarButtonItemDatensatzKopieren.Id = 10
        Me.BarButtonItemDatensatzKopieren.ImageIndex = 1
        Me.BarButtonItemDatensatzKopieren.Name = "BarButtonItemDatensatzKopieren"
        '
        'BarButtonItemStatistik
        '
        Me.BarButtonItemStatistik.Caption = "Statistik"
        Me.BarButtonItemStatistik.Id = 11
        Me.BarButtonItemStatistik.ImageIndex = 1
        Me.BarButtonItemStatistik.Name = "BarButtonItemStatistik"
        '
        'BarButtonItemPrintPulververkauf
        '
        Me.BarButtonItemPrintPulververkauf.Caption = "Pulververkaufbeleg drucken"
        Me.BarButtonItemPrintPulververkauf.Id = 12
        Me.BarButtonItemPrintPulververkauf.ImageIndex = 0
        Me.BarButtonItemPrintPulververkauf.Name = "BarButtonItemPrintPulververkauf"
        '
        'BarButtonItemExcelImport
        '
        Me.BarButtonItemExcelImport.Caption = "Excel Import"
        Me.BarButtonItemExcelImport.Id = 13
        Me.BarButtonItemExcelImport.ImageIndex = 1
        Me.BarButtonItemExcelImport.Name = "BarButtonItemExcelImport"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'txtUeberlasser_Firma
        '
        Me.txtUeberlasser_Firma.Location = New System.Drawing.Point(447, 373)
        Me.txtUeberlasser_Firma.MenuManager = Me.BarManager
        Me.txtUeberlasser_Firma.Name = "txtUeberlasser_Firma"
        Me.txtUeberlasser_Firma.Size = New System.Drawing.Size(180, 20)
        Me.txtUeberlasser_Firma.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Firma.TabIndex = 103
        '
        'txtPulverform
        '
        Me.txtPulverform.Location = New System.Drawing.Point(143, 421)
        Me.txtPulverform.MenuManager = Me.BarManager
        Me.txtPulverform.Name = "txtPulverform"
        Me.txtPulverform.Size = New System.Drawing.Size(180, 20)
        Me.txtPulverform.StyleController = Me.LayoutControl
        Me.txtPulverform.TabIndex = 13
        '
        'txtPulvertyp
        '
        Me.txtPulvertyp.Location = New System.Drawing.Point(143, 397)
        Me.txtPulvertyp.MenuManager = Me.BarManager
        Me.txtPulvertyp.Name = "txtPulvertyp"
        Me.txtPulvertyp.Size = New System.Drawing.Size(180, 20)
        Me.txtPulvertyp.StyleController = Me.LayoutControl
        Me.txtPulvertyp.TabIndex = 12
        '
        'txtGewicht
        '
        Me.txtGewicht.Location = New System.Drawing.Point(143, 493)
        Me.txtGewicht.MenuManager = Me.BarManager
        Me.txtGewicht.Name = "txtGewicht"
        Me.txtGewicht.Properties.Mask.EditMask = "0.000"
        Me.txtGewicht.Size = New System.Drawing.Size(180, 20)
        Me.txtGewicht.StyleController = Me.LayoutControl
        Me.txtGewicht.TabIndex = 16
        '
        'txtHerstellungsjahr
        '
        Me.txtHerstellungsjahr.Location = New System.Drawing.Point(143, 469)
        Me.txtHerstellungsjahr.MenuManager = Me.BarManager
        Me.txtHerstellungsjahr.Name = "txtHerstellungsjahr"
        Me.txtHerstellungsjahr.Size = New System.Drawing.Size(180, 20)
        Me.txtHerstellungsjahr.StyleController = Me.LayoutControl
        Me.txtHerstellungsjahr.TabIndex = 15
        '
        'cmdAusgangsadresse
        '
        Me.cmdAusgangsadresse.Image = My.Resources.Resources.Search_016x016
        Me.cmdAusgangsadresse.Location = New System.Drawing.Point(337, 589)
        Me.cmdAusgangsadresse.Name = "cmdAusgangsadresse"
        Me.cmdAusgangsadresse.Size = New System.Drawing.Size(290, 22)
        Me.cmdAusgangsadresse.StyleController = Me.LayoutControl
        Me.cmdAusgangsadresse.TabIndex = 61
        Me.cmdAusgangsadresse.Text = "Adresse auswählen"
        '
        'cmdEingangsadresse
        '
        Me.cmdEingangsadresse.Image = My.Resources.Resources.Search_016x016
        Me.cmdEingangsadresse.Location = New System.Drawing.Point(338, 589)
        Me.cmdEingangsadresse.Name = "cmdEingangsadresse"
        Me.cmdEingangsadresse.Size = New System.Drawing.Size(289, 22)
        Me.cmdEingangsadresse.StyleController = Me.LayoutControl
        Me.cmdEingangsadresse.TabIndex = 41
        Me.cmdEingangsadresse.Text = "Adresse auswählen"
        '
        'txtErwerber_Geburtsort
        '
        Me.txtErwerber_Geburtsort.Location = New System.Drawing.Point(446, 445)
        Me.txtErwerber_Geburtsort.Name = "txtErwerber_Geburtsort"
        Me.txtErwerber_Geburtsort.Properties.MaxLength = 100
        Me.txtErwerber_Geburtsort.Size = New System.Drawing.Size(181, 20)
        Me.txtErwerber_Geburtsort.StyleController = Me.LayoutControl
        Me.txtErwerber_Geburtsort.TabIndex = 55
        '
        'txtUeberlasser_Geburtsort
        '
        Me.txtUeberlasser_Geburtsort.Location = New System.Drawing.Point(447, 445)
        Me.txtUeberlasser_Geburtsort.Name = "txtUeberlasser_Geburtsort"
        Me.txtUeberlasser_Geburtsort.Size = New System.Drawing.Size(180, 20)
        Me.txtUeberlasser_Geburtsort.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Geburtsort.TabIndex = 35
        '
        'ddbOptions
        '
        Me.ddbOptions.DropDownControl = Me.ppmOptions
        Me.ddbOptions.Enabled = False
        Me.ddbOptions.Location = New System.Drawing.Point(861, 663)
        Me.ddbOptions.Name = "ddbOptions"
        Me.ddbOptions.Size = New System.Drawing.Size(133, 22)
        Me.ddbOptions.StyleController = Me.LayoutControl
        Me.ddbOptions.TabIndex = 102
        Me.ddbOptions.Text = "Optionen"
        '
        'ppmOptions
        '
        Me.ppmOptions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDatensatzKopieren), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintPulverbuch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintPulververkauf), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemPrintGrid, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPulverbuchabschluss), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStatistik)})
        Me.ppmOptions.Manager = Me.BarManager
        Me.ppmOptions.Name = "ppmOptions"
        '
        'txtErwerber_EWB_Nummer
        '
        Me.txtErwerber_EWB_Nummer.Location = New System.Drawing.Point(750, 373)
        Me.txtErwerber_EWB_Nummer.Name = "txtErwerber_EWB_Nummer"
        Me.txtErwerber_EWB_Nummer.Properties.MaxLength = 50
        Me.txtErwerber_EWB_Nummer.Size = New System.Drawing.Size(180, 20)
        Me.txtErwerber_EWB_Nummer.StyleController = Me.LayoutControl
        Me.txtErwerber_EWB_Nummer.TabIndex = 62
        '
        'txtGeaendertAm
        '
        Me.txtGeaendertAm.EditValue = "(neu)"
        Me.txtGeaendertAm.Location = New System.Drawing.Point(143, 373)
        Me.txtGeaendertAm.Name = "txtGeaendertAm"
        Me.txtGeaendertAm.Properties.ReadOnly = True
        Me.txtGeaendertAm.Size = New System.Drawing.Size(181, 20)
        Me.txtGeaendertAm.StyleController = Me.LayoutControl
        Me.txtGeaendertAm.TabIndex = 71
        Me.txtGeaendertAm.TabStop = False
        '
        'txtErstelltAm
        '
        Me.txtErstelltAm.EditValue = "(neu)"
        Me.txtErstelltAm.Location = New System.Drawing.Point(143, 349)
        Me.txtErstelltAm.Name = "txtErstelltAm"
        Me.txtErstelltAm.Properties.ReadOnly = True
        Me.txtErstelltAm.Size = New System.Drawing.Size(181, 20)
        Me.txtErstelltAm.StyleController = Me.LayoutControl
        Me.txtErstelltAm.TabIndex = 70
        Me.txtErstelltAm.TabStop = False
        '
        'dteErwerber_EWB_Ausstellungsdatum
        '
        Me.dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
        Me.dteErwerber_EWB_Ausstellungsdatum.Location = New System.Drawing.Point(750, 445)
        Me.dteErwerber_EWB_Ausstellungsdatum.Name = "dteErwerber_EWB_Ausstellungsdatum"
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteErwerber_EWB_Ausstellungsdatum.Size = New System.Drawing.Size(180, 20)
        Me.dteErwerber_EWB_Ausstellungsdatum.StyleController = Me.LayoutControl
        Me.dteErwerber_EWB_Ausstellungsdatum.TabIndex = 65
        '
        'txtErwerber_EWB_LfdNr
        '
        Me.txtErwerber_EWB_LfdNr.Location = New System.Drawing.Point(750, 397)
        Me.txtErwerber_EWB_LfdNr.Name = "txtErwerber_EWB_LfdNr"
        Me.txtErwerber_EWB_LfdNr.Properties.MaxLength = 10
        Me.txtErwerber_EWB_LfdNr.Size = New System.Drawing.Size(82, 20)
        Me.txtErwerber_EWB_LfdNr.StyleController = Me.LayoutControl
        Me.txtErwerber_EWB_LfdNr.TabIndex = 63
        '
        'txtErwerber_EWB_Ausstellungsbehoerde
        '
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Location = New System.Drawing.Point(750, 421)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Name = "txtErwerber_EWB_Ausstellungsbehoerde"
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Properties.MaxLength = 100
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Size = New System.Drawing.Size(180, 20)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.StyleController = Me.LayoutControl
        Me.txtErwerber_EWB_Ausstellungsbehoerde.TabIndex = 64
        '
        'dteErwerber_EWB_GueltigBis
        '
        Me.dteErwerber_EWB_GueltigBis.EditValue = Nothing
        Me.dteErwerber_EWB_GueltigBis.Location = New System.Drawing.Point(750, 493)
        Me.dteErwerber_EWB_GueltigBis.Name = "dteErwerber_EWB_GueltigBis"
        Me.dteErwerber_EWB_GueltigBis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteErwerber_EWB_GueltigBis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteErwerber_EWB_GueltigBis.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteErwerber_EWB_GueltigBis.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteErwerber_EWB_GueltigBis.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteErwerber_EWB_GueltigBis.Size = New System.Drawing.Size(180, 20)
        Me.dteErwerber_EWB_GueltigBis.StyleController = Me.LayoutControl
        Me.dteErwerber_EWB_GueltigBis.TabIndex = 67
        '
        'dteErwerber_EWB_GueltigVon
        '
        Me.dteErwerber_EWB_GueltigVon.EditValue = Nothing
        Me.dteErwerber_EWB_GueltigVon.Location = New System.Drawing.Point(750, 469)
        Me.dteErwerber_EWB_GueltigVon.Name = "dteErwerber_EWB_GueltigVon"
        Me.dteErwerber_EWB_GueltigVon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteErwerber_EWB_GueltigVon.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteErwerber_EWB_GueltigVon.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteErwerber_EWB_GueltigVon.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteErwerber_EWB_GueltigVon.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteErwerber_EWB_GueltigVon.Size = New System.Drawing.Size(180, 20)
        Me.dteErwerber_EWB_GueltigVon.StyleController = Me.LayoutControl
        Me.dteErwerber_EWB_GueltigVon.TabIndex = 66
        '
        'txtErwerber_EWB
        '
        Me.txtErwerber_EWB.Location = New System.Drawing.Point(750, 349)
        Me.txtErwerber_EWB.Name = "txtErwerber_EWB"
        Me.txtErwerber_EWB.Properties.MaxLength = 100
        Me.txtErwerber_EWB.Size = New System.Drawing.Size(180, 20)
        Me.txtErwerber_EWB.StyleController = Me.LayoutControl
        Me.txtErwerber_EWB.TabIndex = 61
        '
        'txtErwerber_Land
        '
        Me.txtErwerber_Land.Location = New System.Drawing.Point(446, 565)
        Me.txtErwerber_Land.Name = "txtErwerber_Land"
        Me.txtErwerber_Land.Properties.MaxLength = 100
        Me.txtErwerber_Land.Size = New System.Drawing.Size(181, 20)
        Me.txtErwerber_Land.StyleController = Me.LayoutControl
        Me.txtErwerber_Land.TabIndex = 60
        '
        'txtErwerber_Ort
        '
        Me.txtErwerber_Ort.Location = New System.Drawing.Point(446, 541)
        Me.txtErwerber_Ort.Name = "txtErwerber_Ort"
        Me.txtErwerber_Ort.Properties.MaxLength = 100
        Me.txtErwerber_Ort.Size = New System.Drawing.Size(181, 20)
        Me.txtErwerber_Ort.StyleController = Me.LayoutControl
        Me.txtErwerber_Ort.TabIndex = 59
        '
        'txtErwerber_PLZ
        '
        Me.txtErwerber_PLZ.Location = New System.Drawing.Point(446, 517)
        Me.txtErwerber_PLZ.Name = "txtErwerber_PLZ"
        Me.txtErwerber_PLZ.Properties.MaxLength = 10
        Me.txtErwerber_PLZ.Size = New System.Drawing.Size(181, 20)
        Me.txtErwerber_PLZ.StyleController = Me.LayoutControl
        Me.txtErwerber_PLZ.TabIndex = 58
        '
        'txtErwerber_Strasse
        '
        Me.txtErwerber_Strasse.Location = New System.Drawing.Point(446, 493)
        Me.txtErwerber_Strasse.Name = "txtErwerber_Strasse"
        Me.txtErwerber_Strasse.Properties.MaxLength = 100
        Me.txtErwerber_Strasse.Size = New System.Drawing.Size(181, 20)
        Me.txtErwerber_Strasse.StyleController = Me.LayoutControl
        Me.txtErwerber_Strasse.TabIndex = 57
        '
        'dteErwerber_Geburtsdatum
        '
        Me.dteErwerber_Geburtsdatum.EditValue = Nothing
        Me.dteErwerber_Geburtsdatum.Location = New System.Drawing.Point(446, 469)
        Me.dteErwerber_Geburtsdatum.Name = "dteErwerber_Geburtsdatum"
        Me.dteErwerber_Geburtsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteErwerber_Geburtsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteErwerber_Geburtsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteErwerber_Geburtsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteErwerber_Geburtsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteErwerber_Geburtsdatum.Size = New System.Drawing.Size(181, 20)
        Me.dteErwerber_Geburtsdatum.StyleController = Me.LayoutControl
        Me.dteErwerber_Geburtsdatum.TabIndex = 56
        '
        'txtErwerber_Nachname
        '
        Me.txtErwerber_Nachname.Location = New System.Drawing.Point(446, 421)
        Me.txtErwerber_Nachname.Name = "txtErwerber_Nachname"
        Me.txtErwerber_Nachname.Properties.MaxLength = 100
        Me.txtErwerber_Nachname.Size = New System.Drawing.Size(181, 20)
        Me.txtErwerber_Nachname.StyleController = Me.LayoutControl
        Me.txtErwerber_Nachname.TabIndex = 54
        '
        'txtErwerber_Vorname
        '
        Me.txtErwerber_Vorname.Location = New System.Drawing.Point(446, 397)
        Me.txtErwerber_Vorname.Name = "txtErwerber_Vorname"
        Me.txtErwerber_Vorname.Properties.MaxLength = 100
        Me.txtErwerber_Vorname.Size = New System.Drawing.Size(181, 20)
        Me.txtErwerber_Vorname.StyleController = Me.LayoutControl
        Me.txtErwerber_Vorname.TabIndex = 53
        '
        'cboErwerber_Anrede
        '
        Me.cboErwerber_Anrede.Location = New System.Drawing.Point(446, 349)
        Me.cboErwerber_Anrede.Name = "cboErwerber_Anrede"
        Me.cboErwerber_Anrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboErwerber_Anrede.Properties.Items.AddRange(New Object() {"Herr", "Frau", "Firma"})
        Me.cboErwerber_Anrede.Properties.MaxLength = 15
        Me.cboErwerber_Anrede.Size = New System.Drawing.Size(181, 20)
        Me.cboErwerber_Anrede.StyleController = Me.LayoutControl
        Me.cboErwerber_Anrede.TabIndex = 52
        '
        'txtAusgangsbemerkung
        '
        Me.txtAusgangsbemerkung.Location = New System.Drawing.Point(34, 420)
        Me.txtAusgangsbemerkung.Name = "txtAusgangsbemerkung"
        Me.txtAusgangsbemerkung.Size = New System.Drawing.Size(289, 104)
        Me.txtAusgangsbemerkung.StyleController = Me.LayoutControl
        Me.txtAusgangsbemerkung.TabIndex = 51
        Me.txtAusgangsbemerkung.UseOptimizedRendering = True
        '
        'dteAusgangsdatum
        '
        Me.dteAusgangsdatum.EditValue = Nothing
        Me.dteAusgangsdatum.Location = New System.Drawing.Point(143, 349)
        Me.dteAusgangsdatum.Name = "dteAusgangsdatum"
        Me.dteAusgangsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAusgangsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteAusgangsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteAusgangsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteAusgangsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteAusgangsdatum.Size = New System.Drawing.Size(180, 20)
        Me.dteAusgangsdatum.StyleController = Me.LayoutControl
        Me.dteAusgangsdatum.TabIndex = 50
        '
        'txtEingangsbemerkung
        '
        Me.txtEingangsbemerkung.Location = New System.Drawing.Point(34, 420)
        Me.txtEingangsbemerkung.Name = "txtEingangsbemerkung"
        Me.txtEingangsbemerkung.Size = New System.Drawing.Size(290, 104)
        Me.txtEingangsbemerkung.StyleController = Me.LayoutControl
        Me.txtEingangsbemerkung.TabIndex = 31
        Me.txtEingangsbemerkung.UseOptimizedRendering = True
        '
        'dteUeberlasser_Geburtsdatum
        '
        Me.dteUeberlasser_Geburtsdatum.EditValue = Nothing
        Me.dteUeberlasser_Geburtsdatum.Location = New System.Drawing.Point(447, 469)
        Me.dteUeberlasser_Geburtsdatum.Name = "dteUeberlasser_Geburtsdatum"
        Me.dteUeberlasser_Geburtsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUeberlasser_Geburtsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteUeberlasser_Geburtsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteUeberlasser_Geburtsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteUeberlasser_Geburtsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteUeberlasser_Geburtsdatum.Size = New System.Drawing.Size(180, 20)
        Me.dteUeberlasser_Geburtsdatum.StyleController = Me.LayoutControl
        Me.dteUeberlasser_Geburtsdatum.TabIndex = 36
        '
        'txtUeberlasser_Land
        '
        Me.txtUeberlasser_Land.Location = New System.Drawing.Point(447, 565)
        Me.txtUeberlasser_Land.Name = "txtUeberlasser_Land"
        Me.txtUeberlasser_Land.Properties.MaxLength = 100
        Me.txtUeberlasser_Land.Size = New System.Drawing.Size(180, 20)
        Me.txtUeberlasser_Land.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Land.TabIndex = 40
        '
        'txtUeberlasser_Ort
        '
        Me.txtUeberlasser_Ort.Location = New System.Drawing.Point(447, 541)
        Me.txtUeberlasser_Ort.Name = "txtUeberlasser_Ort"
        Me.txtUeberlasser_Ort.Properties.MaxLength = 100
        Me.txtUeberlasser_Ort.Size = New System.Drawing.Size(180, 20)
        Me.txtUeberlasser_Ort.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Ort.TabIndex = 39
        '
        'txtUeberlasser_PLZ
        '
        Me.txtUeberlasser_PLZ.Location = New System.Drawing.Point(447, 517)
        Me.txtUeberlasser_PLZ.Name = "txtUeberlasser_PLZ"
        Me.txtUeberlasser_PLZ.Properties.MaxLength = 10
        Me.txtUeberlasser_PLZ.Size = New System.Drawing.Size(180, 20)
        Me.txtUeberlasser_PLZ.StyleController = Me.LayoutControl
        Me.txtUeberlasser_PLZ.TabIndex = 38
        '
        'txtUeberlasser_Strasse
        '
        Me.txtUeberlasser_Strasse.Location = New System.Drawing.Point(447, 493)
        Me.txtUeberlasser_Strasse.Name = "txtUeberlasser_Strasse"
        Me.txtUeberlasser_Strasse.Properties.MaxLength = 100
        Me.txtUeberlasser_Strasse.Size = New System.Drawing.Size(180, 20)
        Me.txtUeberlasser_Strasse.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Strasse.TabIndex = 37
        '
        'txtUeberlasser_Nachname
        '
        Me.txtUeberlasser_Nachname.Location = New System.Drawing.Point(447, 421)
        Me.txtUeberlasser_Nachname.Name = "txtUeberlasser_Nachname"
        Me.txtUeberlasser_Nachname.Properties.MaxLength = 100
        Me.txtUeberlasser_Nachname.Size = New System.Drawing.Size(180, 20)
        Me.txtUeberlasser_Nachname.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Nachname.TabIndex = 34
        '
        'txtUeberlasser_Vorname
        '
        Me.txtUeberlasser_Vorname.Location = New System.Drawing.Point(447, 397)
        Me.txtUeberlasser_Vorname.Name = "txtUeberlasser_Vorname"
        Me.txtUeberlasser_Vorname.Properties.MaxLength = 100
        Me.txtUeberlasser_Vorname.Size = New System.Drawing.Size(180, 20)
        Me.txtUeberlasser_Vorname.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Vorname.TabIndex = 33
        '
        'cboUeberlasser_Anrede
        '
        Me.cboUeberlasser_Anrede.Location = New System.Drawing.Point(447, 349)
        Me.cboUeberlasser_Anrede.Name = "cboUeberlasser_Anrede"
        Me.cboUeberlasser_Anrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUeberlasser_Anrede.Properties.Items.AddRange(New Object() {"Herr", "Frau", "Firma"})
        Me.cboUeberlasser_Anrede.Properties.MaxLength = 15
        Me.cboUeberlasser_Anrede.Size = New System.Drawing.Size(180, 20)
        Me.cboUeberlasser_Anrede.StyleController = Me.LayoutControl
        Me.cboUeberlasser_Anrede.TabIndex = 32
        '
        'dteEingangsdatum
        '
        Me.dteEingangsdatum.EditValue = Nothing
        Me.dteEingangsdatum.Location = New System.Drawing.Point(143, 349)
        Me.dteEingangsdatum.Name = "dteEingangsdatum"
        Me.dteEingangsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEingangsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEingangsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteEingangsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteEingangsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteEingangsdatum.Size = New System.Drawing.Size(181, 20)
        Me.dteEingangsdatum.StyleController = Me.LayoutControl
        Me.dteEingangsdatum.TabIndex = 30
        '
        'txtProtokoll
        '
        Me.txtProtokoll.Location = New System.Drawing.Point(34, 349)
        Me.txtProtokoll.Name = "txtProtokoll"
        Me.txtProtokoll.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProtokoll.Properties.Appearance.Options.UseFont = True
        Me.txtProtokoll.Properties.ReadOnly = True
        Me.txtProtokoll.Size = New System.Drawing.Size(948, 298)
        Me.txtProtokoll.StyleController = Me.LayoutControl
        Me.txtProtokoll.TabIndex = 90
        Me.txtProtokoll.UseOptimizedRendering = True
        '
        'txtPulvercode
        '
        Me.txtPulvercode.Location = New System.Drawing.Point(143, 445)
        Me.txtPulvercode.Name = "txtPulvercode"
        Me.txtPulvercode.Properties.MaxLength = 100
        Me.txtPulvercode.Size = New System.Drawing.Size(180, 20)
        Me.txtPulvercode.StyleController = Me.LayoutControl
        Me.txtPulvercode.TabIndex = 14
        '
        'txtPulverbezeichnung
        '
        Me.txtPulverbezeichnung.Location = New System.Drawing.Point(143, 373)
        Me.txtPulverbezeichnung.Name = "txtPulverbezeichnung"
        Me.txtPulverbezeichnung.Properties.MaxLength = 100
        Me.txtPulverbezeichnung.Size = New System.Drawing.Size(180, 20)
        Me.txtPulverbezeichnung.StyleController = Me.LayoutControl
        Me.txtPulverbezeichnung.TabIndex = 11
        '
        'txtLfdNr
        '
        Me.txtLfdNr.EditValue = "(neu)"
        Me.txtLfdNr.Location = New System.Drawing.Point(143, 349)
        Me.txtLfdNr.Name = "txtLfdNr"
        Me.txtLfdNr.Properties.ReadOnly = True
        Me.txtLfdNr.Size = New System.Drawing.Size(180, 20)
        Me.txtLfdNr.StyleController = Me.LayoutControl
        Me.txtLfdNr.TabIndex = 10
        Me.txtLfdNr.TabStop = False
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Image = My.Resources.Resources.Save02_016x016
        Me.cmdSave.Location = New System.Drawing.Point(723, 663)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(134, 22)
        Me.cmdSave.StyleController = Me.LayoutControl
        Me.cmdSave.TabIndex = 101
        Me.cmdSave.Text = "Eintrag speichern"
        '
        'cmdNew
        '
        Me.cmdNew.Enabled = False
        Me.cmdNew.Image = My.Resources.Resources.Pulver_016x016
        Me.cmdNew.Location = New System.Drawing.Point(586, 663)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(133, 22)
        Me.cmdNew.StyleController = Me.LayoutControl
        Me.cmdNew.TabIndex = 100
        Me.cmdNew.Text = "Neuer Eintrag"
        '
        'lueBuch
        '
        Me.lueBuch.Location = New System.Drawing.Point(131, 22)
        Me.lueBuch.Name = "lueBuch"
        Me.lueBuch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueBuch.Properties.NullText = " - Pulverbuch auswählen -"
        Me.lueBuch.Properties.PopupWidth = 200
        Me.lueBuch.Properties.ShowFooter = False
        Me.lueBuch.Properties.ShowHeader = False
        Me.lueBuch.Size = New System.Drawing.Size(180, 20)
        Me.lueBuch.StyleController = Me.LayoutControl
        Me.lueBuch.TabIndex = 1
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(22, 46)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(972, 255)
        Me.GridControl.TabIndex = 2
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcLfdNr, Me.gcPulverbezeichnung, Me.gcPulvertyp, Me.gcPulverform, Me.gcPulvercode, Me.gcHerstellungsjahr, Me.gcGewicht, Me.gcEingangsdatum, Me.gcEingangsbemerkung, Me.gcAusgangsdatum, Me.gcAusgangsbemerkung, Me.gcUeberlasser_Anrede, Me.gcUeberlasser_Vorname, Me.gcUeberlasser_Nachname, Me.gcUeberlasser_Geburtsdatum, Me.gcUeberlasser_Geburtsort, Me.gcUeberlasser_Strasse, Me.gcUeberlasser_PLZ, Me.gcUeberlasser_Ort, Me.gcUeberlasser_Land, Me.gcErwerber_Anrede, Me.gcErwerber_Vorname, Me.gcErwerber_Nachname, Me.gcErwerber_Geburtsdatum, Me.gcErwerber_Geburtsort, Me.gcErwerber_Strasse, Me.gcErwerber_PLZ, Me.gcErwerber_Ort, Me.gcErwerber_Land, Me.gcErwerber_EWB, Me.gcErwerber_EWB_Nummer, Me.gcErwerber_EWB_GueltigVon, Me.gcErwerber_EWB_GueltigBis, Me.gcErwerber_EWB_Ausstellungsbehoerde, Me.gcErwerber_EWB_Ausstellungsdatum, Me.gcErwerber_EWB_LfdNr})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Me.gcLfdNr, "")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcLfdNr, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gcLfdNr
        '
        Me.gcLfdNr.Caption = "Eintrags-Nr."
        Me.gcLfdNr.FieldName = "LfdNr"
        Me.gcLfdNr.Name = "gcLfdNr"
        Me.gcLfdNr.Visible = True
        Me.gcLfdNr.VisibleIndex = 0
        Me.gcLfdNr.Width = 80
        '
        'gcPulverbezeichnung
        '
        Me.gcPulverbezeichnung.Caption = "Pulverbezeichnung"
        Me.gcPulverbezeichnung.FieldName = "Pulverbezeichnung"
        Me.gcPulverbezeichnung.Name = "gcPulverbezeichnung"
        Me.gcPulverbezeichnung.Visible = True
        Me.gcPulverbezeichnung.VisibleIndex = 1
        Me.gcPulverbezeichnung.Width = 180
        '
        'gcPulvertyp
        '
        Me.gcPulvertyp.Caption = "Pulvertyp"
        Me.gcPulvertyp.FieldName = "Pulvertyp"
        Me.gcPulvertyp.Name = "gcPulvertyp"
        Me.gcPulvertyp.Visible = True
        Me.gcPulvertyp.VisibleIndex = 7
        '
        'gcPulverform
        '
        Me.gcPulverform.Caption = "Pulverform"
        Me.gcPulverform.FieldName = "Pulverform"
        Me.gcPulverform.Name = "gcPulverform"
        Me.gcPulverform.Visible = True
        Me.gcPulverform.VisibleIndex = 8
        '
        'gcPulvercode
        '
        Me.gcPulvercode.Caption = "Pulvercode"
        Me.gcPulvercode.FieldName = "Pulvercode"
        Me.gcPulvercode.Name = "gcPulvercode"
        Me.gcPulvercode.Visible = True
        Me.gcPulvercode.VisibleIndex = 2
        Me.gcPulvercode.Width = 120
        '
        'gcHerstellungsjahr
        '
        Me.gcHerstellungsjahr.Caption = "Herstellungsjahr"
        Me.gcHerstellungsjahr.FieldName = "Herstellungsjahr"
        Me.gcHerstellungsjahr.Name = "gcHerstellungsjahr"
        Me.gcHerstellungsjahr.Visible = True
        Me.gcHerstellungsjahr.VisibleIndex = 6
        Me.gcHerstellungsjahr.Width = 100
        '
        'gcGewicht
        '
        Me.gcGewicht.Caption = "Gewicht"
        Me.gcGewicht.FieldName = "Gewicht"
        Me.gcGewicht.Name = "gcGewicht"
        Me.gcGewicht.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)})
        Me.gcGewicht.Visible = True
        Me.gcGewicht.VisibleIndex = 5
        '
        'gcEingangsdatum
        '
        Me.gcEingangsdatum.Caption = "Eingangsdatum"
        Me.gcEingangsdatum.DisplayFormat.FormatString = "d"
        Me.gcEingangsdatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcEingangsdatum.FieldName = "Eingangsdatum"
        Me.gcEingangsdatum.Name = "gcEingangsdatum"
        Me.gcEingangsdatum.Visible = True
        Me.gcEingangsdatum.VisibleIndex = 3
        Me.gcEingangsdatum.Width = 100
        '
        'gcEingangsbemerkung
        '
        Me.gcEingangsbemerkung.Caption = "Eingangsbemerkung"
        Me.gcEingangsbemerkung.FieldName = "Eingangsbemerkung"
        Me.gcEingangsbemerkung.Name = "gcEingangsbemerkung"
        '
        'gcAusgangsdatum
        '
        Me.gcAusgangsdatum.Caption = "Ausgangsdatum"
        Me.gcAusgangsdatum.DisplayFormat.FormatString = "d"
        Me.gcAusgangsdatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gcAusgangsdatum.FieldName = "Ausgangsdatum"
        Me.gcAusgangsdatum.Name = "gcAusgangsdatum"
        Me.gcAusgangsdatum.Visible = True
        Me.gcAusgangsdatum.VisibleIndex = 4
        Me.gcAusgangsdatum.Width = 100
        '
        'gcAusgangsbemerkung
        '
        Me.gcAusgangsbemerkung.Caption = "Ausgangsbemerkung"
        Me.gcAusgangsbemerkung.FieldName = "Ausgangsbemerkung"
        Me.gcAusgangsbemerkung.Name = "gcAusgangsbemerkung"
        '
        'gcUeberlasser_Anrede
        '
        Me.gcUeberlasser_Anrede.Caption = "Überlasser Anrede"
        Me.gcUeberlasser_Anrede.FieldName = "Ueberlasser_Anrede"
        Me.gcUeberlasser_Anrede.Name = "gcUeberlasser_Anrede"
        '
        'gcUeberlasser_Vorname
        '
        Me.gcUeberlasser_Vorname.Caption = "Überlasser Vorname/Firma"
        Me.gcUeberlasser_Vorname.FieldName = "Ueberlasser_Vorname"
        Me.gcUeberlasser_Vorname.Name = "gcUeberlasser_Vorname"
        '
        'gcUeberlasser_Nachname
        '
        Me.gcUeberlasser_Nachname.Caption = "Überlasser Nachname"
        Me.gcUeberlasser_Nachname.FieldName = "Ueberlasser_Nachname"
        Me.gcUeberlasser_Nachname.Name = "gcUeberlasser_Nachname"
        '
        'gcUeberlasser_Geburtsdatum
        '
        Me.gcUeberlasser_Geburtsdatum.Caption = "Überlasser Geburtsdatum"
        Me.gcUeberlasser_Geburtsdatum.FieldName = "Ueberlasser_Geburtsdatum"
        Me.gcUeberlasser_Geburtsdatum.Name = "gcUeberlasser_Geburtsdatum"
        '
        'gcUeberlasser_Geburtsort
        '
        Me.gcUeberlasser_Geburtsort.Caption = "Überlasser Geburtsort"
        Me.gcUeberlasser_Geburtsort.FieldName = "Ueberlasser_Geburtsort"
        Me.gcUeberlasser_Geburtsort.Name = "gcUeberlasser_Geburtsort"
        '
        'gcUeberlasser_Strasse
        '
        Me.gcUeberlasser_Strasse.Caption = "Überlasser Straße"
        Me.gcUeberlasser_Strasse.FieldName = "Ueberlasser_Strasse"
        Me.gcUeberlasser_Strasse.Name = "gcUeberlasser_Strasse"
        '
        'gcUeberlasser_PLZ
        '
        Me.gcUeberlasser_PLZ.Caption = "Überlasser PLZ"
        Me.gcUeberlasser_PLZ.FieldName = "Ueberlasser_PLZ"
        Me.gcUeberlasser_PLZ.Name = "gcUeberlasser_PLZ"
        '
        'gcUeberlasser_Ort
        '
        Me.gcUeberlasser_Ort.Caption = "Überlasser Ort"
        Me.gcUeberlasser_Ort.FieldName = "Ueberlasser_Ort"
        Me.gcUeberlasser_Ort.Name = "gcUeberlasser_Ort"
        '
        'gcUeberlasser_Land
        '
        Me.gcUeberlasser_Land.Caption = "Überlasser Land"
        Me.gcUeberlasser_Land.FieldName = "Ueberlasser_Land"
        Me.gcUeberlasser_Land.Name = "gcUeberlasser_Land"
        '
        'gcErwerber_Anrede
        '
        Me.gcErwerber_Anrede.Caption = "Erwerber Anrede"
        Me.gcErwerber_Anrede.FieldName = "Erwerber_Anrede"
        Me.gcErwerber_Anrede.Name = "gcErwerber_Anrede"
        '
        'gcErwerber_Vorname
        '
        Me.gcErwerber_Vorname.Caption = "Erwerber Vorname/Firma"
        Me.gcErwerber_Vorname.FieldName = "Erwerber_Vorname"
        Me.gcErwerber_Vorname.Name = "gcErwerber_Vorname"
        '
        'gcErwerber_Nachname
        '
        Me.gcErwerber_Nachname.Caption = "Erwerber Nachname"
        Me.gcErwerber_Nachname.FieldName = "Erwerber_Nachname"
        Me.gcErwerber_Nachname.Name = "gcErwerber_Nachname"
        '
        'gcErwerber_Geburtsdatum
        '
        Me.gcErwerber_Geburtsdatum.Caption = "Erwerber Geburtsdatum"
        Me.gcErwerber_Geburtsdatum.FieldName = "Erwerber_Geburtsdatum"
        Me.gcErwerber_Geburtsdatum.Name = "gcErwerber_Geburtsdatum"
        '
        'gcErwerber_Geburtsort
        '
        Me.gcErwerber_Geburtsort.Caption = "Erwerber Geburtsort"
        Me.gcErwerber_Geburtsort.FieldName = "Erwerber_Geburtsort"
        Me.gcErwerber_Geburtsort.Name = "gcErwerber_Geburtsort"
        '
        'gcErwerber_Strasse
        '
        Me.gcErwerber_Strasse.Caption = "Erwerber Straße"
        Me.gcErwerber_Strasse.FieldName = "Erwerber_Strasse"
        Me.gcErwerber_Strasse.Name = "gcErwerber_Strasse"
        '
        'gcErwerber_PLZ
        '
        Me.gcErwerber_PLZ.Caption = "Erwerber PLZ"
        Me.gcErwerber_PLZ.FieldName = "Erwerber_PLZ"
        Me.gcErwerber_PLZ.Name = "gcErwerber_PLZ"
        '
        'gcErwerber_Ort
        '
        Me.gcErwerber_Ort.Caption = "Erwerber Ort"
        Me.gcErwerber_Ort.FieldName = "Erwerber_Ort"
        Me.gcErwerber_Ort.Name = "gcErwerber_Ort"
        '
        'gcErwerber_Land
        '
        Me.gcErwerber_Land.Caption = "Erwerber Land"
        Me.gcErwerber_Land.FieldName = "Erwerber_Land"
        Me.gcErwerber_Land.Name = "gcErwerber_Land"
        '
        'gcErwerber_EWB
        '
        Me.gcErwerber_EWB.Caption = "Erwerber EWB"
        Me.gcErwerber_EWB.FieldName = "Erwerber_EWB"
        Me.gcErwerber_EWB.Name = "gcErwerber_EWB"
        '
        'gcErwerber_EWB_Nummer
        '
        Me.gcErwerber_EWB_Nummer.Caption = "Erwerber EWB Nummer"
        Me.gcErwerber_EWB_Nummer.FieldName = "Erwerber_EWB_Nummer"
        Me.gcErwerber_EWB_Nummer.Name = "gcErwerber_EWB_Nummer"
        '
        'gcErwerber_EWB_GueltigVon
        '
        Me.gcErwerber_EWB_GueltigVon.Caption = "Erwerber EWB gültig von"
        Me.gcErwerber_EWB_GueltigVon.FieldName = "Erwerber_EWB_GueltigVon"
        Me.gcErwerber_EWB_GueltigVon.Name = "gcErwerber_EWB_GueltigVon"
        '
        'gcErwerber_EWB_GueltigBis
        '
        Me.gcErwerber_EWB_GueltigBis.Caption = "Erwerber EWB gueltig bis"
        Me.gcErwerber_EWB_GueltigBis.FieldName = "Erwerber_EWB_GueltigBis"
        Me.gcErwerber_EWB_GueltigBis.Name = "gcErwerber_EWB_GueltigBis"
        '
        'gcErwerber_EWB_Ausstellungsbehoerde
        '
        Me.gcErwerber_EWB_Ausstellungsbehoerde.Caption = "Erwerber EWB Ausstellungsbehörde"
        Me.gcErwerber_EWB_Ausstellungsbehoerde.FieldName = "Erwerber_EWB_Ausstellungsbehoerde"
        Me.gcErwerber_EWB_Ausstellungsbehoerde.Name = "gcErwerber_EWB_Ausstellungsbehoerde"
        '
        'gcErwerber_EWB_Ausstellungsdatum
        '
        Me.gcErwerber_EWB_Ausstellungsdatum.Caption = "Erwerber EWB Ausstellungsdatum"
        Me.gcErwerber_EWB_Ausstellungsdatum.FieldName = "Erwerber_EWB_Ausstellungsdatum"
        Me.gcErwerber_EWB_Ausstellungsdatum.Name = "gcErwerber_EWB_Ausstellungsdatum"
        '
        'gcErwerber_EWB_LfdNr
        '
        Me.gcErwerber_EWB_LfdNr.Caption = "Erwerber EWB Laufende Nr."
        Me.gcErwerber_EWB_LfdNr.FieldName = "Erwerber_EWB_LfdNr"
        Me.gcErwerber_EWB_LfdNr.Name = "gcErwerber_EWB_LfdNr"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem6, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.TabbedGroupPulverbuch20, Me.LayoutControlItem4, Me.EmptySpaceItem7, Me.LayoutControlItem3, Me.EmptySpaceItem12, Me.LayoutControlItem50})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1016, 707)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 10)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 667)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(996, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl
        Me.LayoutControlItem1.CustomizationFormText = "Buch"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 34)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(111, 240)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(976, 259)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Buch"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lueBuch
        Me.LayoutControlItem2.CustomizationFormText = "Waffenbuch"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem2.Text = "Pulverbuch"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(303, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(683, 24)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(986, 10)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 667)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 677)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(996, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedGroupPulverbuch20
        '
        Me.TabbedGroupPulverbuch20.CustomizationFormText = "TabbedGroupWaffenbuch"
        Me.TabbedGroupPulverbuch20.Location = New System.Drawing.Point(10, 303)
        Me.TabbedGroupPulverbuch20.Name = "TabbedGroupWaffenbuch"
        Me.TabbedGroupPulverbuch20.SelectedTabPage = Me.tabEingangsdaten
        Me.TabbedGroupPulverbuch20.SelectedTabPageIndex = 1
        Me.TabbedGroupPulverbuch20.Size = New System.Drawing.Size(976, 348)
        Me.TabbedGroupPulverbuch20.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabPulverdaten, Me.tabEingangsdaten, Me.tabAusgangsdaten, Me.tabZusatzdaten, Me.tabProtokoll})
        Me.TabbedGroupPulverbuch20.Text = "TabbedGroupWaffenbuch"
        Me.TabbedGroupPulverbuch20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'tabAusgangsdaten
        '
        Me.tabAusgangsdaten.CustomizationFormText = "Erwerberdaten"
        Me.tabAusgangsdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.LayoutControlItem29, Me.EmptySpaceItem24, Me.LayoutControlItem30, Me.EmptySpaceItem25, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.EmptySpaceItem14, Me.EmptySpaceItem26, Me.EmptySpaceItem27, Me.LayoutControlItem42, Me.LayoutControlItem44, Me.LayoutControlItem49, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem43, Me.EmptySpaceItem30, Me.LayoutControlItem52, Me.EmptySpaceItem22, Me.EmptySpaceItem34, Me.LayoutControlItem54, Me.LayoutControlItem13, Me.LayoutControlItem26})
        Me.tabAusgangsdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabAusgangsdaten.Name = "tabAusgangsdaten"
        Me.tabAusgangsdaten.Size = New System.Drawing.Size(952, 302)
        Me.tabAusgangsdaten.Text = "Ausgangsdaten"
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 179)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(293, 123)
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.dteAusgangsdatum
        Me.LayoutControlItem29.CustomizationFormText = "Ausgangsdatum"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem29.Text = "Ausgangsdatum"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.CustomizationFormText = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(0, 31)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(10, 31)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(293, 31)
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.Text = "EmptySpaceItem24"
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtAusgangsbemerkung
        Me.LayoutControlItem30.CustomizationFormText = "Ausgangsbemerkung"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 124)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(21, 124)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(293, 124)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "Ausgangsbemerkung"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.CustomizationFormText = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(607, 168)
        Me.EmptySpaceItem25.MaxSize = New System.Drawing.Size(0, 72)
        Me.EmptySpaceItem25.MinSize = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(293, 134)
        Me.EmptySpaceItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem25.Text = "EmptySpaceItem25"
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cboErwerber_Anrede
        Me.LayoutControlItem31.CustomizationFormText = "Anrede"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem31.Text = "Anrede"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.txtErwerber_Vorname
        Me.LayoutControlItem32.CustomizationFormText = "Name"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(303, 48)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem32.Text = "Vorname"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.txtErwerber_Nachname
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(303, 72)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem33.Text = "Nachname"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.dteErwerber_Geburtsdatum
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(303, 120)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem34.Text = "Geburtsdatum"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.txtErwerber_Strasse
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(303, 144)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem35.Text = "Straße"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtErwerber_PLZ
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(303, 168)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem36.Text = "PLZ"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtErwerber_Ort
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(303, 192)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem37.Text = "Ort"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.txtErwerber_Land
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(303, 216)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem38.Text = "Land"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.txtErwerber_EWB
        Me.LayoutControlItem39.CustomizationFormText = "Erwerbsberechtigung"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(607, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem39.Text = "Erwerbsberechtigung"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(910, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 289)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 289)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(42, 302)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.CustomizationFormText = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(293, 0)
        Me.EmptySpaceItem26.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem26.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(10, 302)
        Me.EmptySpaceItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem26.Text = "EmptySpaceItem26"
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(597, 0)
        Me.EmptySpaceItem27.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem27.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(10, 302)
        Me.EmptySpaceItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem27.Text = "EmptySpaceItem27"
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.txtErwerber_EWB_Ausstellungsbehoerde
        Me.LayoutControlItem42.CustomizationFormText = "Ausstellungsbehörde"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(607, 72)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem42.Text = "Ausstellungsbehörde"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.dteErwerber_EWB_Ausstellungsdatum
        Me.LayoutControlItem44.CustomizationFormText = "Ausstellungsdatum"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(607, 96)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem44.Text = "Ausstellungsdatum"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.txtErwerber_EWB_Nummer
        Me.LayoutControlItem49.CustomizationFormText = "Berechtigungsnummer"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(607, 24)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem49.Text = "Berechtigungsnummer"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.dteErwerber_EWB_GueltigVon
        Me.LayoutControlItem40.CustomizationFormText = "Gültig ab"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(607, 120)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem40.Text = "Gültig von"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.dteErwerber_EWB_GueltigBis
        Me.LayoutControlItem41.CustomizationFormText = "Gültig bis"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(607, 144)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem41.Text = "Gültig bis"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.txtErwerber_EWB_LfdNr
        Me.LayoutControlItem43.CustomizationFormText = "Laufende Nummer"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(607, 48)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem43.Text = "Laufende Nummer"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem30
        '
        Me.EmptySpaceItem30.AllowHotTrack = False
        Me.EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(802, 48)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(98, 24)
        Me.EmptySpaceItem30.Text = "EmptySpaceItem30"
        Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.txtErwerber_Geburtsort
        Me.LayoutControlItem52.CustomizationFormText = "Geburtsort"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(303, 96)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem52.Text = "Geburtsort"
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(303, 292)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(294, 10)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.Text = "EmptySpaceItem22"
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.CustomizationFormText = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(900, 0)
        Me.EmptySpaceItem34.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem34.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(10, 302)
        Me.EmptySpaceItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem34.Text = "EmptySpaceItem34"
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.cmdAusgangsadresse
        Me.LayoutControlItem54.CustomizationFormText = "LayoutControlItem54"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(303, 240)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(294, 26)
        Me.LayoutControlItem54.Text = "LayoutControlItem54"
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextToControlDistance = 0
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtErwerber_Firma
        Me.LayoutControlItem13.CustomizationFormText = "Firmenname"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(303, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem13.Text = "Firmenname"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.cmdAusgangsadresseSpeichern
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(303, 266)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(294, 26)
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'tabPulverdaten
        '
        Me.tabPulverdaten.CustomizationFormText = "Waffendaten"
        Me.tabPulverdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem15, Me.EmptySpaceItem28, Me.EmptySpaceItem29, Me.EmptySpaceItem5, Me.EmptySpaceItem37, Me.EmptySpaceItem13, Me.LayoutControlItem8, Me.EmptySpaceItem16, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.tabPulverdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabPulverdaten.Name = "tabWaffendaten"
        Me.tabPulverdaten.Size = New System.Drawing.Size(952, 302)
        Me.tabPulverdaten.Text = "Pulverdaten"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtLfdNr
        Me.LayoutControlItem5.CustomizationFormText = "Eintrags-Nr."
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem5.Text = "Eintrags-Nr."
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtPulverbezeichnung
        Me.LayoutControlItem6.CustomizationFormText = "Waffenname"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem6.Text = "Pulverbezeichnung"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtPulvercode
        Me.LayoutControlItem7.CustomizationFormText = "Waffennummer"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem7.Text = "Pulvercode"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(293, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 248)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem15"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.AllowHotTrack = False
        Me.EmptySpaceItem28.CustomizationFormText = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(303, 0)
        Me.EmptySpaceItem28.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(304, 248)
        Me.EmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem28.Text = "EmptySpaceItem28"
        Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.AllowHotTrack = False
        Me.EmptySpaceItem29.CustomizationFormText = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(0, 248)
        Me.EmptySpaceItem29.MaxSize = New System.Drawing.Size(0, 41)
        Me.EmptySpaceItem29.MinSize = New System.Drawing.Size(10, 41)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(952, 41)
        Me.EmptySpaceItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem29.Text = "EmptySpaceItem29"
        Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(900, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 248)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 248)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(52, 248)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem37
        '
        Me.EmptySpaceItem37.AllowHotTrack = False
        Me.EmptySpaceItem37.CustomizationFormText = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(607, 0)
        Me.EmptySpaceItem37.MaxSize = New System.Drawing.Size(0, 31)
        Me.EmptySpaceItem37.MinSize = New System.Drawing.Size(10, 31)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(293, 248)
        Me.EmptySpaceItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem37.Text = "EmptySpaceItem37"
        Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 33)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(293, 80)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.Text = "EmptySpaceItem13"
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtHerstellungsjahr
        Me.LayoutControlItem8.CustomizationFormText = "Herstellungsjahr"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem8.Text = "Herstellungsjahr"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 289)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(952, 13)
        Me.EmptySpaceItem16.Text = "EmptySpaceItem16"
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtGewicht
        Me.LayoutControlItem9.CustomizationFormText = "Gewicht"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem9.Text = "Gewicht"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtPulvertyp
        Me.LayoutControlItem10.CustomizationFormText = "Pulvertyp"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem10.Text = "Pulvertyp"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtPulverform
        Me.LayoutControlItem11.CustomizationFormText = "Pulverform"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem11.Text = "Pulverform"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(106, 13)
        '
        'tabEingangsdaten
        '
        Me.tabEingangsdaten.CustomizationFormText = "Überlasserdaten"
        Me.tabEingangsdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8, Me.LayoutControlItem15, Me.EmptySpaceItem19, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem23, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.EmptySpaceItem18, Me.EmptySpaceItem20, Me.LayoutControlItem24, Me.EmptySpaceItem21, Me.LayoutControlItem51, Me.EmptySpaceItem17, Me.LayoutControlItem53, Me.LayoutControlItem12, Me.LayoutControlItem25})
        Me.tabEingangsdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabEingangsdaten.Name = "tabEingangsdaten"
        Me.tabEingangsdaten.Size = New System.Drawing.Size(952, 302)
        Me.tabEingangsdaten.Text = "Eingangsdaten"
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(294, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 302)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.dteEingangsdatum
        Me.LayoutControlItem15.CustomizationFormText = "Eingangsdatum"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem15.Text = "Eingangsdatum"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(597, 0)
        Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 302)
        Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem19.Text = "EmptySpaceItem19"
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cboUeberlasser_Anrede
        Me.LayoutControlItem16.CustomizationFormText = "Anrede"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(304, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem16.Text = "Anrede"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtUeberlasser_Vorname
        Me.LayoutControlItem17.CustomizationFormText = "Name"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(304, 48)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem17.Text = "Vorname"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtUeberlasser_Nachname
        Me.LayoutControlItem18.CustomizationFormText = "Vorname"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(304, 72)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem18.Text = "Nachname"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.dteUeberlasser_Geburtsdatum
        Me.LayoutControlItem23.CustomizationFormText = "Geburtsdatum"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(304, 120)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem23.Text = "Geburtsdatum"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtUeberlasser_Strasse
        Me.LayoutControlItem19.CustomizationFormText = "Straße"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(304, 144)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem19.Text = "Straße"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtUeberlasser_PLZ
        Me.LayoutControlItem20.CustomizationFormText = "PLZ"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(304, 168)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem20.Text = "PLZ"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtUeberlasser_Ort
        Me.LayoutControlItem21.CustomizationFormText = "Stadt"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(304, 192)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem21.Text = "Ort"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtUeberlasser_Land
        Me.LayoutControlItem22.CustomizationFormText = "Land"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(304, 216)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem22.Text = "Land"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 179)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(294, 123)
        Me.EmptySpaceItem18.Text = "EmptySpaceItem18"
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(607, 0)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(0, 289)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 289)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(345, 302)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.Text = "EmptySpaceItem20"
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtEingangsbemerkung
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 124)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(21, 124)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(294, 124)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Eingangsbemerkung"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 31)
        Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 31)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(294, 31)
        Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem21.Text = "EmptySpaceItem21"
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.txtUeberlasser_Geburtsort
        Me.LayoutControlItem51.CustomizationFormText = "Geburtsort"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(304, 96)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem51.Text = "Geburtsort"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(304, 292)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(293, 10)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.Text = "EmptySpaceItem17"
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.cmdEingangsadresse
        Me.LayoutControlItem53.CustomizationFormText = "LayoutControlItem53"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(304, 240)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(293, 26)
        Me.LayoutControlItem53.Text = "LayoutControlItem53"
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextToControlDistance = 0
        Me.LayoutControlItem53.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtUeberlasser_Firma
        Me.LayoutControlItem12.CustomizationFormText = "Firmenname"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(304, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem12.Text = "Firmenname"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.cmdEingangsadresseSpeichern
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(304, 266)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(293, 26)
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'tabZusatzdaten
        '
        Me.tabZusatzdaten.CustomizationFormText = "Zusatzdaten"
        Me.tabZusatzdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem45, Me.LayoutControlItem46, Me.EmptySpaceItem32, Me.EmptySpaceItem31, Me.EmptySpaceItem10, Me.EmptySpaceItem33, Me.EmptySpaceItem23})
        Me.tabZusatzdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabZusatzdaten.Name = "tabZusatzdaten"
        Me.tabZusatzdaten.Size = New System.Drawing.Size(952, 302)
        Me.tabZusatzdaten.Text = "Zusatzdaten"
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.txtErstelltAm
        Me.LayoutControlItem45.CustomizationFormText = "Erstellt am"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem45.Text = "Erstellt am"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.txtGeaendertAm
        Me.LayoutControlItem46.CustomizationFormText = "Geändert am"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem46.Text = "Geändert am"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem32
        '
        Me.EmptySpaceItem32.AllowHotTrack = False
        Me.EmptySpaceItem32.CustomizationFormText = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(607, 0)
        Me.EmptySpaceItem32.MaxSize = New System.Drawing.Size(0, 289)
        Me.EmptySpaceItem32.MinSize = New System.Drawing.Size(10, 289)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(345, 302)
        Me.EmptySpaceItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem32.Text = "EmptySpaceItem32"
        Me.EmptySpaceItem32.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.AllowHotTrack = False
        Me.EmptySpaceItem31.CustomizationFormText = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(294, 0)
        Me.EmptySpaceItem31.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem31.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(10, 302)
        Me.EmptySpaceItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem31.Text = "EmptySpaceItem31"
        Me.EmptySpaceItem31.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 227)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 227)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(294, 254)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.AllowHotTrack = False
        Me.EmptySpaceItem33.CustomizationFormText = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(304, 0)
        Me.EmptySpaceItem33.MaxSize = New System.Drawing.Size(0, 115)
        Me.EmptySpaceItem33.MinSize = New System.Drawing.Size(10, 115)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(293, 302)
        Me.EmptySpaceItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem33.Text = "EmptySpaceItem33"
        Me.EmptySpaceItem33.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.CustomizationFormText = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(597, 0)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(10, 302)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem23.Text = "EmptySpaceItem23"
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabProtokoll
        '
        Me.tabProtokoll.CustomizationFormText = "Protokoll"
        Me.tabProtokoll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.tabProtokoll.Location = New System.Drawing.Point(0, 0)
        Me.tabProtokoll.Name = "tabProtokoll"
        Me.tabProtokoll.Size = New System.Drawing.Size(952, 302)
        Me.tabProtokoll.Text = "Protokoll"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtProtokoll
        Me.LayoutControlItem14.CustomizationFormText = "Protokoll"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(952, 302)
        Me.LayoutControlItem14.Text = "Protokoll"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdSave
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(711, 651)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(138, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(10, 651)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(564, 26)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdNew
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(574, 651)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(10, 293)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(976, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.ddbOptions
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(849, 651)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem50.Text = "LayoutControlItem50"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextToControlDistance = 0
        Me.LayoutControlItem50.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(310, 124)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(319, 33)
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'psPrinting
        '
        Me.psPrinting.Links.AddRange(New Object() {Me.PrintLinkWaffenbuch})
        '
        'PrintLinkWaffenbuch
        '
        Me.PrintLinkWaffenbuch.Component = Me.GridControl
        Me.PrintLinkWaffenbuch.Landscape = True
        Me.PrintLinkWaffenbuch.Margins = New System.Drawing.Printing.Margins(15, 15, 15, 15)
        Me.PrintLinkWaffenbuch.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintLinkWaffenbuch.PrintingSystemBase = Me.psPrinting
        '
        'frmPulverbuch20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 707)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPulverbuch20"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pulverbuch 2.0 - CALRADOR IxsaTor Basic"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.txtErwerber_Firma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection_016x016, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Firma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPulverform.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPulvertyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGewicht.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHerstellungsjahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Geburtsort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Geburtsort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ppmOptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_EWB_Nummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGeaendertAm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErstelltAm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_Ausstellungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_Ausstellungsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_EWB_LfdNr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_EWB_Ausstellungsbehoerde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_GueltigBis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_GueltigBis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_GueltigVon.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_GueltigVon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_EWB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Land.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Ort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_PLZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Strasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_Geburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_Geburtsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Nachname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Vorname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboErwerber_Anrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAusgangsbemerkung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAusgangsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAusgangsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEingangsbemerkung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUeberlasser_Geburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUeberlasser_Geburtsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Land.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Ort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_PLZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Strasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Nachname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Vorname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUeberlasser_Anrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEingangsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEingangsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProtokoll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPulvercode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPulverbezeichnung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLfdNr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueBuch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedGroupPulverbuch20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAusgangsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPulverdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabEingangsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabZusatzdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabProtokoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.psPrinting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
