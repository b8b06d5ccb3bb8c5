<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSysLicenseDays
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
        Me.lblDaysLeft = New DevExpress.XtraEditors.LabelControl()
        Me.cmdLizenz = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdWeiter = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblDaysLeft
        '
        Me.lblDaysLeft.Location = New System.Drawing.Point(12, 15)
        Me.lblDaysLeft.Name = "lblDaysLeft"
        Me.lblDaysLeft.Size = New System.Drawing.Size(300, 13)
        Me.lblDaysLeft.TabIndex = 0
        '
        'cmdLizenz
        '
        Me.cmdLizenz.Location = New System.Drawing.Point(12, 45)
        Me.cmdLizenz.Name = "cmdLizenz"
        Me.cmdLizenz.Size = New System.Drawing.Size(145, 23)
        Me.cmdLizenz.TabIndex = 1
        Me.cmdLizenz.Text = "Lizenz freischalten"
        '
        'cmdWeiter
        '
        Me.cmdWeiter.Location = New System.Drawing.Point(167, 45)
        Me.cmdWeiter.Name = "cmdWeiter"
        Me.cmdWeiter.Size = New System.Drawing.Size(145, 23)
        Me.cmdWeiter.TabIndex = 2
        Me.cmdWeiter.Text = "Weiter"
        '
        'frmSysLicenseDays
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 80)
        Me.Controls.Add(Me.lblDaysLeft)
        Me.Controls.Add(Me.cmdLizenz)
        Me.Controls.Add(Me.cmdWeiter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSysLicenseDays"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lizenz"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblDaysLeft As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdLizenz As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdWeiter As DevExpress.XtraEditors.SimpleButton
End Class
