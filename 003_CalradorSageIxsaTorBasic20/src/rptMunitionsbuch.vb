' Prints a report whose rows come from a DataTable passed to the constructor, which becomes the
' report's data source. The constructor builds the designer components, attaches shared
' before-print formatters to the date and quantity fields, and points the report at the system's
' default printer. SetReportFilter can then limit the printed rows to given LfdNr values. Each
' step catches its own errors and shows them in a message box instead of throwing.
Partial Public Class rptMunitionsbuch

    '''----------------------------------------------------------------------------
    ''' <summary>
    ''' Variables of module level
    ''' </summary>
    ''' <remarks></remarks>
    '''----------------------------------------------------------------------------
    Private _dtbMunitionsbuch As DataTable = Nothing

  '''----------------------------------------------------------------------------
  ''' <summary>
  ''' Constructor
  ''' </summary>
  ''' <param name="pdtData"></param>
  ''' <remarks></remarks>
  '''----------------------------------------------------------------------------
  Friend Sub New(ByVal pdtData As DataTable)
    MyBase.New()

    Try
      InitializeComponent()
      ' Must follow InitializeComponent, because the label controls it hooks are created there.
      AddEventHandlers()

      _dtbMunitionsbuch = pdtData
      Me.DataSource = _dtbMunitionsbuch

      Dim oPrintDocument As New System.Drawing.Printing.PrintDocument
      ' A new PrintDocument starts with the default printer in its settings, so the report targets
      ' that printer.
      Me.PrinterName = oPrintDocument.PrinterSettings.PrinterName
      oPrintDocument = Nothing

    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show("Fehler in rptMunitionsbuch.New(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  '''----------------------------------------------------------------------------
  ''' <summary>
  ''' Adds the format handlers to the date and quantity labels
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  '''----------------------------------------------------------------------------
  Private Function AddEventHandlers() As Boolean

    Try
      AddHandler Me.txtBuchungsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
      AddHandler Me.txtGeburtsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
      AddHandler Me.txtEWB_Ausstellungsdatum.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
      AddHandler Me.txtEWB_GueltigVon.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
      AddHandler Me.txtEWB_GueltigBis.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Date
      ' The quantity gets the decimal formatter; the five labels above share the date formatter.
      AddHandler Me.txtBuchungsmenge.BeforePrint, AddressOf clsFunctions.xrLabel_BeforePrint_Format_Decimal

    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show("Fehler in rptMunitionsbuch.AddEventHandlers(): " & ex.Message, _
                                           "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Function

  ''' <summary>
  ''' Sets the filters of the report
  ''' </summary>
  ''' <param name="psLfdNr"></param>
  ''' <remarks></remarks>
  Friend Sub SetReportFilter(ByVal psLfdNr As String)

    Try
      ' Clearing first makes each call replace the previous filter instead of adding to it.
      FilterString = String.Empty

      ' An empty argument leaves the filter empty, so every row is printed.
      If psLfdNr <> String.Empty Then
        ' The argument is inserted verbatim, so it must already be a comma-separated list, e.g.
        ' "3,7,12" gives LfdNr IN (3,7,12).
        Me.FilterString = Me.FilterString & "LfdNr IN (" & psLfdNr & ")"
      End If

      Me.ApplyFiltering()

    Catch ex As Exception
      System.Windows.Forms.MessageBox.Show("Fehler in rptMunitionsbuch.SetReportFilter(): " & ex.Message, _
                                           "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub


End Class
