<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKasaHar
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKasaHar))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtkarsikod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txttarih = New DevExpress.XtraEditors.DateEdit()
        Me.txtkarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtevarkno1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txttutar = New DevExpress.XtraEditors.TextEdit()
        Me.txtkaskod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtkasadi = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtid = New DevExpress.XtraEditors.TextEdit()
        Me.txtsube = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lblcarkod = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblcarunvan = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtkarsikod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtevarkno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkaskod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkasadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsube.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblcarkod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblcarunvan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtkarsikod)
        Me.LayoutControl1.Controls.Add(Me.txttarih)
        Me.LayoutControl1.Controls.Add(Me.txtkarunvan)
        Me.LayoutControl1.Controls.Add(Me.txtevarkno1)
        Me.LayoutControl1.Controls.Add(Me.txtaciklama)
        Me.LayoutControl1.Controls.Add(Me.txttutar)
        Me.LayoutControl1.Controls.Add(Me.txtkaskod)
        Me.LayoutControl1.Controls.Add(Me.txtkasadi)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton4)
        Me.LayoutControl1.Controls.Add(Me.txtid)
        Me.LayoutControl1.Controls.Add(Me.txtsube)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(602, 294, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(554, 467)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtkarsikod
        '
        Me.txtkarsikod.EnterMoveNextControl = True
        Me.txtkarsikod.Location = New System.Drawing.Point(77, 120)
        Me.txtkarsikod.MaximumSize = New System.Drawing.Size(0, 32)
        Me.txtkarsikod.Name = "txtkarsikod"
        Me.txtkarsikod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtkarsikod.Size = New System.Drawing.Size(197, 20)
        Me.txtkarsikod.StyleController = Me.LayoutControl1
        Me.txtkarsikod.TabIndex = 4
        '
        'txttarih
        '
        Me.txttarih.EditValue = Nothing
        Me.txttarih.Location = New System.Drawing.Point(77, 12)
        Me.txttarih.MaximumSize = New System.Drawing.Size(0, 32)
        Me.txttarih.Name = "txttarih"
        Me.txttarih.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttarih.Properties.Appearance.Options.UseBackColor = True
        Me.txttarih.Properties.AutoHeight = False
        Me.txttarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttarih.Properties.ReadOnly = True
        Me.txttarih.Size = New System.Drawing.Size(197, 32)
        Me.txttarih.StyleController = Me.LayoutControl1
        Me.txttarih.TabIndex = 5
        '
        'txtkarunvan
        '
        Me.txtkarunvan.Location = New System.Drawing.Point(77, 156)
        Me.txtkarunvan.Name = "txtkarunvan"
        Me.txtkarunvan.Size = New System.Drawing.Size(465, 20)
        Me.txtkarunvan.StyleController = Me.LayoutControl1
        Me.txtkarunvan.TabIndex = 6
        '
        'txtevarkno1
        '
        Me.txtevarkno1.Location = New System.Drawing.Point(77, 192)
        Me.txtevarkno1.Name = "txtevarkno1"
        Me.txtevarkno1.Size = New System.Drawing.Size(197, 20)
        Me.txtevarkno1.StyleController = Me.LayoutControl1
        Me.txtevarkno1.TabIndex = 7
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(77, 228)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Properties.MaxLength = 80
        Me.txtaciklama.Size = New System.Drawing.Size(465, 83)
        Me.txtaciklama.StyleController = Me.LayoutControl1
        Me.txtaciklama.TabIndex = 8
        '
        'txttutar
        '
        Me.txttutar.EditValue = "0,00"
        Me.txttutar.EnterMoveNextControl = True
        Me.txttutar.Location = New System.Drawing.Point(77, 315)
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!, System.Drawing.FontStyle.Bold)
        Me.txttutar.Properties.Appearance.Options.UseFont = True
        Me.txttutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txttutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttutar.Properties.DisplayFormat.FormatString = "n2"
        Me.txttutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttutar.Properties.EditFormat.FormatString = "n2"
        Me.txttutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttutar.Properties.Mask.EditMask = "n2"
        Me.txttutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txttutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttutar.Properties.NullText = "0,00 TL"
        Me.txttutar.Size = New System.Drawing.Size(197, 30)
        Me.txttutar.StyleController = Me.LayoutControl1
        Me.txttutar.TabIndex = 9
        '
        'txtkaskod
        '
        Me.txtkaskod.EnterMoveNextControl = True
        Me.txtkaskod.Location = New System.Drawing.Point(77, 48)
        Me.txtkaskod.MaximumSize = New System.Drawing.Size(0, 32)
        Me.txtkaskod.Name = "txtkaskod"
        Me.txtkaskod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtkaskod.Properties.Appearance.Options.UseBackColor = True
        Me.txtkaskod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtkaskod.Properties.ReadOnly = True
        Me.txtkaskod.Size = New System.Drawing.Size(197, 20)
        Me.txtkaskod.StyleController = Me.LayoutControl1
        Me.txtkaskod.TabIndex = 10
        '
        'txtkasadi
        '
        Me.txtkasadi.Location = New System.Drawing.Point(77, 84)
        Me.txtkasadi.Name = "txtkasadi"
        Me.txtkasadi.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtkasadi.Properties.Appearance.Options.UseBackColor = True
        Me.txtkasadi.Properties.AutoHeight = False
        Me.txtkasadi.Properties.ReadOnly = True
        Me.txtkasadi.Size = New System.Drawing.Size(465, 32)
        Me.txtkasadi.StyleController = Me.LayoutControl1
        Me.txtkasadi.TabIndex = 11
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(145, 402)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(129, 53)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 12
        Me.SimpleButton1.Text = "Yeni"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Enabled = False
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(278, 402)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(129, 53)
        Me.SimpleButton2.StyleController = Me.LayoutControl1
        Me.SimpleButton2.TabIndex = 13
        Me.SimpleButton2.Text = "Yazdır"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton3.Location = New System.Drawing.Point(411, 402)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(131, 53)
        Me.SimpleButton3.StyleController = Me.LayoutControl1
        Me.SimpleButton3.TabIndex = 14
        Me.SimpleButton3.Text = "Kapat"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(12, 402)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(129, 53)
        Me.SimpleButton4.StyleController = Me.LayoutControl1
        Me.SimpleButton4.TabIndex = 15
        Me.SimpleButton4.Text = "Kaydet"
        '
        'txtid
        '
        Me.txtid.Enabled = False
        Me.txtid.EnterMoveNextControl = True
        Me.txtid.Location = New System.Drawing.Point(343, 12)
        Me.txtid.Name = "txtid"
        Me.txtid.Properties.AllowFocused = False
        Me.txtid.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtid.Properties.Appearance.Options.UseBackColor = True
        Me.txtid.Properties.Appearance.Options.UseTextOptions = True
        Me.txtid.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtid.Properties.DisplayFormat.FormatString = "n0"
        Me.txtid.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtid.Properties.EditFormat.FormatString = "n0"
        Me.txtid.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtid.Properties.Mask.EditMask = "n0"
        Me.txtid.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtid.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtid.Properties.NullText = "0"
        Me.txtid.Properties.ReadOnly = True
        Me.txtid.Size = New System.Drawing.Size(199, 20)
        Me.txtid.StyleController = Me.LayoutControl1
        Me.txtid.TabIndex = 16
        '
        'txtsube
        '
        Me.txtsube.Location = New System.Drawing.Point(278, 48)
        Me.txtsube.Name = "txtsube"
        Me.txtsube.Size = New System.Drawing.Size(264, 20)
        Me.txtsube.StyleController = Me.LayoutControl1
        Me.txtsube.TabIndex = 17
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lblcarkod, Me.LayoutControlItem2, Me.lblcarunvan, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem12, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(554, 467)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lblcarkod
        '
        Me.lblcarkod.Control = Me.txtkarsikod
        Me.lblcarkod.Location = New System.Drawing.Point(0, 108)
        Me.lblcarkod.MaxSize = New System.Drawing.Size(0, 36)
        Me.lblcarkod.MinSize = New System.Drawing.Size(110, 36)
        Me.lblcarkod.Name = "lblcarkod"
        Me.lblcarkod.Size = New System.Drawing.Size(266, 36)
        Me.lblcarkod.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblcarkod.Text = "Cari Kodu"
        Me.lblcarkod.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txttarih
        Me.LayoutControlItem2.Enabled = False
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 36)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(266, 36)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Tarih"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(53, 13)
        '
        'lblcarunvan
        '
        Me.lblcarunvan.Control = Me.txtkarunvan
        Me.lblcarunvan.Location = New System.Drawing.Point(0, 144)
        Me.lblcarunvan.MaxSize = New System.Drawing.Size(0, 36)
        Me.lblcarunvan.MinSize = New System.Drawing.Size(110, 36)
        Me.lblcarunvan.Name = "lblcarunvan"
        Me.lblcarunvan.Size = New System.Drawing.Size(534, 36)
        Me.lblcarunvan.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblcarunvan.Text = "Cari Ünvan"
        Me.lblcarunvan.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtevarkno1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(110, 36)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(266, 36)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Evrak No"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem5.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutControlItem5.Control = Me.txtaciklama
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 87)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(70, 87)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(534, 87)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Açıklama"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txttutar
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 303)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(266, 34)
        Me.LayoutControlItem6.Text = "Tutar"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.SimpleButton1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(133, 390)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(133, 57)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SimpleButton2
        Me.LayoutControlItem10.Location = New System.Drawing.Point(266, 390)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(133, 57)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.SimpleButton3
        Me.LayoutControlItem11.Location = New System.Drawing.Point(399, 390)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(135, 57)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtkasadi
        Me.LayoutControlItem8.Enabled = False
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(110, 36)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(534, 36)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Kasa Adı"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtkaskod
        Me.LayoutControlItem7.Enabled = False
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 36)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(266, 36)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Kasa Kodu"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(266, 108)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(268, 36)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(266, 180)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(268, 36)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(266, 303)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(268, 34)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SimpleButton4
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 390)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(133, 57)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtid
        Me.LayoutControlItem1.Enabled = False
        Me.LayoutControlItem1.Location = New System.Drawing.Point(266, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(268, 36)
        Me.LayoutControlItem1.Text = "Kayıt No"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 337)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(534, 53)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtsube
        Me.LayoutControlItem3.Location = New System.Drawing.Point(266, 36)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(268, 36)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'FrmKasaHar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 467)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("FrmKasaHar.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmKasaHar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kasa Ödeme"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtkarsikod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtevarkno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkaskod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkasadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsube.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblcarkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblcarunvan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtkarsikod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txttarih As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtkarunvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtevarkno1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtaciklama As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txttutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtkaskod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtkasadi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblcarkod As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblcarunvan As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtid As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtsube As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
End Class
