' Handles the button and grid events of the reporting form. Saving writes the layouts of three
' grid views to XML files. Printing opens a protocol filter dialog. Focusing a data row in the
' incoming grid re-applies filters. A rollback reloads the head table, parts and answers, then
' starts a status check only when no background thread is still running.
Imports System.Threading
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.LookAndFeel

Partial Friend Class frmNWRMeldeCenter
	Inherits DevExpress.XtraEditors.XtraForm

	Public Delegate Function GetDataAntwortenDelegate() As Object

#Region "Form Functions"
	''' <summary>
	''' Each of the three grid views writes to its own XML file in the application directory. An
	''' exception stops the saves still pending and is shown in a message box.
	''' </summary>
	Private Function SaveGridLayout() As Boolean
		Try
			GridViewSlIn.SaveLayoutToXml(My.Application.Info.DirectoryPath + "\" + GRIDLAYOUT_XMLFILE)
			GridViewSlOut.SaveLayoutToXml(My.Application.Info.DirectoryPath + "\" + GRIDLAYOUT_XMLFILE_SUB)
			GridViewSlInWT.SaveLayoutToXml(My.Application.Info.DirectoryPath + "\" + GRIDLAYOUT_XMLFILE_SUB2)
		Catch ex As Exception
			MessageBox.Show("Fehler in frmWaffenbuch.SaveGridLayout(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Function

	''' <summary>
	''' The filter dialog is shown modally. The method returns True after it closes and False if
	''' showing it threw.
	''' </summary>
	Private Function PrintProtocoll() As Boolean
		Try
			Dim frmWBPrint As New frmNWRMeldeProtokollFilter
			frmWBPrint.ShowDialog()
			GC.Collect()
			Return True
		Catch ex As Exception
			MessageBox.Show("Fehler in frmWaffenbuch.cmdProtokollDrucken_Click(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return False
		End Try
	End Function
#End Region

#Region "GridView Events"
	Private Sub GridViewSlIn_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewSlIn.FocusedRowChanged
		Try
			' Only data rows re-apply the filters. Group rows and other non-data handles are
			' ignored.
			If GridViewSlIn.IsDataRow(e.FocusedRowHandle) Then

				SetFilters()

			End If
		Catch ex As Exception
			MessageBox.Show("Fehler in frmWaffenbuch.GridView_FocusedRowChanged(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
#End Region

#Region "Command Button Events"

	Private Sub cmdRueckabwicklung_Click(sender As Object, e As EventArgs) Handles cmdRueckabwicklung.Click
		Try
			Rueckabwicklung()

			' The three reloads run after the rollback so the grids show the changed state.
			GetDataKopftabelle()
			GetDataWaffenteile()
			GetDataAntworten()

			' The status check starts only if no thread exists or the last one has finished, so a
			' second check does not start while one is still running.
			If oThread Is Nothing OrElse Not oThread.IsAlive Then
				PruefeStatusupdate()
			End If

		Catch ex As Exception
			MessageBox.Show("Fehler in frmWaffenbuch.cmdRueckabwicklung_Click(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub cmdProtokollDrucken_Click(sender As Object, e As EventArgs) Handles cmdProtokollDrucken.Click
		Try
			PrintProtocoll()
		Catch ex As Exception
			MessageBox.Show("Fehler in frmWaffenbuch.cmdProtokollDrucken_Click(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
#End Region

End Class
