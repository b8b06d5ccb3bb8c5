' Loading the form reads the whole Behörden table, ordered by ID, into a DataTable and binds it to
' the grid. Each change of the focused grid row rebuilds the shared _oBehoerde field from that
' row's columns, or clears it when the focus lands on a row that is not a data row. The OK and
' Abort buttons set DialogResult and close the form, and Behoerdenauswahl reads that result after
' ShowDialog returns. Every handler catches its own exceptions and reports them in a message box
' instead of passing them on.
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Modal dialog over the rows of EVBEVIOWaHaBehoerdenstamm. Behoerdenauswahl shows it and returns the
''' Behörde built from the focused row.
''' </summary>
Friend Class frmBehoerdenauswahl

#Region "Membervariablen"

    ''' <summary>
    ''' Holds the table bound to the grid and is replaced on each call of GetDataBehoerdenstamm.
    ''' </summary>
    Private _dtbBehoerden As DataTable

    ''' <summary>
    ''' Written only by GridView_FocusedRowChanged and stays Nothing until a data row gains focus.
    ''' </summary>
    Private _oBehoerde As clsBehoerde = Nothing

#End Region


#Region "Init"

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    ''' <summary>
    ''' Load runs before the form is first shown, so the grid is filled before the user can pick a
    ''' row.
    ''' </summary>
    Private Sub frmBehoerdenauswahl_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            ' Alle in Frage kommende Behörden auflisten
            Call GetDataBehoerdenstamm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBehoerdenauswahl.frmBehoerdenauswahl_Load(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function GetDataBehoerdenstamm() As Boolean
        ' A failed connection and a Nothing table are both thrown inside this Try, so a single
        ' message box reports them and Finally still disconnects.
        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() = True Then

                ' ggf. Daten löschen (neuer Datensatz)
                If _dtbBehoerden IsNot Nothing Then
                    ' The old table is emptied before its reference is dropped, because the grid
                    ' may still use it as data source until the new table is bound below.
                    _dtbBehoerden.Clear()
                    _dtbBehoerden = Nothing
                End If

                ' Daten in Tabelle einlesen
                sSQL = "SELECT * FROM EVBEVIOWaHaBehoerdenstamm ORDER BY ID "
                _dtbBehoerden = clsFunctions.SQLData.GetDataTable(sSQL, "EVBEVIOWaHaBehoerdenstamm")

                If _dtbBehoerden IsNot Nothing Then

                    ' DataTable anzeigen
                    Me.GridControl.DataSource = _dtbBehoerden
                    ' Moving the focus to the auto-filter row leaves no data row focused at start;
                    ' if this raises FocusedRowChanged, the handler resets _oBehoerde to Nothing,
                    ' so pressing OK at once yields Nothing.
                    Me.GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle


                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBehoerdenstamm'!" & vbNewLine & vbNewLine & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBehoerdenauswahl.GetDataBehoerdenstamm(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs after success, after every thrown error and also when bSQLConnect failed.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

#End Region


    Friend Function Behoerdenauswahl() As clsBehoerde
        Try

            ' Resetting first keeps a result left from an earlier showing of this instance from
            ' counting as a confirmation.
            DialogResult = Windows.Forms.DialogResult.None

            Me.ShowDialog()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBehoerdenauswahl.Behoerdenauswahl(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' The Behörde of the last focused data row is returned only when the dialog was
        ' confirmed with OK; it is Nothing otherwise or when no data row was focused.
        If DialogResult <> Windows.Forms.DialogResult.OK Then Return Nothing
        Return _oBehoerde
    End Function

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Try

            ' Behoerdenauswahl checks for exactly this value before returning the focused Behörde.
            DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBehoerdenauswahl.cmdOK_Click(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(sender As System.Object, e As System.EventArgs) Handles cmdAbort.Click
        Try

            ' Any result other than OK, Abort included, makes Behoerdenauswahl return Nothing.
            DialogResult = DialogResult.Abort
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBehoerdenauswahl.cmdAbort_Click(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridView_FocusedRowChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Try
            ' The auto-filter row and group rows have handles that are not data rows; focusing
            ' them clears the choice instead of reading columns.
            If GridView.IsDataRow(e.FocusedRowHandle) = True Then

                Dim DataRow As DataRow = GridView.GetDataRow(e.FocusedRowHandle)

                ' A fresh object per focus change means an object handed out earlier is not
                ' altered by later navigation.
                _oBehoerde = New clsBehoerde()

                ' Each of the ten columns is read by name and passed through sConvertToString; if
                ' a column is missing, Item throws, the message box below appears and _oBehoerde
                ' keeps only the fields filled before that column.
                _oBehoerde.Bundesland = Common.Functions.cBasics.sConvertToString(DataRow.Item("Bundesland"))
                _oBehoerde.Bezeichnung = Common.Functions.cBasics.sConvertToString(DataRow.Item("Bezeichnung"))
                _oBehoerde.Strasse = Common.Functions.cBasics.sConvertToString(DataRow.Item("Strasse"))
                _oBehoerde.PLZ = Common.Functions.cBasics.sConvertToString(DataRow.Item("PLZ"))
                _oBehoerde.Ort = Common.Functions.cBasics.sConvertToString(DataRow.Item("Ort"))
                _oBehoerde.Telefon = Common.Functions.cBasics.sConvertToString(DataRow.Item("Telefon"))
                _oBehoerde.Fax = Common.Functions.cBasics.sConvertToString(DataRow.Item("Fax"))
                _oBehoerde.Email = Common.Functions.cBasics.sConvertToString(DataRow.Item("Email"))
                _oBehoerde.Zustaendig = Common.Functions.cBasics.sConvertToString(DataRow.Item("Zustaendig"))
                _oBehoerde.Anmerkung = Common.Functions.cBasics.sConvertToString(DataRow.Item("Anmerkung"))
            Else
                _oBehoerde = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBehoerdenauswahl.GridView_FocusedRowChanged(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
