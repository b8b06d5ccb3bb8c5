Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms

Partial Public Class rptWaffenbuch
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Konstruktor des Berichtes
    ''' </summary>
    ''' <param name="pdtData">Übergabe des Datatables</param>
    Friend Sub New(pdtData As DataTable)
        ' The base constructor must be the first statement in a Visual Basic constructor.
        MyBase.New

        ' Any exception from initialisation, binding, printer lookup or filling is only shown in a
        ' modal message box and is not rethrown. The caller still receives the report instance,
        ' possibly only partly set up.
        Try
            'Hauptinitialisierung
            Me.InitializeComponent()

            'EventHandler initialisieren
            Me.AddEventHandlers()

            '//Übergabe data Table
            _dtbWaffenbuch = pdtData

            '//Datasource
            Me.DataSource = _dtbWaffenbuch


            'Standarddrucker als Default setzen
            Dim pd As New PrintDocument
            ' A new PrintDocument starts with the system default printer, so the report prints
            ' there unless PrinterName is changed later. If no printer is installed, the resulting
            ' exception lands in the Catch below.
            Me.PrinterName = pd.PrinterSettings.PrinterName
            pd = Nothing

            'Report befüllen
            Me.FillReport()

        Catch ex As Exception
            ' The message box blocks the constructor until the user closes it, so this constructor
            ' needs a UI thread.
            MessageBox.Show("Fehler in rptWaffenbuch.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

End Class
