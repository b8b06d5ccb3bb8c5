' Collects the options for copying a record: the number of copies, whether numbers are assigned
' automatically, a serial prefix and a start number. DatensatzKopieren shows the form modally.
' Once the form closes, it copies the control values into the options field and returns that
' object. The same field seeds the controls in Load. While the dialog is open, edits to the
' prefix, start number or count rebuild a preview of the first generated number. OK closes the
' form only for a positive count, and Abort closes it at once.
Imports Calrador.Common.Functions

Friend Class frmDatensatzKopieren

    Private Sub frmDatensatzKopieren_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '== Startwerte einlesen
            txtAnzahl.EditValue = _oOptionenDatensatzKopieren.Anzahl
            chkAutoNummernvergabe.Checked = _oOptionenDatensatzKopieren.AutoNummernvergabe
            txtSeriennummer.EditValue = _oOptionenDatensatzKopieren.Seriennummer
            txtStartnummer.EditValue = _oOptionenDatensatzKopieren.Startnummer
            ' This runs after the fields above are set, so the result box starts empty even if
            ' their change handlers already filled it.
            txtErgebnis.EditValue = String.Empty

        Catch ex As Exception
            MessageBox.Show("Fehler in frmDatensatzKopieren.frmDatensatzKopieren_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Members"
    ''' <summary>
    ''' This object lasts as long as the form, so values stored by one DatensatzKopieren call are
    ''' what Load reads if it runs again.
    ''' </summary>
    Private _oOptionenDatensatzKopieren As New clsOptionenDatensatzKopieren
#End Region

#Region "MainFunctions"
    Friend Function DatensatzKopieren() As clsOptionenDatensatzKopieren
        Try
            ' Reset so the result of an earlier showing does not carry over; the OK and Abort
            ' handlers set it before closing.
            Dialogresult = System.Windows.Forms.DialogResult.None
            Me.ShowDialog()
            ' This runs only after ShowDialog returns, and the control values are copied back
            ' whichever button closed the form.
            _oOptionenDatensatzKopieren.Anzahl = cBasics.nConvertToInteger(txtAnzahl.EditValue)
            _oOptionenDatensatzKopieren.AutoNummernvergabe = chkAutoNummernvergabe.Checked
            _oOptionenDatensatzKopieren.Seriennummer = cBasics.sConvertToString(txtSeriennummer.EditValue)
            _oOptionenDatensatzKopieren.Startnummer = cBasics.nConvertToInteger(txtStartnummer.EditValue)


            Return _oOptionenDatensatzKopieren

        Catch ex As Exception
            MessageBox.Show("Fehler in frmDatensatzKopieren.DatensatzKopieren(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

#End Region

#Region "GUIFunctions"
    Private Function Vorschau() As Boolean
        Try
            Dim sErgebnis As String

            sErgebnis = String.Empty
            ' The start number is zero-padded to as many digits as the count text has characters.
            ' For example, prefix "AB", count "12" and start 7 give format "00" and result "AB07".
            sErgebnis = txtSeriennummer.Text & Format(cBasics.nConvertToInteger(txtStartnummer.EditValue), StrDup(Len(txtAnzahl.Text), "0"))
            txtErgebnis.EditValue = sErgebnis

        Catch ex As Exception
            MessageBox.Show("Fehler in frmDatensatzKopieren.CalcErgebnis(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
#End Region

#Region "Eventhandlers"
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' A count of zero or below keeps the dialog open so the user can correct it.
            If cBasics.nConvertToInteger(txtAnzahl.EditValue) <= 0 Then
                MessageBox.Show("Bitte geben Sie eine gültige Anzahl ein!", "Ungültige Eingabe", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                Dialogresult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmDatensatzKopieren.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        Try
            Dialogresult = Windows.Forms.DialogResult.Abort
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmDatensatzKopieren.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' A change to the prefix, start number or count (this handler and the two below) rebuilds the
    ''' preview.
    ''' </summary>
    Private Sub txtWaffennummer_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSeriennummer.EditValueChanged
        Vorschau()
    End Sub

    Private Sub txtStartnummer_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartnummer.EditValueChanged
        Vorschau()
    End Sub

    Private Sub txtAnzahl_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnzahl.EditValueChanged
        Vorschau()
    End Sub

#End Region


End Class
