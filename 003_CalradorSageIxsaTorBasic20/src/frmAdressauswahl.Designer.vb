<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdressauswahl
    Inherits DevExpress.XtraEditors.XtraForm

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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdressauswahl))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdAbort = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAnrede = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFirmenname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNachname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVorname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStrasse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPostfach = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPLZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOrt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTelefon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTelefax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMobilfunk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGeburtsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGeburtsort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNWRPersonID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNWRErlaubnisID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomizationMenu = False
        Me.LayoutControl.Controls.Add(Me.cmdAbort)
        Me.LayoutControl.Controls.Add(Me.cmdOK)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(1016, 693)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'cmdAbort
        '
        Me.cmdAbort.Image = My.Resources.Resources.Cancel_016x016
        Me.cmdAbort.Location = New System.Drawing.Point(510, 649)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(484, 22)
        Me.cmdAbort.StyleController = Me.LayoutControl
        Me.cmdAbort.TabIndex = 3
        Me.cmdAbort.Text = "Abbrechen"
        '
        'cmdOK
        '
        Me.cmdOK.Image = My.Resources.Resources.OK_016x016
        Me.cmdOK.Location = New System.Drawing.Point(22, 649)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(484, 22)
        Me.cmdOK.StyleController = Me.LayoutControl
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Übernehmen"
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(22, 38)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(972, 597)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcID, Me.gcAnrede, Me.gcFirmenname, Me.gcNachname, Me.gcVorname, Me.gcStrasse, Me.gcPostfach, Me.gcPLZ, Me.gcOrt, Me.gcLand, Me.gcTelefon, Me.gcTelefax, Me.gcMobilfunk, Me.gcEmail, Me.gcGeburtsdatum, Me.gcGeburtsort, Me.gcNWRPersonID, Me.gcNWRErlaubnisID})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.NewItemRowText = "- Hier klicken, um einen neuen Datensatz zu erfassen! -"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcNachname, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcVorname, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gcID
        '
        Me.gcID.Caption = "ID"
        Me.gcID.FieldName = "ID"
        Me.gcID.Name = "gcID"
        '
        'gcAnrede
        '
        Me.gcAnrede.Caption = "Anrede"
        Me.gcAnrede.FieldName = "Anrede"
        Me.gcAnrede.Name = "gcAnrede"
        Me.gcAnrede.Visible = True
        Me.gcAnrede.VisibleIndex = 0
        Me.gcAnrede.Width = 65
        '
        'gcFirmenname
        '
        Me.gcFirmenname.Caption = "Firmenname"
        Me.gcFirmenname.FieldName = "Firmenname"
        Me.gcFirmenname.Name = "gcFirmenname"
        Me.gcFirmenname.Visible = True
        Me.gcFirmenname.VisibleIndex = 1
        Me.gcFirmenname.Width = 213
        '
        'gcNachname
        '
        Me.gcNachname.Caption = "Nachname"
        Me.gcNachname.FieldName = "Nachname"
        Me.gcNachname.Name = "gcNachname"
        Me.gcNachname.Visible = True
        Me.gcNachname.VisibleIndex = 2
        Me.gcNachname.Width = 150
        '
        'gcVorname
        '
        Me.gcVorname.Caption = "Vorname"
        Me.gcVorname.FieldName = "Vorname"
        Me.gcVorname.Name = "gcVorname"
        Me.gcVorname.Visible = True
        Me.gcVorname.VisibleIndex = 3
        Me.gcVorname.Width = 150
        '
        'gcStrasse
        '
        Me.gcStrasse.Caption = "Strasse"
        Me.gcStrasse.FieldName = "Strasse"
        Me.gcStrasse.Name = "gcStrasse"
        Me.gcStrasse.Visible = True
        Me.gcStrasse.VisibleIndex = 4
        Me.gcStrasse.Width = 150
        '
        'gcPostfach
        '
        Me.gcPostfach.Caption = "Postfach"
        Me.gcPostfach.FieldName = "Postfach"
        Me.gcPostfach.Name = "gcPostfach"
        Me.gcPostfach.Visible = True
        Me.gcPostfach.VisibleIndex = 5
        '
        'gcPLZ
        '
        Me.gcPLZ.Caption = "PLZ"
        Me.gcPLZ.FieldName = "PLZ"
        Me.gcPLZ.Name = "gcPLZ"
        Me.gcPLZ.Visible = True
        Me.gcPLZ.VisibleIndex = 6
        Me.gcPLZ.Width = 50
        '
        'gcOrt
        '
        Me.gcOrt.Caption = "Ort"
        Me.gcOrt.FieldName = "Ort"
        Me.gcOrt.Name = "gcOrt"
        Me.gcOrt.Visible = True
        Me.gcOrt.VisibleIndex = 7
        Me.gcOrt.Width = 150
        '
        'gcLand
        '
        Me.gcLand.Caption = "Land"
        Me.gcLand.FieldName = "Land"
        Me.gcLand.Name = "gcLand"
        Me.gcLand.Visible = True
        Me.gcLand.VisibleIndex = 8
        Me.gcLand.Width = 80
        '
        'gcTelefon
        '
        Me.gcTelefon.Caption = "Telefon"
        Me.gcTelefon.FieldName = "Telefon"
        Me.gcTelefon.Name = "gcTelefon"
        Me.gcTelefon.Visible = True
        Me.gcTelefon.VisibleIndex = 9
        Me.gcTelefon.Width = 110
        '
        'gcTelefax
        '
        Me.gcTelefax.Caption = "Fax"
        Me.gcTelefax.FieldName = "Telefax"
        Me.gcTelefax.Name = "gcTelefax"
        Me.gcTelefax.Visible = True
        Me.gcTelefax.VisibleIndex = 10
        Me.gcTelefax.Width = 110
        '
        'gcMobilfunk
        '
        Me.gcMobilfunk.Caption = "Mobilfunk"
        Me.gcMobilfunk.FieldName = "Mobilfunk"
        Me.gcMobilfunk.Name = "gcMobilfunk"
        Me.gcMobilfunk.Visible = True
        Me.gcMobilfunk.VisibleIndex = 11
        Me.gcMobilfunk.Width = 110
        '
        'gcEmail
        '
        Me.gcEmail.Caption = "E-Mail"
        Me.gcEmail.FieldName = "Email"
        Me.gcEmail.Name = "gcEmail"
        Me.gcEmail.Visible = True
        Me.gcEmail.VisibleIndex = 12
        Me.gcEmail.Width = 150
        '
        'gcGeburtsdatum
        '
        Me.gcGeburtsdatum.Caption = "Geburtsdatum"
        Me.gcGeburtsdatum.FieldName = "Geburtsdatum"
        Me.gcGeburtsdatum.Name = "gcGeburtsdatum"
        Me.gcGeburtsdatum.Visible = True
        Me.gcGeburtsdatum.VisibleIndex = 13
        Me.gcGeburtsdatum.Width = 100
        '
        'gcGeburtsort
        '
        Me.gcGeburtsort.Caption = "Geburtsort"
        Me.gcGeburtsort.FieldName = "Geburtsort"
        Me.gcGeburtsort.Name = "gcGeburtsort"
        Me.gcGeburtsort.Visible = True
        Me.gcGeburtsort.VisibleIndex = 14
        Me.gcGeburtsort.Width = 150
        '
        'gcNWRPersonID
        '
        Me.gcNWRPersonID.Caption = "NWR Personen-Id"
        Me.gcNWRPersonID.FieldName = "NWRPersonID"
        Me.gcNWRPersonID.Name = "gcNWRPersonID"
        Me.gcNWRPersonID.Visible = True
        Me.gcNWRPersonID.VisibleIndex = 15
        '
        'gcNWRErlaubnisID
        '
        Me.gcNWRErlaubnisID.Caption = "NWR Erlaubnis-Id"
        Me.gcNWRErlaubnisID.FieldName = "NWRErlaubnisID"
        Me.gcNWRErlaubnisID.Name = "gcNWRErlaubnisID"
        Me.gcNWRErlaubnisID.Visible = True
        Me.gcNWRErlaubnisID.VisibleIndex = 16
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem5, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1016, 693)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(986, 10)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 653)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 10)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 653)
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
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(10, 627)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(976, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 663)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(996, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl
        Me.LayoutControlItem1.CustomizationFormText = "Behördenstamm"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(976, 617)
        Me.LayoutControlItem1.Text = "Adressstamm"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 637)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(488, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdAbort
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(498, 637)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(488, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'frmAdressauswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 693)
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdressauswahl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adressauswahl - CALRADOR IxsaTor Basic"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdAbort As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcStrasse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPLZ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcOrt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTelefon As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAnrede As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNachname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcVorname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcLand As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTelefax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMobilfunk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcGeburtsdatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcGeburtsort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFirmenname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNWRPersonID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNWRErlaubnisID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPostfach As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcID As DevExpress.XtraGrid.Columns.GridColumn
End Class
