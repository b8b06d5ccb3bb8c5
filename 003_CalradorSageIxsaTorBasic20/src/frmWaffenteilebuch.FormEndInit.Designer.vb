Partial Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWaffenteilebuch))
        Me.LayoutControlItem88.TextVisible = False
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 698)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(943, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 698)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.CustomizationFormText = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(185, 662)
        Me.EmptySpaceItem26.MaxSize = New System.Drawing.Size(0, 26)
        Me.EmptySpaceItem26.MinSize = New System.Drawing.Size(104, 26)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(346, 26)
        Me.EmptySpaceItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.Control = Me.cmdNeu
        Me.LayoutControlItem60.CustomizationFormText = "LayoutControlItem60"
        Me.LayoutControlItem60.Location = New System.Drawing.Point(531, 662)
        Me.LayoutControlItem60.Name = "LayoutControlItem60"
        Me.LayoutControlItem60.Size = New System.Drawing.Size(170, 26)
        Me.LayoutControlItem60.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem60.TextVisible = False
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(921, 662)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(22, 36)
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(839, 638)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.lciInfo.Control = Me.LabelControl5
        Me.lciInfo.CustomizationFormText = "lciInfo"
        Me.lciInfo.Location = New System.Drawing.Point(254, 638)
        Me.lciInfo.Name = "lciInfo"
        Me.lciInfo.Size = New System.Drawing.Size(585, 24)
        Me.lciInfo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciInfo.TextVisible = False
        Me.EmptySpaceItem36.AllowHotTrack = False
        Me.EmptySpaceItem36.CustomizationFormText = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Location = New System.Drawing.Point(10, 638)
        Me.EmptySpaceItem36.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem36.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem36.Name = "EmptySpaceItem36"
        Me.EmptySpaceItem36.Size = New System.Drawing.Size(244, 24)
        Me.EmptySpaceItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem35.AllowHotTrack = False
        Me.EmptySpaceItem35.CustomizationFormText = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(10, 688)
        Me.EmptySpaceItem35.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem35.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(911, 10)
        Me.EmptySpaceItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem81.Control = Me.cmdNWRMeldeCenter
        Me.LayoutControlItem81.CustomizationFormText = "LayoutControlItem81"
        Me.LayoutControlItem81.Location = New System.Drawing.Point(10, 662)
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem81.Size = New System.Drawing.Size(175, 26)
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem81.TextVisible = False
        Me.LayoutControlItem61.Control = Me.cmdSpeichern
        Me.LayoutControlItem61.CustomizationFormText = "LayoutControlItem61"
        Me.LayoutControlItem61.Location = New System.Drawing.Point(701, 662)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(114, 26)
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem61.TextVisible = False
        Me.LayoutControlItem93.Control = Me.ddbOptions
        Me.LayoutControlItem93.CustomizationFormText = "LayoutControlItem93"
        Me.LayoutControlItem93.Location = New System.Drawing.Point(815, 662)
        Me.LayoutControlItem93.Name = "LayoutControlItem93"
        Me.LayoutControlItem93.Size = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem93.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem93.TextVisible = False
        Me.LayoutControlItem1.Control = Me.GridControlWTBuch
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 37)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(933, 204)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        Me.LayoutControlItem99.Control = Me.lueBuch
        Me.LayoutControlItem99.Location = New System.Drawing.Point(10, 13)
        Me.LayoutControlItem99.Name = "LayoutControlItem99"
        Me.LayoutControlItem99.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem99.Text = "Waffenteilebuch"
        Me.LayoutControlItem99.TextSize = New System.Drawing.Size(146, 13)
        Me.EmptySpaceItem37.AllowHotTrack = False
        Me.EmptySpaceItem37.Location = New System.Drawing.Point(329, 13)
        Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
        Me.EmptySpaceItem37.Size = New System.Drawing.Size(614, 24)
        Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
        '
        'EvbevioWaHaMunitionsbuchTableAdapter1
        '
        Me.EvbevioWaHaMunitionsbuchTableAdapter1.ClearBeforeFill = True
        '
        'EvbevioWaHaMunitionsbuchTableAdapter2
        '
        Me.EvbevioWaHaMunitionsbuchTableAdapter2.ClearBeforeFill = True
        '
        'LayoutControlItem103
        '
        Me.LayoutControlItem103.CustomizationFormText = "Importjahr"
        Me.LayoutControlItem103.Location = New System.Drawing.Point(400, 288)
        Me.LayoutControlItem103.Name = "LayoutControlItem103"
        Me.LayoutControlItem103.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem103.Text = "Importjahr"
        Me.LayoutControlItem103.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem104
        '
        Me.LayoutControlItem104.CustomizationFormText = "Herstellungsjahr"
        Me.LayoutControlItem104.Location = New System.Drawing.Point(400, 312)
        Me.LayoutControlItem104.Name = "LayoutControlItem104"
        Me.LayoutControlItem104.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem104.Text = "Herstellungsjahr"
        Me.LayoutControlItem104.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem106
        '
        Me.LayoutControlItem106.CustomizationFormText = "NWR StaatCode"
        Me.LayoutControlItem106.Location = New System.Drawing.Point(298, 264)
        Me.LayoutControlItem106.Name = "LayoutControlItem106"
        Me.LayoutControlItem106.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItem106.Text = "NWR StaatCode"
        Me.LayoutControlItem106.TextSize = New System.Drawing.Size(146, 13)
        '
        'cmdDatenKorrektur
        '
        Me.cmdDatenKorrektur.Location = New System.Drawing.Point(449, 383)
        Me.cmdDatenKorrektur.Name = "cmdDatenKorrektur"
        Me.cmdDatenKorrektur.Size = New System.Drawing.Size(221, 22)
        Me.cmdDatenKorrektur.StyleController = Me.LayoutControl1
        Me.cmdDatenKorrektur.TabIndex = 175
        Me.cmdDatenKorrektur.Text = "Daten Korrigieren"
        '
        'LayoutControlItem105
        '
        Me.LayoutControlItem105.Control = Me.cmdDatenKorrektur
        Me.LayoutControlItem105.Location = New System.Drawing.Point(415, 85)
        Me.LayoutControlItem105.Name = "LayoutControlItem105"
        Me.LayoutControlItem105.Size = New System.Drawing.Size(225, 26)
        Me.LayoutControlItem105.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem105.TextVisible = False
        '
        'frmWaffenteilebuch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(973, 718)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("frmWaffenteilebuch.IconOptions.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmWaffenteilebuch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Waffenteilebuch - CALRADOR Ixsator Basic"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtMeldebehoerde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection_016x016, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueBuch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueErwerber_NWRStaatCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUeberlasser_NWRStaatCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRHstJahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRImportJahr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ppmOptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlWaffenteile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWaffenteile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUeberlasser_NWRInBesitz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentypkategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentypAnlage1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentypFeingliederung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentechnischeAusfuehrung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRHerstellerbezeichnung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRWesentlichesWaffenteil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProtokoll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGeaendertAm.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGeaendertAm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErstelltAm.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErstelltAm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_NWRErlaubnisID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_NWRPersonID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_GueltigBis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_GueltigBis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_GueltigVon.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_GueltigVon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_Ausstellungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_EWB_Ausstellungsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_EWB_Ausstellungsbehoerde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_EWB_LfdNr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_EWB_Nummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_EWB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Land.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Ort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_PLZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Postfach.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Strasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_Geburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteErwerber_Geburtsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Geburtsort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Nachname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Vorname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErwerber_Firma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboErwerber_Anrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAusgangsbemerkung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAusgangsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAusgangsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_NWRErlaubnisID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_NWRPersonID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Land.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Ort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_PLZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Postfach.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Strasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUeberlasser_Geburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUeberlasser_Geburtsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Geburtsort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Vorname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Nachname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUeberlasser_Firma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUeberlasser_Anrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEingangsbemerkung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEingangsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEingangsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRModellbezeichnung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRHerstellerbezeichnungText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRWaffenteilID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBemerkung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeriennummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBezeichnung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlWTBuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWTBuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedGroupWTBuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabNWRMeldung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabWaffenteiledaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabEingangsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAusgangsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabProtokoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabUnterWT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem105, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
