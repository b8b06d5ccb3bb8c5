' Wires the form's workshop and reporting buttons to the class's report and weapon-part routines.
' Each Click handler calls exactly one routine inside a Try block. Any exception raised there
' stops that action and is shown in an error message box naming the handler, and the form stays
' open. Five buttons share NWRErstelleMeldung and differ only in the label string passed first,
' always followed by False, Nothing, Nothing. Umbau, Korrektur, Massenbestand and the three
' Waffenteil actions each call their own parameterless routine.
Imports System.Drawing.Printing

Imports DevExpress.Data

Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports MySql.Data.MySqlClient
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraPrintingLinks

Imports Calrador.Shared.Security

Partial Friend Class frmWaffenbuch
   Inherits XtraForm

#Region "NWR"

   ''' <summary>
   ''' Umbau goes through a dedicated routine instead of the shared NWRErstelleMeldung path, so it
   ''' gets no label argument.
   ''' </summary>
   Private Sub cmdWerkstattUmbau_Click(sender As Object, e As EventArgs) Handles cmdWerkstattUmbau.Click
      Try
         NWRErstelleUmbauMeldung()
      Catch ex As Exception
         ' The dialog text prefixes the exception message with the class and handler name, so the
         ' failing button can be identified; the exception is swallowed, not rethrown.
         MessageBox.Show("Fehler in frmWaffenbuch.cmdWerkstattUmbau_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdWerkstattBlockierung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattBlockierung.Click
      Try
         ' The first argument is the only value that tells NWRErstelleMeldung which kind of report
         ' this button requests; the other three stay at False and Nothing.
         NWRErstelleMeldung("Blockierung", False, Nothing, Nothing)
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdWerkstattBlockierung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdDeblockierung_Click(sender As Object, e As EventArgs) Handles cmdDeblockierung.Click
      Try
         ' The label is passed verbatim, including the capital B in DeBlockierung, so editing its
         ' spelling changes what NWRErstelleMeldung receives.
         NWRErstelleMeldung("DeBlockierung", False, Nothing, Nothing)
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdDeblockierung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdWerkstattUnbrauchbarmachung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattUnbrauchbarmachung.Click
      Try
         NWRErstelleMeldung("Unbrauchbarmachung", False, Nothing, Nothing)
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdWerkstattUnbrauchbarmachung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdWerkstattVernichtung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattVernichtung.Click
      Try
         ' This label contains a slash, spaces and an umlaut and is passed unchanged, like the
         ' other labels.
         NWRErstelleMeldung("Vernichtung / Zerstörung", False, Nothing, Nothing)
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdWerkstattVernichtung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdBestandMasse_Click(sender As Object, e As EventArgs) Handles cmdBestandMasse.Click
      Try
         ' Unlike the single-report buttons, this handler passes no label or other arguments.
         NWRMassenBestandsmeldung()
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdBestandMasse_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdWerkstattWaffenteilNachmelden_Click(sender As Object, e As EventArgs) Handles cmdWerkstattWaffenteilNachmelden.Click
      Try
         ' This handler reuses the shared report routine with its own label rather than the
         ' Waffenteil routines further down.
         NWRErstelleMeldung("Nachmeldung eines Waffenteils", False, Nothing, Nothing)
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdWerkstattWaffenteilNachmelden_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdDatenKorrektur_Click(sender As Object, e As EventArgs) Handles cmdDatenKorrektur.Click
      Try
         ' Korrektur has its own routine, like Umbau, rather than a label on the shared path.
         NWRErstelleKorrekturMeldung()
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdDatenKorrektur_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   ''' <summary>
   ''' The three Waffenteil handlers (add, remove, swap) follow the same call-and-catch pattern but
   ''' do not pass through NWRErstelleMeldung.
   ''' </summary>
   Private Sub cmdWTHinzufuegen_Click(sender As Object, e As EventArgs) Handles cmdWTHinzufuegen.Click
      Try
         WaffenteilHinzufuegen()
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdWTHinzufuegen_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdWaffenteilEntfernen_Click(sender As Object, e As EventArgs) Handles cmdWaffenteilEntfernen.Click
      Try
         WaffenteilEntfernen()
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdWaffenteilEntfernen_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

   Private Sub cmdWaffenteilTauschen_Click(sender As Object, e As EventArgs) Handles cmdWaffenteilTauschen.Click
      Try
         WaffenteilTauschen()
      Catch ex As Exception
         MessageBox.Show("Fehler in frmWaffenbuch.cmdWaffenteilTauschen_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try
   End Sub

#End Region

End Class
