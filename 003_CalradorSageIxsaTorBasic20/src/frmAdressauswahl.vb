' Shows every row of the EVBEVIOWaHaAdressstamm table in a grid as a modal dialog and hands back
' the address the user focused. Loading the form runs GetDataAdressstamm, which connects, binds
' the table to the grid and disconnects in its Finally block. Each focus change in the grid
' rebuilds _oAdresse from the focused data row. Adressauswahl then returns whatever _oAdresse
' holds when the dialog closes.
Imports Calrador.Common.Functions
Friend Class frmAdressauswahl

#Region " Private-Members "

    ''' <summary>
    ''' Table bound to the grid; it is dropped and refetched on each load.
    ''' </summary>
    Private _dtbAdressen As DataTable
    ''' <summary>
    ''' Address built from the focused row; Nothing while no data row is focused, and this is what
    ''' Adressauswahl returns.
    ''' </summary>
    Private _oAdresse As clsAdresse = Nothing

#End Region


#Region " Form-Handling "

    Private Sub frmAdressauswahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The Boolean result is ignored; GetDataAdressstamm reports its own errors.
            Call GetDataAdressstamm()
        Catch ex As System.Exception
            MessageBox.Show("Fehler in frmAdressauswahl.frmAdressauswahl_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region " Methods "

    Private Function GetDataAdressstamm() As Boolean
        Try
            Dim strSelect As String = String.Empty

            ' The Finally block disconnects in every case, including when connecting fails or the
            ' query throws.
            If clsFunctions.bSQLConnect() Then

                ' Clearing the old table before refetching keeps the grid from holding rows of an
                ' earlier load.
                If (Not _dtbAdressen Is Nothing) Then
                    _dtbAdressen.Clear()
                    _dtbAdressen = Nothing
                End If

                strSelect = "SELECT * FROM EVBEVIOWaHaAdressstamm ORDER BY ID "
                _dtbAdressen = clsFunctions.SQLData.GetDataTable(strSelect, "EVBEVIOWaHaAdressstamm")

                If (Not _dtbAdressen Is Nothing) Then
                    Me.GridControl.DataSource = _dtbAdressen
                    ' The auto-filter row is not a data row, so focusing it leaves no address
                    ' selected until the user picks a row.
                    Me.GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                Else
                    ' A Nothing table becomes an exception so the Catch below shows the message
                    ' together with the failing query.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaAdressstamm'!" & vbNewLine & vbNewLine & strSelect)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As System.Exception
            MessageBox.Show("Fehler in frmAdressauswahl.GetDataAdressstamm(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    Friend Function Adressauswahl() As clsAdresse
        Try
            ' Resetting the result first means an earlier OK or Abort cannot carry over into this
            ' showing.
            Me.DialogResult = DialogResult.None
            Me.ShowDialog()
        Catch ex As System.Exception
            MessageBox.Show("Fehler in frmAdressauswahl.Adressauswahl(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Returned however the dialog closed (OK, Abort or the window's close box), because
        ' ShowDialog's result is not checked here.
        Return Me._oAdresse
    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' Setting DialogResult on a modal form ends ShowDialog; Close makes that explicit.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As System.Exception
            MessageBox.Show("Fehler in frmAdressauswahl.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        Try
            ' Abort leaves _oAdresse unchanged, so the caller still receives the last focused
            ' address.
            Me.DialogResult = DialogResult.Abort
            Me.Close()
        Catch ex As System.Exception
            MessageBox.Show("Fehler in frmAdressauswahl.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Try
            ' Group, filter and other non-data handles fall to the Else branch and clear the
            ' selection.
            If (Me.GridView.IsDataRow(e.FocusedRowHandle) = True) Then

                Dim dr As DataRow = Me.GridView.GetDataRow(e.FocusedRowHandle)
                ' A new object per focus change means an address already handed out is never
                ' altered afterwards.
                Me._oAdresse = New clsAdresse

                ' Each column name must exist in the table; a missing one throws and is caught
                ' below, leaving _oAdresse only partly filled.
                Me._oAdresse.Id = cBasics.nConvertToInteger(dr("ID"))
                Me._oAdresse.Anrede = cBasics.sConvertToString(dr("Anrede"))
                Me._oAdresse.Firmenname = cBasics.sConvertToString(dr("Firmenname"))
                Me._oAdresse.Nachname = cBasics.sConvertToString(dr("Nachname"))
                Me._oAdresse.Vorname = cBasics.sConvertToString(dr("Vorname"))
                Me._oAdresse.Strasse = cBasics.sConvertToString(dr("Strasse"))
                Me._oAdresse.Postfach = cBasics.sConvertToString(dr("Postfach"))
                Me._oAdresse.PLZ = cBasics.sConvertToString(dr("PLZ"))
                Me._oAdresse.Ort = cBasics.sConvertToString(dr("Ort"))
                Me._oAdresse.Land = cBasics.sConvertToString(dr("Land"))

                Me._oAdresse.NWRStaatCode = cBasics.sConvertToString(dr("NWRStaatCode"))
                Me._oAdresse.NWRStaat = cBasics.sConvertToString(dr("NWRStaat"))
                Me._oAdresse.NWRStaatCodeVersion = cBasics.sConvertToString(dr("NWRStaatCodeVersion"))

                Me._oAdresse.Telefon = cBasics.sConvertToString(dr("Telefon"))
                Me._oAdresse.Telefax = cBasics.sConvertToString(dr("Telefax"))
                Me._oAdresse.Mobilfunk = cBasics.sConvertToString(dr("Mobilfunk"))
                Me._oAdresse.EMail = cBasics.sConvertToString(dr("Email"))

                ' Geburtsdatum is set only when the column is not DBNull and its string form
                ' parses as a date; otherwise it keeps whatever value clsAdresse starts with.
                Dim dat As DateTime : If (Not dr("Geburtsdatum") Is DBNull.Value) Then If (DateTime.TryParse(cBasics.sConvertToString(dr("Geburtsdatum")), dat) = True) Then Me._oAdresse.Geburtsdatum = dat

                Me._oAdresse.Geburtsort = cBasics.sConvertToString(dr("Geburtsort"))
                Me._oAdresse.NWRPersonID = cBasics.sConvertToString(dr("NWRPersonID"))
                Me._oAdresse.NWRErlaubnisID = cBasics.sConvertToString(dr("NWRErlaubnisID"))

            Else
                Me._oAdresse = Nothing
            End If
        Catch ex As System.Exception
            MessageBox.Show("Fehler in frmAdressauswahl.GridView_FocusedRowChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
