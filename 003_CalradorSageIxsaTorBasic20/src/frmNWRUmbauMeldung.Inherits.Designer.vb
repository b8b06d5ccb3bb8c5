Partial Class frmNWRUmbauMeldung
    Inherits DevExpress.XtraEditors.XtraForm

End Class
