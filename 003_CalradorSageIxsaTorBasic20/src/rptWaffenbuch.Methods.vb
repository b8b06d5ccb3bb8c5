' Prepares a DevExpress report for printing. It attaches a shared date formatter to the date
' fields, limits the report rows to a list of LfdNr values, and fills three header labels with the
' owner's name and two identifiers read from stored basic settings. Each routine catches its own
' exceptions and reports them in a message box rather than passing them on. The routines touch
' separate things (print handlers, the filter, label texts), so they do not depend on one
' another's results.
Imports Calrador.Common
Imports Calrador.Common.Functions

Partial Public Class rptWaffenbuch
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region "   Enumeration"

#End Region

#Region "   Constants"

#End Region

#Region "   Member Variable"

#End Region


#Region "   Constructors/Destructors"

#End Region

#Region "   Properties"

#End Region

#Region "   Public Methods"

#End Region


#Region "Private Methods"
    ''' <summary>
    ''' Hooks the same shared date-formatting routine to the BeforePrint event of eight date labels;
    ''' a second call would register every handler again.
    ''' </summary>
    Private Function AddEventHandlers() As Boolean
        Try

            'Formatierung Datum einblenden.
            AddHandler Me.txtBeschussdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.txtEingangsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.txtAusgangsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.txtUeberlasser_Geburtsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.txtErwerber_Geburtsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.txtErwerber_EWB_Ausstellungsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.txtErwerber_EWB_GueltigVon.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
            AddHandler Me.txtErwerber_EWB_GueltigBis.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date

        Catch ex As Exception
            MessageBox.Show("Fehler in rptWaffenbuch.AddEventHandlers(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Friend Sub SetReportFilter(ByVal psLfdNr As String)
        Try
            ' Resetting first means an empty psLfdNr removes any earlier filter and shows all
            ' rows.
            Me.FilterString = String.Empty
            If psLfdNr <> String.Empty Then
                ' psLfdNr is inserted as written, so it must already be a comma-separated list,
                ' e.g. "3,7,12" gives "LfdNr IN (3,7,12)".
                Me.FilterString = Me.FilterString + "LfdNr IN (" + psLfdNr + ")"
            End If
            ' Re-evaluates the report data against the new FilterString.
            ApplyFiltering()
        Catch ex As Exception
            MessageBox.Show("Fehler in rptWaffenbuch.SetReportFilter(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Friend Sub FillReport()
        Try
            ' Each setting is converted to a string, so it can be compared with String.Empty
            ' below.
            Dim sEigenName As String =
                    cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(ENUM_INOGRUNDLAGEN.Eigen_Name))
            Dim sEigenNWRPID As String =
                   cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(ENUM_INOGRUNDLAGEN.Eigen_NWRPID))
            Dim sEigenNWREID As String =
                   cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(ENUM_INOGRUNDLAGEN.Eigen_NWREID))

            ' An empty setting still overwrites the label, so no text from an earlier fill
            ' remains.
            If sEigenName <> String.Empty Then
                lblEigenName.Text = sEigenName
            Else
                lblEigenName.Text = String.Empty
            End If

            If sEigenNWRPID <> String.Empty Then
                lblEigenNWRPID.Text = sEigenNWRPID
            Else
                lblEigenNWRPID.Text = String.Empty
            End If

            If sEigenNWREID <> String.Empty Then
                lblEigenNWREID.Text = sEigenNWREID
            Else
                lblEigenNWREID.Text = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in rptWaffenbuch.FillReport(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
