Imports System.Globalization

<Collection("Program")>
Public Class StartupTests

    <Fact>
    Public Sub FirstStart_IsTheTrialAndUpdateDatabaseCreatesTheSchema()
        Dim sTitle As String = Nothing
        Dim oBoxes As New List(Of String)
        Dim oUi As New Thread(
            Sub()
                ' What Program.Main stores on a first start (no licence date yet, no key file).
                Settings.Default.LICENSE_Datestring = Date.Now.ToString("dd.MM.yyyy")
                Settings.Default.Save()
                Dim oMain As New frmMain()
                ' Added after frmMain's own handler, so it runs once frmMain_Shown is done.
                AddHandler oMain.Shown, Sub()
                                            sTitle = oMain.Text
                                            oMain.Close()
                                        End Sub
                Using oTimer As New Windows.Forms.Timer With {.Interval = 200}
                    AddHandler oTimer.Tick, Sub() ProgramFixture.CloseModalWindows(oBoxes)
                    oTimer.Start()
                    Application.Run(oMain)
                End Using
            End Sub) With {.CurrentCulture = New CultureInfo("de-DE")}
        oUi.SetApartmentState(ApartmentState.STA)
        oUi.Start()

        Assert.True(oUi.Join(TimeSpan.FromMinutes(2)), "frmMain did not finish its start")
        Assert.Empty(oBoxes)
        Assert.Equal("Hauptmenü - CALRADOR IxsaTor Basic (30 Tage-Testversion)", sTitle)
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Dim oTables = oSQLData.GetDataTable("SELECT Table_Name FROM Information_Schema.Tables", "Tables").AsEnumerable().Select(Function(r) CStr(r(0))).ToList()
        Assert.Subset(New HashSet(Of String)(oTables, StringComparer.OrdinalIgnoreCase),
                      New HashSet(Of String)({"EVBEVIOWaHaAdressstamm", "EVBEVIOWaHaPulverbuch20", "EVBEVIOWaHaWTBuch", "EVBEVIOWaHaBerechtigungen", "XWaffeStaatCode", "SlOut"}))
        Assert.True(oSQLData.GetIntFromDB("XWaffeStaatCode", "COUNT(*)", "Version = '2024-08-01'") > 0, "no state codes imported")
        oSQLData.CloseDatabaseConnection()
    End Sub

End Class
