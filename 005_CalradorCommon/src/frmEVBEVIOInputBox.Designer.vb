<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEVBEVIOInputBox
	Inherits System.Windows.Forms.Form

	'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEVBEVIOInputBox))
		Me.cmdAbort = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.lblPrompt = New System.Windows.Forms.Label
		Me.txtInput = New System.Windows.Forms.TextBox
		Me.SuspendLayout()
		'
		'cmdAbort
		'
		Me.cmdAbort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdAbort.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdAbort.Location = New System.Drawing.Point(327, 124)
		Me.cmdAbort.Name = "cmdAbort"
		Me.cmdAbort.Size = New System.Drawing.Size(75, 23)
		Me.cmdAbort.TabIndex = 7
		Me.cmdAbort.Text = "Abbrechen"
		Me.cmdAbort.UseVisualStyleBackColor = True
		'
		'cmdOK
		'
		Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdOK.Location = New System.Drawing.Point(246, 124)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(75, 23)
		Me.cmdOK.TabIndex = 6
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = True
		'
		'lblPrompt
		'
		Me.lblPrompt.AutoSize = True
		Me.lblPrompt.Location = New System.Drawing.Point(9, 7)
		Me.lblPrompt.Name = "lblPrompt"
		Me.lblPrompt.Size = New System.Drawing.Size(46, 13)
		Me.lblPrompt.TabIndex = 5
		Me.lblPrompt.Text = "Eingabe"
		'
		'txtInput
		'
		Me.txtInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtInput.Location = New System.Drawing.Point(12, 98)
		Me.txtInput.Name = "txtInput"
		Me.txtInput.Size = New System.Drawing.Size(390, 20)
		Me.txtInput.TabIndex = 4
		'
		'frmEVBEVIOInputBox
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.cmdAbort
		Me.ClientSize = New System.Drawing.Size(408, 157)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdAbort)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.lblPrompt)
		Me.Controls.Add(Me.txtInput)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmEVBEVIOInputBox"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = """Eingabe"""
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents cmdAbort As System.Windows.Forms.Button
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents lblPrompt As System.Windows.Forms.Label
	Friend WithEvents txtInput As System.Windows.Forms.TextBox
End Class
