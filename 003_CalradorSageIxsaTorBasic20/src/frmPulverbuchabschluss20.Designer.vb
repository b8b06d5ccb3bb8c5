<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPulverbuchabschluss20
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHinweis = New DevExpress.XtraEditors.LabelControl()
        Me.lueBuch = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAbort = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblHinweis
        '
        Me.lblHinweis.Location = New System.Drawing.Point(12, 12)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(396, 40)
        Me.lblHinweis.TabIndex = 0
        '
        'lueBuch
        '
        Me.lueBuch.Location = New System.Drawing.Point(12, 58)
        Me.lueBuch.Name = "lueBuch"
        Me.lueBuch.Properties.NullText = "- Pulverbuch auswählen -"
        Me.lueBuch.Size = New System.Drawing.Size(396, 20)
        Me.lueBuch.TabIndex = 1
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(12, 90)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(193, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Übernehmen"
        '
        'cmdAbort
        '
        Me.cmdAbort.Location = New System.Drawing.Point(215, 90)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(193, 23)
        Me.cmdAbort.TabIndex = 3
        Me.cmdAbort.Text = "Abbrechen"
        '
        'frmPulverbuchabschluss20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 125)
        Me.Controls.Add(Me.lblHinweis)
        Me.Controls.Add(Me.lueBuch)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdAbort)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPulverbuchabschluss20"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pulverbuchabschluss"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHinweis As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lueBuch As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAbort As DevExpress.XtraEditors.SimpleButton
End Class
