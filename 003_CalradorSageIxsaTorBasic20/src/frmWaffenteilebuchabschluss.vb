''' <summary>
''' Lets the user pick one of the open weapon-parts books other than the one passed in. The caller
''' invokes Waffenteilebuchabschluss, which stores the passed book key and then shows the form
''' modally. The form's Load handler queries the candidate books into the lueBuch lookup, leaving
''' out the stored key. The OK and Abort buttons only set DialogResult, which closes the modal form.
''' The calling function then returns the selected book key after OK and an empty string otherwise.
''' </summary>
Public Class frmWaffenteilebuchabschluss

#Region "Globale Variablen"

    ''' <summary>
    ''' Holds the candidate books bound to lueBuch; it is replaced on every reload.
    ''' </summary>
    Private _dtbWaffenteilebuecher As DataTable
    ''' <summary>
    ''' Holds the book key passed by the caller; it must be set before the form loads, because the
    ''' query excludes it.
    ''' </summary>
    Private _sWaffenteilebuch As String

#End Region

    ''' <summary>
    ''' Runs when ShowDialog first displays the form, so the list uses the key already stored by
    ''' Waffenteilebuchabschluss.
    ''' </summary>
    Private Sub frmWaffenteilebuchabschluss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' ##########################################################################################################################
            Call GetDataWaffenteilebuecher()
            ' ##########################################################################################################################

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.frmWaffenteilebuchabschluss_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function GetDataWaffenteilebuecher() As Boolean
        Try
            Dim sSQL As String = String.Empty

            ' Verbindung zur Datenbank aufbauen
            If clsFunctions.bSQLConnect Then

                ' Untergeordnete Daten-Tabellen löschen
                If _dtbWaffenteilebuecher IsNot Nothing Then
                    ' Empties the previous table so that a reload starts from a fresh result set.
                    _dtbWaffenteilebuecher.Clear()
                    _dtbWaffenteilebuecher = Nothing
                End If

                ' Keeps weapon-parts books that are neither the passed book nor 'Eingebaut' and
                ' are not closed, with a NULL in Abgeschlossen counting as open. Books with any
                ' row in EVBEVIOWaHaWTBuch referencing them through WTBuch are also left out, and
                ' the newest opening date comes first. Single quotes in the key are doubled, so a
                ' key A'B becomes the literal 'A''B'.
                sSQL = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen" &
                        " FROM EVBEVIOWaHaBuecher" &
                        " WHERE Buchart = 'Waffenteilebuch'" &
                       $" AND Buch <> '{Replace(_sWaffenteilebuch, "'", "''")}'" &
                        " AND Buch <> 'Eingebaut'" &
                        " AND ISNULL(Abgeschlossen,0) = 0" &
                        " AND (SELECT COUNT(LfdNr) FROM EVBEVIOWaHaWTBuch AS Tabelle WHERE Tabelle.WTBuch = EVBEVIOWaHaBuecher.Buch) = 0" &
                        " ORDER BY Eroeffnungsdatum DESC "
                ' A result of Nothing is treated below as a read failure; an empty table is still
                ' bound and simply offers no choices.
                _dtbWaffenteilebuecher = clsFunctions.SQLData.GetDataTable(sSQL, "EVBEVIOWaHaBuecher")

                If _dtbWaffenteilebuecher IsNot Nothing Then
                    ' The lookup shows Bezeichnung, but its EditValue is the Buch key, which is
                    ' what the caller receives.
                    lueBuch.Properties.DataSource = _dtbWaffenteilebuecher
                    lueBuch.Properties.DisplayMember = "Bezeichnung"
                    lueBuch.Properties.ValueMember = "Buch"
                Else
                    ' Exceptions thrown here land in the Catch below, which only shows a message,
                    ' so the form stays open without loaded choices.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbNewLine & vbNewLine & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.GetDataWaffenteilebuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Verbindung zur Datenbank trennen
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

#Region "Friend Function Waffenteilebuchabschluss() As String"

    ''' <summary>
    ''' Returns the chosen book key, or an empty string when the dialog is not confirmed or an error
    ''' occurs.
    ''' </summary>
    Friend Function Waffenteilebuchabschluss(psWaffenteilebuch As String) As String
        Try
            Waffenteilebuchabschluss = String.Empty

            Me.DialogResult = DialogResult.None
            ' Must come before ShowDialog, because the Load handler reads this value to build the
            ' query.
            _sWaffenteilebuch = psWaffenteilebuch

            ' Any result other than OK, including Abort or closing the window, leaves the empty
            ' string as the return value.
            If Me.ShowDialog() <> DialogResult.OK Then Exit Function

            ' Reads the Buch key of the selected row, as configured through ValueMember.
            Waffenteilebuchabschluss = Common.Functions.cBasics.sConvertToString(Me.lueBuch.EditValue)

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.Waffenteilebuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Waffenteilebuchabschluss = String.Empty
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Setting DialogResult on a modal form closes it and makes ShowDialog return OK; the caller
    ''' then reads whatever the lookup holds at that moment.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try

            ' ##########################################################################################################################
            ' Übernahme des ausgewählten Waffenteilebuchs in die Funktion
            Me.DialogResult = DialogResult.OK

            ' ##########################################################################################################################

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the modal form with Abort, so the caller returns an empty string.
    ''' </summary>
    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Try

            ' ##########################################################################################################################
            ' Abbruch des aktuellen Vorgangs
            Me.DialogResult = DialogResult.Abort

            ' ##########################################################################################################################

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
