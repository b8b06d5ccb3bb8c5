Partial Class frmPulverbuch
    Inherits DevExpress.XtraEditors.XtraForm

End Class
