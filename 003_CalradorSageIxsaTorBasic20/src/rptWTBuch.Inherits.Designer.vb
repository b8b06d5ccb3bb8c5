Partial Class rptWTBuch
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
