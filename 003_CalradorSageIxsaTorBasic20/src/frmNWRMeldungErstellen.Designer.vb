<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNWRMeldungErstellen
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNWRMeldungErstellen))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboVerbauteWT = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cboNWRArt = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDatum = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.grpAllgemeineDaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDatum = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNWRArt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciVerbauteWT = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboNWRGrund = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lciGrundEntfallAnzeigepflicht = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboVerbauteWT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNWRArt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpAllgemeineDaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNWRArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVerbauteWT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNWRGrund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrundEntfallAnzeigepflicht, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cboNWRGrund)
        Me.LayoutControl1.Controls.Add(Me.cboVerbauteWT)
        Me.LayoutControl1.Controls.Add(Me.cmdSave)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.cboNWRArt)
        Me.LayoutControl1.Controls.Add(Me.txtDatum)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1193, 179, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(529, 208)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboVerbauteWT
        '
        Me.cboVerbauteWT.Location = New System.Drawing.Point(205, 128)
        Me.cboVerbauteWT.Name = "cboVerbauteWT"
        Me.cboVerbauteWT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboVerbauteWT.Size = New System.Drawing.Size(289, 20)
        Me.cboVerbauteWT.StyleController = Me.LayoutControl1
        Me.cboVerbauteWT.TabIndex = 14
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(22, 164)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(236, 22)
        Me.cmdSave.StyleController = Me.LayoutControl1
        Me.cmdSave.TabIndex = 13
        Me.cmdSave.Text = "Speichern"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(262, 164)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(244, 22)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "Abbrechen"
        '
        'cboNWRArt
        '
        Me.cboNWRArt.Location = New System.Drawing.Point(205, 80)
        Me.cboNWRArt.Name = "cboNWRArt"
        Me.cboNWRArt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboNWRArt.Size = New System.Drawing.Size(289, 20)
        Me.cboNWRArt.StyleController = Me.LayoutControl1
        Me.cboNWRArt.TabIndex = 7
        '
        'txtDatum
        '
        Me.txtDatum.EditValue = Nothing
        Me.txtDatum.Location = New System.Drawing.Point(205, 56)
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDatum.Properties.Mask.EditMask = ""
        Me.txtDatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtDatum.Size = New System.Drawing.Size(289, 20)
        Me.txtDatum.StyleController = Me.LayoutControl1
        Me.txtDatum.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.grpAllgemeineDaten, Me.EmptySpaceItem5, Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(529, 208)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(10, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(488, 11)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(488, 11)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(488, 11)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 178)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(498, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(11, 178)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'grpAllgemeineDaten
        '
        Me.grpAllgemeineDaten.CustomizationFormText = "AllgemeineDaten"
        Me.grpAllgemeineDaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDatum, Me.lciNWRArt, Me.lciVerbauteWT, Me.lciGrundEntfallAnzeigepflicht})
        Me.grpAllgemeineDaten.Location = New System.Drawing.Point(10, 11)
        Me.grpAllgemeineDaten.Name = "grpAllgemeineDaten"
        Me.grpAllgemeineDaten.Size = New System.Drawing.Size(488, 141)
        Me.grpAllgemeineDaten.Text = "AllgemeineDaten"
        '
        'lciDatum
        '
        Me.lciDatum.Control = Me.txtDatum
        Me.lciDatum.CustomizationFormText = "Datum des Erwerbs"
        Me.lciDatum.Location = New System.Drawing.Point(0, 0)
        Me.lciDatum.Name = "lciDatum"
        Me.lciDatum.Size = New System.Drawing.Size(464, 24)
        Me.lciDatum.Text = "Datum der Meldung"
        Me.lciDatum.TextSize = New System.Drawing.Size(168, 13)
        '
        'lciNWRArt
        '
        Me.lciNWRArt.Control = Me.cboNWRArt
        Me.lciNWRArt.CustomizationFormText = "Art des Erwerbs"
        Me.lciNWRArt.Location = New System.Drawing.Point(0, 24)
        Me.lciNWRArt.Name = "lciNWRArt"
        Me.lciNWRArt.Size = New System.Drawing.Size(464, 24)
        Me.lciNWRArt.Text = "Art der Meldung"
        Me.lciNWRArt.TextSize = New System.Drawing.Size(168, 13)
        Me.lciNWRArt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciVerbauteWT
        '
        Me.lciVerbauteWT.Control = Me.cboVerbauteWT
        Me.lciVerbauteWT.CustomizationFormText = "Verbaute Waffenteile"
        Me.lciVerbauteWT.Location = New System.Drawing.Point(0, 72)
        Me.lciVerbauteWT.Name = "lciVerbauteWT"
        Me.lciVerbauteWT.Size = New System.Drawing.Size(464, 24)
        Me.lciVerbauteWT.Text = "Verbaute Waffenteile"
        Me.lciVerbauteWT.TextSize = New System.Drawing.Size(168, 13)
        Me.lciVerbauteWT.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 178)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(509, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdCancel
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(250, 152)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(248, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdSave
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 152)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'cboNWRGrund
        '
        Me.cboNWRGrund.Location = New System.Drawing.Point(205, 104)
        Me.cboNWRGrund.Name = "cboNWRGrund"
        Me.cboNWRGrund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboNWRGrund.Size = New System.Drawing.Size(289, 20)
        Me.cboNWRGrund.StyleController = Me.LayoutControl1
        Me.cboNWRGrund.TabIndex = 15
        Me.cboNWRGrund.ToolTip = "Nur für Erwerbsart 2 / Überlassungsart 10"
        '
        'lciGrundEntfallAnzeigepflicht
        '
        Me.lciGrundEntfallAnzeigepflicht.Control = Me.cboNWRGrund
        Me.lciGrundEntfallAnzeigepflicht.Location = New System.Drawing.Point(0, 48)
        Me.lciGrundEntfallAnzeigepflicht.Name = "lciGrundEntfallAnzeigepflicht"
        Me.lciGrundEntfallAnzeigepflicht.Size = New System.Drawing.Size(464, 24)
        Me.lciGrundEntfallAnzeigepflicht.Text = "Grund für Entfall der Anzeigepflicht"
        Me.lciGrundEntfallAnzeigepflicht.TextSize = New System.Drawing.Size(168, 13)
        Me.lciGrundEntfallAnzeigepflicht.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'frmNWRMeldungErstellen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 208)
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("frmNWRMeldungErstellen.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNWRMeldungErstellen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Meldung Erstellen"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboVerbauteWT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNWRArt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpAllgemeineDaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNWRArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVerbauteWT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNWRGrund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrundEntfallAnzeigepflicht, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cboNWRArt As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grpAllgemeineDaten As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciDatum As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciNWRArt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtDatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboVerbauteWT As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents lciVerbauteWT As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboNWRGrund As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciGrundEntfallAnzeigepflicht As DevExpress.XtraLayout.LayoutControlItem
End Class
