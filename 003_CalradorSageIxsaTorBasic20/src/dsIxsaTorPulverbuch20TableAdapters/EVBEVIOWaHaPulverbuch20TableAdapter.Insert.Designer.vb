Namespace dsIxsaTorPulverbuch20TableAdapters
    
    Partial Public Class EVBEVIOWaHaPulverbuch20TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal Buch As String,  _
                    ByVal LfdNr As Integer,  _
                    ByVal Pulverbezeichnung As String,  _
                    ByVal Pulvercode As String,  _
                    ByVal Herstellungsjahr As String,  _
                    ByVal Gewicht As Global.System.Nullable(Of Decimal),  _
                    ByVal Eingangsdatum As Global.System.Nullable(Of Date),  _
                    ByVal Eingangsbemerkung As String,  _
                    ByVal Ausgangsdatum As Global.System.Nullable(Of Date),  _
                    ByVal Ausgangsbemerkung As String,  _
                    ByVal Ueberlasser_Anrede As String,  _
                    ByVal Ueberlasser_Firma As String,  _
                    ByVal Ueberlasser_Nachname As String,  _
                    ByVal Ueberlasser_Vorname As String,  _
                    ByVal Ueberlasser_Geburtsdatum As Global.System.Nullable(Of Date),  _
                    ByVal Ueberlasser_Geburtsort As String,  _
                    ByVal Ueberlasser_Strasse As String,  _
                    ByVal Ueberlasser_PLZ As String,  _
                    ByVal Ueberlasser_Land As String,  _
                    ByVal Ueberlasser_EWB As String,  _
                    ByVal Ueberlasser_EWB_Nummer As String,  _
                    ByVal Ueberlasser_EWB_GueltigVon As Global.System.Nullable(Of Date),  _
                    ByVal Ueberlasser_EWB_GueltigBis As Global.System.Nullable(Of Date),  _
                    ByVal Ueberlasser_EWB_Ausstellungsbehoerde As String,  _
                    ByVal Ueberlasser_EWB_Ausstellungsdatum As Global.System.Nullable(Of Date),  _
                    ByVal Ueberlasser_EWB_LfdNr As String,  _
                    ByVal Erwerber_Anrede As String,  _
                    ByVal Erwerber_Firma As String,  _
                    ByVal Erwerber_Nachname As String,  _
                    ByVal Erwerber_Vorname As String,  _
                    ByVal Erwerber_Geburtsdatum As Global.System.Nullable(Of Date),  _
                    ByVal Erwerber_Geburtsort As String,  _
                    ByVal Erwerber_Strasse As String,  _
                    ByVal Erwerber_PLZ As String,  _
                    ByVal Erwerber_Ort As String,  _
                    ByVal Erwerber_Land As String,  _
                    ByVal Erwerber_EWB As String,  _
                    ByVal Erwerber_EWB_GueltigVon As Global.System.Nullable(Of Date),  _
                    ByVal Erwerber_EWB_GueltigBis As Global.System.Nullable(Of Date),  _
                    ByVal Erwerber_EWB_Ausstellungsbehoerde As String,  _
                    ByVal Erwerber_EWB_Ausstellungsdatum As Global.System.Nullable(Of Date),  _
                    ByVal Erwerber_EWB_LfdNr As String,  _
                    ByVal ErstelltAm As Global.System.Nullable(Of Date),  _
                    ByVal GeaendertAm As Global.System.Nullable(Of Date),  _
                    ByVal Protokoll As String,  _
                    ByVal Memo As String,  _
                    ByVal Pulvertyp As String,  _
                    ByVal Pulverform As String) As Integer
            If (Buch Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Buch")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Buch,String)
            End If
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(LfdNr,Integer)
            If (Pulverbezeichnung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Pulverbezeichnung,String)
            End If
            If (Pulvercode Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(Pulvercode,String)
            End If
            If (Herstellungsjahr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(Herstellungsjahr,String)
            End If
            If (Gewicht.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Gewicht.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Eingangsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Eingangsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Eingangsbemerkung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Eingangsbemerkung,String)
            End If
            If (Ausgangsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Ausgangsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Ausgangsbemerkung Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(Ausgangsbemerkung,String)
            End If
            If (Ueberlasser_Anrede Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Ueberlasser_Anrede,String)
            End If
            If (Ueberlasser_Firma Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Ueberlasser_Firma,String)
            End If
            If (Ueberlasser_Nachname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Ueberlasser_Nachname,String)
            End If
            If (Ueberlasser_Vorname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Ueberlasser_Vorname,String)
            End If
            If (Ueberlasser_Geburtsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Ueberlasser_Geburtsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_Geburtsort Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(Ueberlasser_Geburtsort,String)
            End If
            If (Ueberlasser_Strasse Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(Ueberlasser_Strasse,String)
            End If
            If (Ueberlasser_PLZ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(Ueberlasser_PLZ,String)
            End If
            If (Ueberlasser_Land Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(Ueberlasser_Land,String)
            End If
            If (Ueberlasser_EWB Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(Ueberlasser_EWB,String)
            End If
            If (Ueberlasser_EWB_Nummer Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(Ueberlasser_EWB_Nummer,String)
            End If
            If (Ueberlasser_EWB_GueltigVon.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(Ueberlasser_EWB_GueltigVon.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_GueltigBis.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(Ueberlasser_EWB_GueltigBis.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_Ausstellungsbehoerde Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(Ueberlasser_EWB_Ausstellungsbehoerde,String)
            End If
            If (Ueberlasser_EWB_Ausstellungsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(Ueberlasser_EWB_Ausstellungsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (Ueberlasser_EWB_LfdNr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(Ueberlasser_EWB_LfdNr,String)
            End If
            If (Erwerber_Anrede Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(Erwerber_Anrede,String)
            End If
            If (Erwerber_Firma Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(Erwerber_Firma,String)
            End If
            If (Erwerber_Nachname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(Erwerber_Nachname,String)
            End If
            If (Erwerber_Vorname Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(Erwerber_Vorname,String)
            End If
            If (Erwerber_Geburtsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(Erwerber_Geburtsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_Geburtsort Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(Erwerber_Geburtsort,String)
            End If
            If (Erwerber_Strasse Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(Erwerber_Strasse,String)
            End If
            If (Erwerber_PLZ Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(Erwerber_PLZ,String)
            End If
            If (Erwerber_Ort Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(Erwerber_Ort,String)
            End If
            If (Erwerber_Land Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(Erwerber_Land,String)
            End If
            If (Erwerber_EWB Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(Erwerber_EWB,String)
            End If
            If (Erwerber_EWB_GueltigVon.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(Erwerber_EWB_GueltigVon.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_GueltigBis.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(Erwerber_EWB_GueltigBis.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_Ausstellungsbehoerde Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(Erwerber_EWB_Ausstellungsbehoerde,String)
            End If
            If (Erwerber_EWB_Ausstellungsdatum.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(Erwerber_EWB_Ausstellungsdatum.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Erwerber_EWB_LfdNr Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(Erwerber_EWB_LfdNr,String)
            End If
            If (ErstelltAm.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(ErstelltAm.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (GeaendertAm.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(GeaendertAm.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Protokoll Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(Protokoll,String)
            End If
            If (Memo Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(Memo,String)
            End If
            If (Pulvertyp Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(Pulvertyp,String)
            End If
            If (Pulverform Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(Pulverform,String)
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
