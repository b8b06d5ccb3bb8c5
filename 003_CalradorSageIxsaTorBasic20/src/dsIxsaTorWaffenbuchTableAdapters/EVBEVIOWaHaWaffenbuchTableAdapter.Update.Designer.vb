Namespace dsIxsaTorWaffenbuchTableAdapters
    
    Partial Public Class EVBEVIOWaHaWaffenbuchTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Buch As String, ByVal LfdNr As Integer, ByVal Waffenbezeichnung As String, ByVal Waffennummer As String, ByVal Waffenart As String, ByVal Waffenhersteller As String, ByVal Waffenfabrikat As String, ByVal Waffenkaliber As String, ByVal Zustand As String, ByVal Waffenzusaetze As String, ByVal Waffenbemerkung As String, ByVal Eingangsdatum As Global.System.Nullable(Of Date), ByVal Eingangsbemerkung As String, ByVal Ausgangsdatum As Global.System.Nullable(Of Date), ByVal Ausgangsbemerkung As String, ByVal Ueberlasser_Anrede As String, ByVal Ueberlasser_Nachname As String, ByVal Ueberlasser_Vorname As String, ByVal Ueberlasser_Geburtsdatum As Global.System.Nullable(Of Date), ByVal Expr1 As Date, ByVal Ueberlasser_Strasse As String, ByVal Ueberlasser_PLZ As String, ByVal Ueberlasser_Ort As String, ByVal Ueberlasser_Land As String, ByVal Ueberlasser_EWB As String, ByVal Ueberlasser_EWB_Nummer As String, ByVal Ueberlasser_EWB_GueltigVon As Global.System.Nullable(Of Date), ByVal Ueberlasser_EWB_GueltigBis As Global.System.Nullable(Of Date), ByVal Ueberlasser_EWB_Ausstellungsbehoerde As String, ByVal Ueberlasser_EWB_Ausstellungsdatum As Global.System.Nullable(Of Date), ByVal Ueberlasser_EWB_LfdNr As String, ByVal Erwerber_Anrede As String, ByVal Erwerber_Nachname As String, ByVal Erwerber_Vorname As String, ByVal Erwerber_Geburtsdatum As Global.System.Nullable(Of Date), ByVal Erwerber_Geburtsort As String, ByVal Erwerber_Strasse As String, ByVal Erwerber_PLZ As String, ByVal Erwerber_Ort As String, ByVal Erwerber_Land As String, ByVal Erwerber_EWB As String, ByVal Erwerber_EWB_Nummer As String, ByVal Erwerber_EWB_GueltigVon As Global.System.Nullable(Of Date), ByVal Erwerber_EWB_GueltigBis As Global.System.Nullable(Of Date), ByVal Erwerber_EWB_Ausstellungsbehoerde As String, ByVal Erwerber_EWB_Ausstellungsdatum As Global.System.Nullable(Of Date), ByVal Erwerber_EWB_LfdNr As String, ByVal Beschossen As Global.System.Nullable(Of Boolean), ByVal Beschussamt As String, ByVal Beschussdatum As Global.System.Nullable(Of Date), ByVal Meldebehoerde As String, ByVal ErstelltAm As Global.System.Nullable(Of Date), ByVal GeaendertAm As Global.System.Nullable(Of Date), ByVal Protokoll As String, ByVal Memo As String, ByVal Kategorie As String, ByVal Pulvertyp As String, ByVal Pulverform As String, ByVal DifferenzbestKz As Global.System.Nullable(Of Boolean), ByVal Ueberlasser_Firma As String, ByVal Erwerber_Firma As String, ByVal Ueberlasser_Geburtsort As String, ByVal Ueberlasser_NWRPersonID As String, ByVal Ueberlasser_NWRErlaubnisID As String, ByVal Erwerber_NWRPersonID As String, ByVal Erwerber_NWRErlaubnisID As String, ByVal NWRWaffeID As String, ByVal Ueberlasser_NWRStaat As String, ByVal Ueberlasser_Postfach As String, ByVal Erwerber_Postfach As String, ByVal Erwerber_NWRStaat As String, ByVal NWRHerstellerbezeichnung As String, ByVal NWRHerstellerbezeichnungText As String, ByVal NWRKaliber1 As String, ByVal NWRKaliber2 As String, ByVal NWRKaliber3 As String, ByVal NWRKaliber4 As String, ByVal NWRModellbezeichnung As String, ByVal NWRwaffentechnischeAusfuehrung As String, ByVal NWRwaffenkategorie As String, ByVal NWRwaffentypAnlage1 As String, ByVal NWRwaffentypFeingliederung As String, ByVal Original_Buch As String, ByVal Original_LfdNr As Integer, ByVal Original_Waffenbezeichnung As String, ByVal Original_Waffennummer As String, ByVal Original_Waffenart As String, ByVal Original_Waffenhersteller As String, ByVal Original_Waffenfabrikat As String, ByVal Original_Waffenkaliber As String, ByVal Original_Zustand As String, ByVal Original_Eingangsdatum As Global.System.Nullable(Of Date), ByVal Original_Ausgangsdatum As Global.System.Nullable(Of Date), ByVal Original_Ueberlasser_Anrede As String, ByVal Original_Ueberlasser_Nachname As String, ByVal Original_Ueberlasser_Vorname As String, ByVal Original_Ueberlasser_Geburtsdatum As Global.System.Nullable(Of Date), ByVal Original_Expr1 As Date, ByVal Original_Ueberlasser_Strasse As String, ByVal Original_Ueberlasser_PLZ As String, ByVal Original_Ueberlasser_Ort As String, ByVal Original_Ueberlasser_Land As String, ByVal Original_Ueberlasser_EWB As String, ByVal Original_Ueberlasser_EWB_Nummer As String, ByVal Original_Ueberlasser_EWB_GueltigVon As Global.System.Nullable(Of Date), ByVal Original_Ueberlasser_EWB_GueltigBis As Global.System.Nullable(Of Date), ByVal Original_Ueberlasser_EWB_Ausstellungsbehoerde As String, ByVal Original_Ueberlasser_EWB_Ausstellungsdatum As Global.System.Nullable(Of Date), ByVal Original_Ueberlasser_EWB_LfdNr As String, ByVal Original_Erwerber_Anrede As String, ByVal Original_Erwerber_Nachname As String, ByVal Original_Erwerber_Vorname As String, ByVal Original_Erwerber_Geburtsdatum As Global.System.Nullable(Of Date), ByVal Original_Erwerber_Geburtsort As String, ByVal Original_Erwerber_Strasse As String, ByVal Original_Erwerber_PLZ As String, ByVal Original_Erwerber_Ort As String, ByVal Original_Erwerber_Land As String, ByVal Original_Erwerber_EWB As String, ByVal Original_Erwerber_EWB_Nummer As String, ByVal Original_Erwerber_EWB_GueltigVon As Global.System.Nullable(Of Date), ByVal Original_Erwerber_EWB_GueltigBis As Global.System.Nullable(Of Date), ByVal Original_Erwerber_EWB_Ausstellungsbehoerde As String, ByVal Original_Erwerber_EWB_Ausstellungsdatum As Global.System.Nullable(Of Date), ByVal Original_Erwerber_EWB_LfdNr As String, ByVal Original_Beschossen As Global.System.Nullable(Of Boolean), ByVal Original_Beschussamt As String, ByVal Original_Beschussdatum As Global.System.Nullable(Of Date), ByVal Original_ErstelltAm As Global.System.Nullable(Of Date), ByVal Original_GeaendertAm As Global.System.Nullable(Of Date), ByVal Original_Kategorie As String, ByVal Original_Pulvertyp As String, ByVal Original_Pulverform As String, ByVal Original_DifferenzbestKz As Global.System.Nullable(Of Boolean), ByVal Original_Ueberlasser_Firma As String, ByVal Original_Erwerber_Firma As String, ByVal Original_Ueberlasser_Geburtsort As String, ByVal Original_Ueberlasser_NWRPersonID As String, ByVal Original_Ueberlasser_NWRErlaubnisID As String, ByVal Original_Erwerber_NWRPersonID As String, ByVal Original_Erwerber_NWRErlaubnisID As String, ByVal Original_NWRWaffeID As String, ByVal Original_Ueberlasser_NWRStaat As String, ByVal Original_Ueberlasser_Postfach As String, ByVal Original_Erwerber_Postfach As String, ByVal Original_Erwerber_NWRStaat As String, ByVal Original_NWRHerstellerbezeichnung As String, ByVal Original_NWRHerstellerbezeichnungText As String, ByVal Original_NWRKaliber1 As String, ByVal Original_NWRKaliber2 As String, ByVal Original_NWRKaliber3 As String, ByVal Original_NWRKaliber4 As String, ByVal Original_NWRModellbezeichnung As String, ByVal Original_NWRwaffentechnischeAusfuehrung As String, ByVal Original_NWRwaffenkategorie As String, ByVal Original_NWRwaffentypAnlage1 As String, ByVal Original_NWRwaffentypFeingliederung As String) As Integer
            If (Buch Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Buch")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Buch,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(LfdNr,Integer)
            If (Waffenbezeichnung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Waffenbezeichnung,String)
            End If
            If (Waffennummer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(Waffennummer,String)
            End If
            If (Waffenart Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(Waffenart,String)
            End If
            If (Waffenhersteller Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Waffenhersteller,String)
            End If
            If (Waffenfabrikat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Waffenfabrikat,String)
            End If
            If (Waffenkaliber Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Waffenkaliber,String)
            End If
            If (Zustand Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Zustand,String)
            End If
            If (Waffenzusaetze Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Waffenzusaetze,String)
            End If
            If (Waffenbemerkung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Waffenbemerkung,String)
            End If
            If (Eingangsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Eingangsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Eingangsbemerkung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Eingangsbemerkung,String)
            End If
            If (Ausgangsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Ausgangsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Ausgangsbemerkung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Ausgangsbemerkung,String)
            End If
            If (Ueberlasser_Anrede Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Ueberlasser_Anrede,String)
            End If
            If (Ueberlasser_Nachname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Ueberlasser_Nachname,String)
            End If
            If (Ueberlasser_Vorname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Ueberlasser_Vorname,String)
            End If
            If (Ueberlasser_Geburtsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Ueberlasser_Geburtsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Expr1,Date)
            If (Ueberlasser_Strasse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Ueberlasser_Strasse,String)
            End If
            If (Ueberlasser_PLZ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Ueberlasser_PLZ,String)
            End If
            If (Ueberlasser_Ort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Ueberlasser_Ort,String)
            End If
            If (Ueberlasser_Land Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Ueberlasser_Land,String)
            End If
            If (Ueberlasser_EWB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Ueberlasser_EWB,String)
            End If
            If (Ueberlasser_EWB_Nummer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Ueberlasser_EWB_Nummer,String)
            End If
            If (Ueberlasser_EWB_GueltigVon.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Ueberlasser_EWB_GueltigVon.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_GueltigBis.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Ueberlasser_EWB_GueltigBis.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_Ausstellungsbehoerde Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Ueberlasser_EWB_Ausstellungsbehoerde,String)
            End If
            If (Ueberlasser_EWB_Ausstellungsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Ueberlasser_EWB_Ausstellungsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_LfdNr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Ueberlasser_EWB_LfdNr,String)
            End If
            If (Erwerber_Anrede Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Erwerber_Anrede,String)
            End If
            If (Erwerber_Nachname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Erwerber_Nachname,String)
            End If
            If (Erwerber_Vorname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Erwerber_Vorname,String)
            End If
            If (Erwerber_Geburtsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Erwerber_Geburtsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_Geburtsort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Erwerber_Geburtsort,String)
            End If
            If (Erwerber_Strasse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Erwerber_Strasse,String)
            End If
            If (Erwerber_PLZ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Erwerber_PLZ,String)
            End If
            If (Erwerber_Ort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Erwerber_Ort,String)
            End If
            If (Erwerber_Land Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Erwerber_Land,String)
            End If
            If (Erwerber_EWB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Erwerber_EWB,String)
            End If
            If (Erwerber_EWB_Nummer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Erwerber_EWB_Nummer,String)
            End If
            If (Erwerber_EWB_GueltigVon.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Erwerber_EWB_GueltigVon.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_GueltigBis.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Erwerber_EWB_GueltigBis.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_Ausstellungsbehoerde Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Erwerber_EWB_Ausstellungsbehoerde,String)
            End If
            If (Erwerber_EWB_Ausstellungsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Erwerber_EWB_Ausstellungsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_LfdNr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Erwerber_EWB_LfdNr,String)
            End If
            If (Beschossen.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Beschossen.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Beschussamt Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Beschussamt,String)
            End If
            If (Beschussdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(Beschussdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Meldebehoerde Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Meldebehoerde,String)
            End If
            If (ErstelltAm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(ErstelltAm.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (GeaendertAm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(GeaendertAm.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Protokoll Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(Protokoll,String)
            End If
            If (Memo Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Memo,String)
            End If
            If (Kategorie Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(Kategorie,String)
            End If
            If (Pulvertyp Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Pulvertyp,String)
            End If
            If (Pulverform Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(Pulverform,String)
            End If
            If (DifferenzbestKz.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(DifferenzbestKz.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_Firma Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(Ueberlasser_Firma,String)
            End If
            If (Erwerber_Firma Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Erwerber_Firma,String)
            End If
            If (Ueberlasser_Geburtsort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(Ueberlasser_Geburtsort,String)
            End If
            If (Ueberlasser_NWRPersonID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Ueberlasser_NWRPersonID,String)
            End If
            If (Ueberlasser_NWRErlaubnisID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(Ueberlasser_NWRErlaubnisID,String)
            End If
            If (Erwerber_NWRPersonID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Erwerber_NWRPersonID,String)
            End If
            If (Erwerber_NWRErlaubnisID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(Erwerber_NWRErlaubnisID,String)
            End If
            If (NWRWaffeID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(NWRWaffeID,String)
            End If
            If (Ueberlasser_NWRStaat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(67).Value = CType(Ueberlasser_NWRStaat,String)
            End If
            If (Ueberlasser_Postfach Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Ueberlasser_Postfach,String)
            End If
            If (Erwerber_Postfach Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(Erwerber_Postfach,String)
            End If
            If (Erwerber_NWRStaat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Erwerber_NWRStaat,String)
            End If
            If (NWRHerstellerbezeichnung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(71).Value = CType(NWRHerstellerbezeichnung,String)
            End If
            If (NWRHerstellerbezeichnungText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(72).Value = CType(NWRHerstellerbezeichnungText,String)
            End If
            If (NWRKaliber1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(73).Value = CType(NWRKaliber1,String)
            End If
            If (NWRKaliber2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(74).Value = CType(NWRKaliber2,String)
            End If
            If (NWRKaliber3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(NWRKaliber3,String)
            End If
            If (NWRKaliber4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(NWRKaliber4,String)
            End If
            If (NWRModellbezeichnung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(NWRModellbezeichnung,String)
            End If
            If (NWRwaffentechnischeAusfuehrung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(NWRwaffentechnischeAusfuehrung,String)
            End If
            If (NWRwaffenkategorie Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(NWRwaffenkategorie,String)
            End If
            If (NWRwaffentypAnlage1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(NWRwaffentypAnlage1,String)
            End If
            If (NWRwaffentypFeingliederung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(NWRwaffentypFeingliederung,String)
            End If
            If (Original_Buch Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Buch")
            Else
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_Buch,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(83).Value = CType(Original_LfdNr,Integer)
            If (Original_Waffenbezeichnung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(Original_Waffenbezeichnung,String)
            End If
            If (Original_Waffennummer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(87).Value = CType(Original_Waffennummer,String)
            End If
            If (Original_Waffenart Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(88).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(Original_Waffenart,String)
            End If
            If (Original_Waffenhersteller Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(Original_Waffenhersteller,String)
            End If
            If (Original_Waffenfabrikat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(Original_Waffenfabrikat,String)
            End If
            If (Original_Waffenkaliber Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(95).Value = CType(Original_Waffenkaliber,String)
            End If
            If (Original_Zustand Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(96).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(Original_Zustand,String)
            End If
            If (Original_Eingangsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(Original_Eingangsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (Original_Ausgangsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(Original_Ausgangsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (Original_Ueberlasser_Anrede Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(Original_Ueberlasser_Anrede,String)
            End If
            If (Original_Ueberlasser_Nachname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(105).Value = CType(Original_Ueberlasser_Nachname,String)
            End If
            If (Original_Ueberlasser_Vorname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(106).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(107).Value = CType(Original_Ueberlasser_Vorname,String)
            End If
            If (Original_Ueberlasser_Geburtsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(Original_Ueberlasser_Geburtsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(108).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(109).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(110).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(111).Value = CType(Original_Expr1,Date)
            If (Original_Ueberlasser_Strasse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(Original_Ueberlasser_Strasse,String)
            End If
            If (Original_Ueberlasser_PLZ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(Original_Ueberlasser_PLZ,String)
            End If
            If (Original_Ueberlasser_Ort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(Original_Ueberlasser_Ort,String)
            End If
            If (Original_Ueberlasser_Land Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(Original_Ueberlasser_Land,String)
            End If
            If (Original_Ueberlasser_EWB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(Original_Ueberlasser_EWB,String)
            End If
            If (Original_Ueberlasser_EWB_Nummer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(Original_Ueberlasser_EWB_Nummer,String)
            End If
            If (Original_Ueberlasser_EWB_GueltigVon.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(Original_Ueberlasser_EWB_GueltigVon.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (Original_Ueberlasser_EWB_GueltigBis.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(Original_Ueberlasser_EWB_GueltigBis.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (Original_Ueberlasser_EWB_Ausstellungsbehoerde Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(Original_Ueberlasser_EWB_Ausstellungsbehoerde,String)
            End If
            If (Original_Ueberlasser_EWB_Ausstellungsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(Original_Ueberlasser_EWB_Ausstellungsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (Original_Ueberlasser_EWB_LfdNr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(132).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(133).Value = CType(Original_Ueberlasser_EWB_LfdNr,String)
            End If
            If (Original_Erwerber_Anrede Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(134).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(135).Value = CType(Original_Erwerber_Anrede,String)
            End If
            If (Original_Erwerber_Nachname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(137).Value = CType(Original_Erwerber_Nachname,String)
            End If
            If (Original_Erwerber_Vorname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(Original_Erwerber_Vorname,String)
            End If
            If (Original_Erwerber_Geburtsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = CType(Original_Erwerber_Geburtsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(140).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (Original_Erwerber_Geburtsort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(142).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(Original_Erwerber_Geburtsort,String)
            End If
            If (Original_Erwerber_Strasse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(144).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(Original_Erwerber_Strasse,String)
            End If
            If (Original_Erwerber_PLZ Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(Original_Erwerber_PLZ,String)
            End If
            If (Original_Erwerber_Ort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(148).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(149).Value = CType(Original_Erwerber_Ort,String)
            End If
            If (Original_Erwerber_Land Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(Original_Erwerber_Land,String)
            End If
            If (Original_Erwerber_EWB Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(153).Value = CType(Original_Erwerber_EWB,String)
            End If
            If (Original_Erwerber_EWB_Nummer Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(Original_Erwerber_EWB_Nummer,String)
            End If
            If (Original_Erwerber_EWB_GueltigVon.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(Original_Erwerber_EWB_GueltigVon.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(156).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (Original_Erwerber_EWB_GueltigBis.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = CType(Original_Erwerber_EWB_GueltigBis.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(158).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (Original_Erwerber_EWB_Ausstellungsbehoerde Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(160).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(161).Value = CType(Original_Erwerber_EWB_Ausstellungsbehoerde,String)
            End If
            If (Original_Erwerber_EWB_Ausstellungsdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(Original_Erwerber_EWB_Ausstellungsdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(162).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (Original_Erwerber_EWB_LfdNr Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(164).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(165).Value = CType(Original_Erwerber_EWB_LfdNr,String)
            End If
            If (Original_Beschossen.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(Original_Beschossen.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (Original_Beschussamt Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(168).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(169).Value = CType(Original_Beschussamt,String)
            End If
            If (Original_Beschussdatum.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = CType(Original_Beschussdatum.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(170).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (Original_ErstelltAm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = CType(Original_ErstelltAm.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(172).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Original_GeaendertAm.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = CType(Original_GeaendertAm.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(174).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Original_Kategorie Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(176).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(177).Value = CType(Original_Kategorie,String)
            End If
            If (Original_Pulvertyp Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(178).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(Original_Pulvertyp,String)
            End If
            If (Original_Pulverform Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(Original_Pulverform,String)
            End If
            If (Original_DifferenzbestKz.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(Original_DifferenzbestKz.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(182).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (Original_Ueberlasser_Firma Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(184).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(185).Value = CType(Original_Ueberlasser_Firma,String)
            End If
            If (Original_Erwerber_Firma Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(186).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(187).Value = CType(Original_Erwerber_Firma,String)
            End If
            If (Original_Ueberlasser_Geburtsort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(188).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(Original_Ueberlasser_Geburtsort,String)
            End If
            If (Original_Ueberlasser_NWRPersonID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(Original_Ueberlasser_NWRPersonID,String)
            End If
            If (Original_Ueberlasser_NWRErlaubnisID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(Original_Ueberlasser_NWRErlaubnisID,String)
            End If
            If (Original_Erwerber_NWRPersonID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(Original_Erwerber_NWRPersonID,String)
            End If
            If (Original_Erwerber_NWRErlaubnisID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(Original_Erwerber_NWRErlaubnisID,String)
            End If
            If (Original_NWRWaffeID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(198).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(199).Value = CType(Original_NWRWaffeID,String)
            End If
            If (Original_Ueberlasser_NWRStaat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(200).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(201).Value = CType(Original_Ueberlasser_NWRStaat,String)
            End If
            If (Original_Ueberlasser_Postfach Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(202).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(203).Value = CType(Original_Ueberlasser_Postfach,String)
            End If
            If (Original_Erwerber_Postfach Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(Original_Erwerber_Postfach,String)
            End If
            If (Original_Erwerber_NWRStaat Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(206).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(207).Value = CType(Original_Erwerber_NWRStaat,String)
            End If
            If (Original_NWRHerstellerbezeichnung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(208).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(209).Value = CType(Original_NWRHerstellerbezeichnung,String)
            End If
            If (Original_NWRHerstellerbezeichnungText Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(210).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(211).Value = CType(Original_NWRHerstellerbezeichnungText,String)
            End If
            If (Original_NWRKaliber1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(212).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(213).Value = CType(Original_NWRKaliber1,String)
            End If
            If (Original_NWRKaliber2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(214).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(215).Value = CType(Original_NWRKaliber2,String)
            End If
            If (Original_NWRKaliber3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(216).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(217).Value = CType(Original_NWRKaliber3,String)
            End If
            If (Original_NWRKaliber4 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(218).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(219).Value = CType(Original_NWRKaliber4,String)
            End If
            If (Original_NWRModellbezeichnung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(220).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(221).Value = CType(Original_NWRModellbezeichnung,String)
            End If
            If (Original_NWRwaffentechnischeAusfuehrung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(222).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(223).Value = CType(Original_NWRwaffentechnischeAusfuehrung,String)
            End If
            If (Original_NWRwaffenkategorie Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(224).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(225).Value = CType(Original_NWRwaffenkategorie,String)
            End If
            If (Original_NWRwaffentypAnlage1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(226).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(227).Value = CType(Original_NWRwaffentypAnlage1,String)
            End If
            If (Original_NWRwaffentypFeingliederung Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(228).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(229).Value = CType(Original_NWRwaffentypFeingliederung,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
