' Shows a modal dialog where the user picks another open parts book, and returns that book's code
' to the caller. The caller calls Waffeiteilebuchuebernahme with the current book, which is stored
' before ShowDialog. Showing the form runs Load, which queries the open books of type
' 'Waffenteilebuch' apart from the current one and binds them to lueBuch. OK closes the dialog
' with the selection, and Abort closes it without one.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports Calrador.Common.Functions.cBasics

Public Class frmWaffenteiltransfer

  Private _dtbWaffenteilebuecher As DataTable
  ''' <summary>
  ''' Code of the current book, left out of the list. It must be set before ShowDialog, because Load
  ''' reads it.
  ''' </summary>
  Private _sWaffenteilebuch As String


  Private Sub frmWaffenteiltransfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    Try


      ' Errors are already reported inside this call, so its result is not checked.
      GetDataWaffenteilebuecher()

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenteiltransfer.frmWaffenbuchabschluss_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Function GetDataWaffenteilebuecher() As Boolean

    Try

      Dim sSQLSelect As String = String.Empty

      If bSQLConnect() Then
        ' Drops the table from an earlier load before it is queried again.
        If Not _dtbWaffenteilebuecher Is Nothing Then
          _dtbWaffenteilebuecher.Clear()
          _dtbWaffenteilebuecher = Nothing
        End If

        ' Single quotes are doubled, so a code like O'Neil stays one SQL literal. NULL in
        ' Abgeschlossen counts as still open, and the newest book comes first.
        sSQLSelect = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen " &
                     "FROM EVBEVIOWaHaBuecher " &
                     "WHERE Buchart = 'Waffenteilebuch' " &
                     "AND Buch <> '" & Replace(_sWaffenteilebuch, "'", "''") & "' " &
                     "AND ISNULL(Abgeschlossen,0) = 0 " &
                     "ORDER BY Eroeffnungsdatum DESC "

        _dtbWaffenteilebuecher = SQLData.GetDataTable(sSQLSelect, "EVBEVIOWaHaBuecher")

        If Not _dtbWaffenteilebuecher Is Nothing Then
          ' The list shows Bezeichnung, while EditValue holds the book code.
          With lueBuch.Properties
            .DataSource = _dtbWaffenteilebuecher
            .DisplayMember = "Bezeichnung"
            .ValueMember = "Buch"
          End With
        Else : Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbNewLine & vbNewLine _
                                                                                & sSQLSelect)
        End If
      Else : Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenteiltransfer.GetDataWaffenteilebuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      ' Disconnects on every path, including a failed connect or query.
      bSQLDisconnect()
    End Try
  End Function

  Friend Function Waffeiteilebuchuebernahme(ByVal psWTBuch As String) As String
    Dim sWaffenteilebuch As String = String.Empty

    Try

      DialogResult = DialogResult.None

      ' Must run before ShowDialog, because Load builds the list from it.
      _sWaffenteilebuch = psWTBuch

      If ShowDialog() = DialogResult.OK Then
        ' Empty string if nothing was picked or the dialog was cancelled.
        sWaffenteilebuch = sConvertToString(lueBuch.EditValue)
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenteiltransfer.Waffeiteilebuchuebernahme(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      sWaffenteilebuch = String.Empty
    End Try
    Return sWaffenteilebuch

  End Function

  Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
    Try

      ' Setting DialogResult closes the modal form, and ShowDialog returns this value.
      DialogResult = DialogResult.OK

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenteiltransfer.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
    Try

      ' Any result other than OK makes the caller return an empty string.
      DialogResult = DialogResult.Abort

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenteiltransfer.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub
End Class
