Option Strict Off
Option Explicit On

Namespace dsIxsaTorWaffenbuchTableAdapters
    
    Partial Public Class EVBEVIOWaHaWaffenbuchTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Buch As String, ByVal LfdNr As Integer, ByVal Waffenbezeichnung As String, ByVal Waffennummer As String, ByVal Waffenart As String, ByVal Waffenhersteller As String, ByVal Waffenfabrikat As String, ByVal Waffenkaliber As String, ByVal Zustand As String, ByVal Waffenzusaetze As String, ByVal Waffenbemerkung As String, ByVal Eingangsdatum As Global.System.Nullable(Of Date), ByVal Eingangsbemerkung As String, ByVal Ausgangsdatum As Global.System.Nullable(Of Date), ByVal Ausgangsbemerkung As String, ByVal Ueberlasser_Anrede As String, ByVal Ueberlasser_Nachname As String, ByVal Ueberlasser_Vorname As String, ByVal Ueberlasser_Geburtsdatum As Global.System.Nullable(Of Date), ByVal Expr1 As Date, ByVal Ueberlasser_Strasse As String, ByVal Ueberlasser_PLZ As String, ByVal Ueberlasser_Ort As String, ByVal Ueberlasser_Land As String, ByVal Ueberlasser_EWB As String, ByVal Ueberlasser_EWB_Nummer As String, ByVal Ueberlasser_EWB_GueltigVon As Global.System.Nullable(Of Date), ByVal Ueberlasser_EWB_GueltigBis As Global.System.Nullable(Of Date), ByVal Ueberlasser_EWB_Ausstellungsbehoerde As String, ByVal Ueberlasser_EWB_Ausstellungsdatum As Global.System.Nullable(Of Date), ByVal Ueberlasser_EWB_LfdNr As String, ByVal Erwerber_Anrede As String, ByVal Erwerber_Nachname As String, ByVal Erwerber_Vorname As String, ByVal Erwerber_Geburtsdatum As Global.System.Nullable(Of Date), ByVal Erwerber_Geburtsort As String, ByVal Erwerber_Strasse As String, ByVal Erwerber_PLZ As String, ByVal Erwerber_Ort As String, ByVal Erwerber_Land As String, ByVal Erwerber_EWB As String, ByVal Erwerber_EWB_Nummer As String, ByVal Erwerber_EWB_GueltigVon As Global.System.Nullable(Of Date), ByVal Erwerber_EWB_GueltigBis As Global.System.Nullable(Of Date), ByVal Erwerber_EWB_Ausstellungsbehoerde As String, ByVal Erwerber_EWB_Ausstellungsdatum As Global.System.Nullable(Of Date), ByVal Erwerber_EWB_LfdNr As String, ByVal Beschossen As Global.System.Nullable(Of Boolean), ByVal Beschussamt As String, ByVal Beschussdatum As Global.System.Nullable(Of Date), ByVal Meldebehoerde As String, ByVal ErstelltAm As Global.System.Nullable(Of Date), ByVal GeaendertAm As Global.System.Nullable(Of Date), ByVal Protokoll As String, ByVal Memo As String, ByVal Kategorie As String, ByVal Pulvertyp As String, ByVal Pulverform As String, ByVal DifferenzbestKz As Global.System.Nullable(Of Boolean), ByVal Ueberlasser_Firma As String, ByVal Erwerber_Firma As String, ByVal Ueberlasser_Geburtsort As String, ByVal Ueberlasser_NWRPersonID As String, ByVal Ueberlasser_NWRErlaubnisID As String, ByVal Erwerber_NWRPersonID As String, ByVal Erwerber_NWRErlaubnisID As String, ByVal NWRWaffeID As String, ByVal Ueberlasser_NWRStaat As String, ByVal Ueberlasser_Postfach As String, ByVal Erwerber_Postfach As String, ByVal Erwerber_NWRStaat As String, ByVal NWRHerstellerbezeichnung As String, ByVal NWRHerstellerbezeichnungText As String, ByVal NWRKaliber1 As String, ByVal NWRKaliber2 As String, ByVal NWRKaliber3 As String, ByVal NWRKaliber4 As String, ByVal NWRModellbezeichnung As String, ByVal NWRwaffentechnischeAusfuehrung As String, ByVal NWRwaffenkategorie As String, ByVal NWRwaffentypAnlage1 As String, ByVal NWRwaffentypFeingliederung As String) As Integer
            If (Buch Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Buch")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Buch,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(LfdNr,Integer)
            If (Waffenbezeichnung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Waffenbezeichnung,String)
            End If
            If (Waffennummer Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Waffennummer,String)
            End If
            If (Waffenart Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Waffenart,String)
            End If
            If (Waffenhersteller Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Waffenhersteller,String)
            End If
            If (Waffenfabrikat Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Waffenfabrikat,String)
            End If
            If (Waffenkaliber Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Waffenkaliber,String)
            End If
            If (Zustand Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Zustand,String)
            End If
            If (Waffenzusaetze Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Waffenzusaetze,String)
            End If
            If (Waffenbemerkung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Waffenbemerkung,String)
            End If
            If (Eingangsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Eingangsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            If (Eingangsbemerkung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Eingangsbemerkung,String)
            End If
            If (Ausgangsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Ausgangsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Ausgangsbemerkung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Ausgangsbemerkung,String)
            End If
            If (Ueberlasser_Anrede Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Ueberlasser_Anrede,String)
            End If
            If (Ueberlasser_Nachname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Ueberlasser_Nachname,String)
            End If
            If (Ueberlasser_Vorname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Ueberlasser_Vorname,String)
            End If
            If (Ueberlasser_Geburtsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Ueberlasser_Geburtsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(Expr1,Date)
            If (Ueberlasser_Strasse Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Ueberlasser_Strasse,String)
            End If
            If (Ueberlasser_PLZ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Ueberlasser_PLZ,String)
            End If
            If (Ueberlasser_Ort Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Ueberlasser_Ort,String)
            End If
            If (Ueberlasser_Land Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Ueberlasser_Land,String)
            End If
            If (Ueberlasser_EWB Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Ueberlasser_EWB,String)
            End If
            If (Ueberlasser_EWB_Nummer Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Ueberlasser_EWB_Nummer,String)
            End If
            If (Ueberlasser_EWB_GueltigVon.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Ueberlasser_EWB_GueltigVon.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_GueltigBis.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Ueberlasser_EWB_GueltigBis.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_Ausstellungsbehoerde Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Ueberlasser_EWB_Ausstellungsbehoerde,String)
            End If
            If (Ueberlasser_EWB_Ausstellungsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Ueberlasser_EWB_Ausstellungsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_LfdNr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Ueberlasser_EWB_LfdNr,String)
            End If
            If (Erwerber_Anrede Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Erwerber_Anrede,String)
            End If
            If (Erwerber_Nachname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Erwerber_Nachname,String)
            End If
            If (Erwerber_Vorname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Erwerber_Vorname,String)
            End If
            If (Erwerber_Geburtsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Erwerber_Geburtsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_Geburtsort Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Erwerber_Geburtsort,String)
            End If
            If (Erwerber_Strasse Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Erwerber_Strasse,String)
            End If
            If (Erwerber_PLZ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Erwerber_PLZ,String)
            End If
            If (Erwerber_Ort Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Erwerber_Ort,String)
            End If
            If (Erwerber_Land Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Erwerber_Land,String)
            End If
            If (Erwerber_EWB Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Erwerber_EWB,String)
            End If
            If (Erwerber_EWB_Nummer Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Erwerber_EWB_Nummer,String)
            End If
            If (Erwerber_EWB_GueltigVon.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(Erwerber_EWB_GueltigVon.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_GueltigBis.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(Erwerber_EWB_GueltigBis.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_Ausstellungsbehoerde Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Erwerber_EWB_Ausstellungsbehoerde,String)
            End If
            If (Erwerber_EWB_Ausstellungsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Erwerber_EWB_Ausstellungsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_LfdNr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Erwerber_EWB_LfdNr,String)
            End If
            If (Beschossen.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Beschossen.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Beschussamt Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(Beschussamt,String)
            End If
            If (Beschussdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(Beschussdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Meldebehoerde Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(Meldebehoerde,String)
            End If
            If (ErstelltAm.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(ErstelltAm.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (GeaendertAm.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(GeaendertAm.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Protokoll Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(Protokoll,String)
            End If
            If (Memo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(Memo,String)
            End If
            If (Kategorie Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(Kategorie,String)
            End If
            If (Pulvertyp Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(Pulvertyp,String)
            End If
            If (Pulverform Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(Pulverform,String)
            End If
            If (DifferenzbestKz.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(DifferenzbestKz.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_Firma Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(Ueberlasser_Firma,String)
            End If
            If (Erwerber_Firma Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(Erwerber_Firma,String)
            End If
            If (Ueberlasser_Geburtsort Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(Ueberlasser_Geburtsort,String)
            End If
            If (Ueberlasser_NWRPersonID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(Ueberlasser_NWRPersonID,String)
            End If
            If (Ueberlasser_NWRErlaubnisID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(Ueberlasser_NWRErlaubnisID,String)
            End If
            If (Erwerber_NWRPersonID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(Erwerber_NWRPersonID,String)
            End If
            If (Erwerber_NWRErlaubnisID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(Erwerber_NWRErlaubnisID,String)
            End If
            If (NWRWaffeID Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(NWRWaffeID,String)
            End If
            If (Ueberlasser_NWRStaat Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(Ueberlasser_NWRStaat,String)
            End If
            If (Ueberlasser_Postfach Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(Ueberlasser_Postfach,String)
            End If
            If (Erwerber_Postfach Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(Erwerber_Postfach,String)
            End If
            If (Erwerber_NWRStaat Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(Erwerber_NWRStaat,String)
            End If
            If (NWRHerstellerbezeichnung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(NWRHerstellerbezeichnung,String)
            End If
            If (NWRHerstellerbezeichnungText Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(NWRHerstellerbezeichnungText,String)
            End If
            If (NWRKaliber1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(NWRKaliber1,String)
            End If
            If (NWRKaliber2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(NWRKaliber2,String)
            End If
            If (NWRKaliber3 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(NWRKaliber3,String)
            End If
            If (NWRKaliber4 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(NWRKaliber4,String)
            End If
            If (NWRModellbezeichnung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(NWRModellbezeichnung,String)
            End If
            If (NWRwaffentechnischeAusfuehrung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(NWRwaffentechnischeAusfuehrung,String)
            End If
            If (NWRwaffenkategorie Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(NWRwaffenkategorie,String)
            End If
            If (NWRwaffentypAnlage1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(NWRwaffentypAnlage1,String)
            End If
            If (NWRwaffentypFeingliederung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(81).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(81).Value = CType(NWRwaffentypFeingliederung,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function

    End Class
    
End Namespace
