<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.HyperLinkEdit2 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.hypMail = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.hypIxsator = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.hypCalrador = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.picCalrador = New DevExpress.XtraEditors.PictureEdit()
        Me.picIxsaTor = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.HyperLinkEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hypMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hypIxsator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hypCalrador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCalrador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIxsaTor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomization = False
        Me.LayoutControl.Controls.Add(Me.HyperLinkEdit2)
        Me.LayoutControl.Controls.Add(Me.MemoEdit1)
        Me.LayoutControl.Controls.Add(Me.hypMail)
        Me.LayoutControl.Controls.Add(Me.TextEdit2)
        Me.LayoutControl.Controls.Add(Me.TextEdit1)
        Me.LayoutControl.Controls.Add(Me.hypIxsator)
        Me.LayoutControl.Controls.Add(Me.hypCalrador)
        Me.LayoutControl.Controls.Add(Me.picCalrador)
        Me.LayoutControl.Controls.Add(Me.picIxsaTor)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(394, 374)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'HyperLinkEdit2
        '
        Me.HyperLinkEdit2.EditValue = "http://www.ixsator.example/registrierung.html"
        Me.HyperLinkEdit2.Location = New System.Drawing.Point(190, 332)
        Me.HyperLinkEdit2.Name = "HyperLinkEdit2"
        Me.HyperLinkEdit2.Properties.AllowFocused = False
        Me.HyperLinkEdit2.Properties.ReadOnly = True
        Me.HyperLinkEdit2.Size = New System.Drawing.Size(182, 20)
        Me.HyperLinkEdit2.StyleController = Me.LayoutControl
        Me.HyperLinkEdit2.TabIndex = 9
        '
        'MemoEdit1
        '
        Me.MemoEdit1.EditValue = "Firma CALRADOR GmbH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Musterstraße 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12345 Musterstadt"
        Me.MemoEdit1.Location = New System.Drawing.Point(190, 164)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.AllowFocused = False
        Me.MemoEdit1.Properties.ReadOnly = True
        Me.MemoEdit1.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.MemoEdit1.Size = New System.Drawing.Size(182, 44)
        Me.MemoEdit1.StyleController = Me.LayoutControl
        Me.MemoEdit1.TabIndex = 3
        '
        'hypMail
        '
        Me.hypMail.EditValue = "mailto:support@vendor.example"
        Me.hypMail.Location = New System.Drawing.Point(190, 260)
        Me.hypMail.Name = "hypMail"
        Me.hypMail.Properties.AllowFocused = False
        Me.hypMail.Properties.Caption = "support@vendor.example"
        Me.hypMail.Size = New System.Drawing.Size(182, 20)
        Me.hypMail.StyleController = Me.LayoutControl
        Me.hypMail.TabIndex = 6
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = "+49 (0)30 1234567-60"
        Me.TextEdit2.Location = New System.Drawing.Point(190, 236)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.AllowFocused = False
        Me.TextEdit2.Properties.ReadOnly = True
        Me.TextEdit2.Size = New System.Drawing.Size(182, 20)
        Me.TextEdit2.StyleController = Me.LayoutControl
        Me.TextEdit2.TabIndex = 5
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "+49 (0)30 1234567-0"
        Me.TextEdit1.Location = New System.Drawing.Point(190, 212)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.AllowFocused = False
        Me.TextEdit1.Properties.ReadOnly = True
        Me.TextEdit1.Size = New System.Drawing.Size(182, 20)
        Me.TextEdit1.StyleController = Me.LayoutControl
        Me.TextEdit1.TabIndex = 4
        '
        'hypIxsator
        '
        Me.hypIxsator.EditValue = "http://www.ixsator.example"
        Me.hypIxsator.Location = New System.Drawing.Point(190, 308)
        Me.hypIxsator.Name = "hypIxsator"
        Me.hypIxsator.Properties.AllowFocused = False
        Me.hypIxsator.Properties.ReadOnly = True
        Me.hypIxsator.Size = New System.Drawing.Size(182, 20)
        Me.hypIxsator.StyleController = Me.LayoutControl
        Me.hypIxsator.TabIndex = 8
        '
        'hypCalrador
        '
        Me.hypCalrador.EditValue = "http://www.vendor.example"
        Me.hypCalrador.Location = New System.Drawing.Point(190, 284)
        Me.hypCalrador.Name = "hypCalrador"
        Me.hypCalrador.Properties.AllowFocused = False
        Me.hypCalrador.Properties.ReadOnly = True
        Me.hypCalrador.Size = New System.Drawing.Size(182, 20)
        Me.hypCalrador.StyleController = Me.LayoutControl
        Me.hypCalrador.TabIndex = 7
        '
        'picCalrador
        '
        Me.picCalrador.EditValue = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.CALRADOR_Logo
        Me.picCalrador.Location = New System.Drawing.Point(22, 22)
        Me.picCalrador.Name = "picCalrador"
        Me.picCalrador.Properties.AllowFocused = False
        Me.picCalrador.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picCalrador.Properties.Appearance.Options.UseBackColor = True
        Me.picCalrador.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picCalrador.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picCalrador.Size = New System.Drawing.Size(173, 128)
        Me.picCalrador.StyleController = Me.LayoutControl
        Me.picCalrador.TabIndex = 1
        '
        'picIxsaTor
        '
        Me.picIxsaTor.EditValue = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Logo
        Me.picIxsaTor.Location = New System.Drawing.Point(199, 22)
        Me.picIxsaTor.Name = "picIxsaTor"
        Me.picIxsaTor.Properties.AllowFocused = False
        Me.picIxsaTor.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picIxsaTor.Properties.Appearance.Options.UseBackColor = True
        Me.picIxsaTor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picIxsaTor.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picIxsaTor.Size = New System.Drawing.Size(173, 128)
        Me.picIxsaTor.StyleController = Me.LayoutControl
        Me.picIxsaTor.TabIndex = 2
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem5, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(394, 374)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(364, 10)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 334)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 10)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 334)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(374, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 344)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(374, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.picIxsaTor
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(187, 10)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(177, 132)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.hypCalrador
        Me.LayoutControlItem3.CustomizationFormText = "Calrador im Web unter"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(10, 272)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem3.Text = "Calrador im Web unter"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.hypIxsator
        Me.LayoutControlItem4.CustomizationFormText = "IxsaTor im Web unter"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(10, 296)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem4.Text = "IxsaTor im Web unter"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.picCalrador
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(177, 132)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TextEdit1
        Me.LayoutControlItem5.CustomizationFormText = "Telefon"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(10, 200)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem5.Text = "Telefon"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TextEdit2
        Me.LayoutControlItem6.CustomizationFormText = "Telefax"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(10, 224)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem6.Text = "Telefax"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.hypMail
        Me.LayoutControlItem7.CustomizationFormText = "E-Mail"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(10, 248)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem7.Text = "E-Mail"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(165, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(10, 142)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(354, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.MemoEdit1
        Me.LayoutControlItem8.CustomizationFormText = "Anschrift"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(10, 152)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(354, 48)
        Me.LayoutControlItem8.Text = "Anschrift"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.HyperLinkEdit2
        Me.LayoutControlItem9.CustomizationFormText = "Produktregistrierung im Web unter"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(10, 320)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(354, 24)
        Me.LayoutControlItem9.Text = "Produktregistrierung im Web unter"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(165, 13)
        '
        'frmInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 374)
        Me.Controls.Add(Me.LayoutControl)
        Me.IconOptions.Icon = CType(resources.GetObject("frmInfo.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info - CALRADOR IxsaTor Basic"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.HyperLinkEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hypMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hypIxsator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hypCalrador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCalrador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIxsaTor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents picIxsaTor As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents picCalrador As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents hypCalrador As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents hypIxsator As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents hypMail As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents HyperLinkEdit2 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
End Class
