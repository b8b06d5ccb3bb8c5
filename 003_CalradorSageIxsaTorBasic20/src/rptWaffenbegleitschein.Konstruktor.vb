' Builds the weapons-accompanying report from a weapons-book table and a weapon-parts table,
' deciding inbound versus outbound from a mode number. The constructor first creates the designer
' controls, then attaches date formatting, binds the data, picks the default printer and calls
' FillReport last. Errors are shown in a message box rather than thrown.
Partial Public Class rptWaffenbegleitschein
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "Private Members"

    Private _bIstEingang As Boolean = False

#End Region

#Region "Konstruktor/Destruktor/Disposer"

    Friend Sub New(ByVal pdtData As DataTable, ByVal pnModus As Integer, ByVal pdtWaffenteile As DataTable)

        Try
            'This call is required by the Report Designer.
            InitializeComponent()
            ' Must follow InitializeComponent, which creates the labels these handlers attach to.
            AddEventHandlers()

            ' Only mode 1 means inbound; any other value, such as 0 or 2, gives False.
            If pnModus = 1 Then
                Me.IstEingang = True
            Else
                Me.IstEingang = False
            End If
            _dtbWaffenbuch = pdtData

            Me.DataSource = _dtbWaffenbuch

            ' A fresh PrintDocument starts with the system default printer, so the report adopts
            ' it.
            Dim ldocTemp As New System.Drawing.Printing.PrintDocument()

            Me.PrinterName = ldocTemp.PrinterSettings.PrinterName

            ldocTemp = Nothing

            _dtbWaffenteile = pdtWaffenteile

            FillReport()

        Catch ex As Exception

            ' The exception is not rethrown, so the report object still exists and may be only
            ' partly set up.
            MessageBox.Show("Fehler in rptWaffenbegleitschein.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Function AddEventHandlers() As Boolean
        Try

            ' All three date labels use the same shared formatting routine before they print.
            AddHandler Me.lblDatumJetzt.BeforePrint, New System.Drawing.Printing.PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
            AddHandler Me.tctxtGueltigBis.BeforePrint, New System.Drawing.Printing.PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)
            AddHandler Me.txtDatumEingangAusgang.BeforePrint, New System.Drawing.Printing.PrintEventHandler(AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date)

        Catch ex As Exception

            MessageBox.Show("Fehler in rptWaffenbegleitschein.AddEventHandlers(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Function

#End Region


End Class
