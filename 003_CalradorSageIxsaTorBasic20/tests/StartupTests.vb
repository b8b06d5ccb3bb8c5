''' <summary>
''' These tests start the program against the test database and check the first start. The window
''' must carry the trial title, and the database update must have created the schema and imported
''' state codes. Opening the licence activation without a key shows the licence dialog and leaves
''' the program in trial mode.
''' </summary>
<Collection("Program")>
Public Class StartupTests

    <Fact>
    Public Sub FirstStart_IsTheTrialAndUpdateDatabaseCreatesTheSchema()
        Dim sTitle As String = Nothing
        Dim oModal As List(Of String) = RunMain(Sub(oMain) sTitle = oMain.Text)

        ' The joined box texts serve as the failure message, so an unexpected dialog is named in
        ' the test output.
        Assert.True(oModal.Count = 0, String.Join(vbLf, oModal))
        Assert.Equal(TrialTitle, sTitle)
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Dim oTables = oSQLData.GetDataTable("SELECT Table_Name FROM Information_Schema.Tables", "Tables").AsEnumerable().Select(Function(r) CStr(r(0))).ToList()
        ' Assert.Subset ignores any extra tables, and the names are compared case-insensitively.
        Assert.Subset(New HashSet(Of String)(oTables, StringComparer.OrdinalIgnoreCase),
                      New HashSet(Of String)({"EVBEVIOWaHaAdressstamm", "EVBEVIOWaHaPulverbuch20", "EVBEVIOWaHaWTBuch", "EVBEVIOWaHaBerechtigungen", "XWaffeStaatCode", "SlOut"}))
        Assert.True(oSQLData.GetIntFromDB("XWaffeStaatCode", "COUNT(*)", "Version = '2024-08-01'") > 0, "no state codes imported")
        oSQLData.CloseDatabaseConnection()
    End Sub

    <Fact>
    Public Sub LicenceActivation_WithoutKeyShowsTheLicenceDialogAndTheTrialGoesOn()
        Dim sTitle As String = Nothing
        Dim oModal As List(Of String) = RunMain(Sub(oMain)
                                                    oMain.BarButtonItemLizenzFreischalten.PerformClick()
                                                    sTitle = oMain.Text
                                                End Sub)

        ' This run has no dialog handlers, so the licence dialog is recorded by its caption;
        ' closing it keeps the trial title.
        Assert.Equal({"Lizenz freischalten - CALRADOR IxsaTor Basic"}, oModal)
        Assert.Equal(TrialTitle, sTitle)
    End Sub

End Class
