' Sets up the form, loads its data when shown, and guards closing while a background thread is
' alive. Loading runs fixed steps in order: three data fetches, default filters, the saved grid
' layout, then two checks. Closing checks the oThread field and saves the grid layout.
Partial Class frmNWRMeldeCenter
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' SecurityProtocol is process-wide, so Tls12 also applies to later connections made anywhere
    ''' in the application.
    ''' </summary>
    Sub New()
        MyBase.New()

        InitializeComponent()

        ' unmittelbar nach der Initialisierung die TLS 1.2 erzwingen
        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

    End Sub

    Private Sub frmNWRMeldeCenter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An exception in any step skips all later steps, and a message box is the only report of
        ' it.
        Try
            Cursor.Current = Cursors.WaitCursor

            Call GetDataKopftabelle()

            Call GetDataWaffenteile()

            Call GetDataAntworten()

            SetFiltersDefault()

            LoadGridLayout()  'Gridlayout Laden

            PruefeRueckschreiben() 'Prüfen ob ein Rückschreiben notwendig ist

            PruefeStatusupdate()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.frmNWRMeldeCenter_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub frmNWRMeldeCenter_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If (Not oThread Is Nothing) Then
                If (oThread.IsAlive = True) Then
                    If MessageBox.Show("Achtung! Im Hintergrund läuft noch die Synchronisation mit der Kopfstelle!" & vbNewLine & "Wenn Sie jetzt schließen, wird die Synchronisation abgebrochen und es kann zu einer Fehlermeldung kommen." & vbNewLine & "Möchten Sie wirklich Schließen?", "Achtung!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        oThread.Abort()
                    Else
                        ' Cancelling keeps the form open and leaves the thread running.
                        e.Cancel = True
                    End If
                End If
            End If

            ' Runs even when closing was cancelled, so each close attempt saves the layout.
            Call SaveGridLayout()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.frmNWRMeldeCenter_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
