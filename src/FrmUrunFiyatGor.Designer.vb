<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUrunFiyatGor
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUrunFiyatGor))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.txtStkKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkCins = New DevExpress.XtraEditors.TextEdit()
        Me.txtBakiye = New DevExpress.XtraEditors.TextEdit()
        Me.txtMensei = New DevExpress.XtraEditors.TextEdit()
        Me.txtKdvOrani = New DevExpress.XtraEditors.TextEdit()
        Me.txtBarKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtFiyat = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkCins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBakiye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensei.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKdvOrani.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiyat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Controls.Add(Me.txtStkKod)
        Me.LayoutControl1.Controls.Add(Me.txtStkCins)
        Me.LayoutControl1.Controls.Add(Me.txtBakiye)
        Me.LayoutControl1.Controls.Add(Me.txtMensei)
        Me.LayoutControl1.Controls.Add(Me.txtKdvOrani)
        Me.LayoutControl1.Controls.Add(Me.txtBarKod)
        Me.LayoutControl1.Controls.Add(Me.txtFiyat)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(662, 399)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = Global.SyvaTo.My.Resources.Resources.ResimHata2
        Me.PictureEdit1.Location = New System.Drawing.Point(428, 56)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(232, 216)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        Me.PictureEdit1.TabIndex = 7
        '
        'txtStkKod
        '
        Me.txtStkKod.EnterMoveNextControl = True
        Me.txtStkKod.Location = New System.Drawing.Point(144, 56)
        Me.txtStkKod.MaximumSize = New System.Drawing.Size(0, 35)
        Me.txtStkKod.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtStkKod.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!)
        Me.txtStkKod.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.txtStkKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkKod.Properties.Appearance.Options.UseFont = True
        Me.txtStkKod.Properties.Appearance.Options.UseForeColor = True
        Me.txtStkKod.Properties.AutoHeight = False
        Me.txtStkKod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtStkKod.Properties.ReadOnly = True
        Me.txtStkKod.Size = New System.Drawing.Size(280, 35)
        Me.txtStkKod.StyleController = Me.LayoutControl1
        Me.txtStkKod.TabIndex = 4
        '
        'txtStkCins
        '
        Me.txtStkCins.EnterMoveNextControl = True
        Me.txtStkCins.Location = New System.Drawing.Point(144, 100)
        Me.txtStkCins.MaximumSize = New System.Drawing.Size(0, 35)
        Me.txtStkCins.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtStkCins.Name = "txtStkCins"
        Me.txtStkCins.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtStkCins.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!)
        Me.txtStkCins.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.txtStkCins.Properties.Appearance.Options.UseBackColor = True
        Me.txtStkCins.Properties.Appearance.Options.UseFont = True
        Me.txtStkCins.Properties.Appearance.Options.UseForeColor = True
        Me.txtStkCins.Properties.AutoHeight = False
        Me.txtStkCins.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtStkCins.Properties.ReadOnly = True
        Me.txtStkCins.Size = New System.Drawing.Size(280, 35)
        Me.txtStkCins.StyleController = Me.LayoutControl1
        Me.txtStkCins.TabIndex = 5
        '
        'txtBakiye
        '
        Me.txtBakiye.EditValue = "0,00"
        Me.txtBakiye.EnterMoveNextControl = True
        Me.txtBakiye.Location = New System.Drawing.Point(144, 232)
        Me.txtBakiye.MaximumSize = New System.Drawing.Size(0, 35)
        Me.txtBakiye.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtBakiye.Name = "txtBakiye"
        Me.txtBakiye.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtBakiye.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!)
        Me.txtBakiye.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.txtBakiye.Properties.Appearance.Options.UseBackColor = True
        Me.txtBakiye.Properties.Appearance.Options.UseFont = True
        Me.txtBakiye.Properties.Appearance.Options.UseForeColor = True
        Me.txtBakiye.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBakiye.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBakiye.Properties.AutoHeight = False
        Me.txtBakiye.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBakiye.Properties.ReadOnly = True
        Me.txtBakiye.Size = New System.Drawing.Size(280, 35)
        Me.txtBakiye.StyleController = Me.LayoutControl1
        Me.txtBakiye.TabIndex = 6
        '
        'txtMensei
        '
        Me.txtMensei.EnterMoveNextControl = True
        Me.txtMensei.Location = New System.Drawing.Point(144, 144)
        Me.txtMensei.MaximumSize = New System.Drawing.Size(0, 35)
        Me.txtMensei.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtMensei.Name = "txtMensei"
        Me.txtMensei.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtMensei.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!)
        Me.txtMensei.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.txtMensei.Properties.Appearance.Options.UseBackColor = True
        Me.txtMensei.Properties.Appearance.Options.UseFont = True
        Me.txtMensei.Properties.Appearance.Options.UseForeColor = True
        Me.txtMensei.Properties.AutoHeight = False
        Me.txtMensei.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMensei.Properties.ReadOnly = True
        Me.txtMensei.Size = New System.Drawing.Size(280, 35)
        Me.txtMensei.StyleController = Me.LayoutControl1
        Me.txtMensei.TabIndex = 8
        '
        'txtKdvOrani
        '
        Me.txtKdvOrani.EnterMoveNextControl = True
        Me.txtKdvOrani.Location = New System.Drawing.Point(144, 188)
        Me.txtKdvOrani.MaximumSize = New System.Drawing.Size(0, 35)
        Me.txtKdvOrani.MinimumSize = New System.Drawing.Size(0, 35)
        Me.txtKdvOrani.Name = "txtKdvOrani"
        Me.txtKdvOrani.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtKdvOrani.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!)
        Me.txtKdvOrani.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.txtKdvOrani.Properties.Appearance.Options.UseBackColor = True
        Me.txtKdvOrani.Properties.Appearance.Options.UseFont = True
        Me.txtKdvOrani.Properties.Appearance.Options.UseForeColor = True
        Me.txtKdvOrani.Properties.Appearance.Options.UseTextOptions = True
        Me.txtKdvOrani.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtKdvOrani.Properties.AutoHeight = False
        Me.txtKdvOrani.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtKdvOrani.Properties.DisplayFormat.FormatString = "n0"
        Me.txtKdvOrani.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKdvOrani.Properties.EditFormat.FormatString = "n0"
        Me.txtKdvOrani.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKdvOrani.Properties.Mask.EditMask = "n0"
        Me.txtKdvOrani.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtKdvOrani.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtKdvOrani.Properties.NullText = "0"
        Me.txtKdvOrani.Properties.ReadOnly = True
        Me.txtKdvOrani.Size = New System.Drawing.Size(280, 35)
        Me.txtKdvOrani.StyleController = Me.LayoutControl1
        Me.txtKdvOrani.TabIndex = 9
        '
        'txtBarKod
        '
        Me.txtBarKod.Location = New System.Drawing.Point(144, 2)
        Me.txtBarKod.MaximumSize = New System.Drawing.Size(0, 35)
        Me.txtBarKod.MinimumSize = New System.Drawing.Size(0, 45)
        Me.txtBarKod.Name = "txtBarKod"
        Me.txtBarKod.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!)
        Me.txtBarKod.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.txtBarKod.Properties.Appearance.Options.UseFont = True
        Me.txtBarKod.Properties.Appearance.Options.UseForeColor = True
        Me.txtBarKod.Properties.AutoHeight = False
        Me.txtBarKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 45, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Delete), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtBarKod.Size = New System.Drawing.Size(516, 45)
        Me.txtBarKod.StyleController = Me.LayoutControl1
        Me.txtBarKod.TabIndex = 10
        '
        'txtFiyat
        '
        Me.txtFiyat.Location = New System.Drawing.Point(2, 276)
        Me.txtFiyat.MaximumSize = New System.Drawing.Size(0, 75)
        Me.txtFiyat.MinimumSize = New System.Drawing.Size(0, 75)
        Me.txtFiyat.Name = "txtFiyat"
        Me.txtFiyat.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtFiyat.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 45.0!)
        Me.txtFiyat.Properties.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.txtFiyat.Properties.Appearance.Options.UseBackColor = True
        Me.txtFiyat.Properties.Appearance.Options.UseFont = True
        Me.txtFiyat.Properties.Appearance.Options.UseForeColor = True
        Me.txtFiyat.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFiyat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFiyat.Properties.AutoHeight = False
        Me.txtFiyat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFiyat.Properties.DisplayFormat.FormatString = "n2"
        Me.txtFiyat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiyat.Properties.EditFormat.FormatString = "n2"
        Me.txtFiyat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiyat.Properties.Mask.EditMask = "n2"
        Me.txtFiyat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFiyat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFiyat.Properties.NullText = "0,00"
        Me.txtFiyat.Properties.ReadOnly = True
        Me.txtFiyat.Size = New System.Drawing.Size(422, 75)
        Me.txtFiyat.StyleController = Me.LayoutControl1
        Me.txtFiyat.TabIndex = 11
        '
        'SimpleButton1
        '
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(428, 276)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(0, 100)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(232, 100)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 12
        Me.SimpleButton1.Text = "Kapat"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.SimpleLabelItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(662, 399)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 13.0!)
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.Control = Me.txtStkKod
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(426, 44)
        Me.LayoutControlItem1.Text = "Ürün Kodu"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(139, 21)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 13.0!)
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.Control = Me.txtStkCins
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(426, 44)
        Me.LayoutControlItem2.Text = "Ürün Cinsi"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(139, 21)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 13.0!)
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.Control = Me.txtBakiye
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 230)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(426, 44)
        Me.LayoutControlItem3.Text = "Bakiye"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(139, 21)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.PictureEdit1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(426, 54)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 220)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 13.0!)
        Me.LayoutControlItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem5.Control = Me.txtMensei
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 142)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(426, 44)
        Me.LayoutControlItem5.Text = "Menşei"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(139, 21)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 13.0!)
        Me.LayoutControlItem6.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem6.Control = Me.txtKdvOrani
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(426, 44)
        Me.LayoutControlItem6.Text = "Kdv (%)"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(139, 21)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 13.0!)
        Me.LayoutControlItem7.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem7.Control = Me.txtBarKod
        Me.LayoutControlItem7.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.barcode
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(662, 54)
        Me.LayoutControlItem7.Text = "Barkod Giriniz "
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(139, 32)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtFiyat
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 274)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 100)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(54, 70)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(426, 100)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.SimpleButton1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(426, 274)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(236, 125)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 10.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleLabelItem1.AppearanceItemCaption.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Warning
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 374)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(426, 25)
        Me.SimpleLabelItem1.Text = "KDV Dahil"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'FrmUrunFiyatGor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton1
        Me.ClientSize = New System.Drawing.Size(662, 399)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmUrunFiyatGor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ürün Fiyatı Sorgulama"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkCins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBakiye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensei.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKdvOrani.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiyat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtStkKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStkCins As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBakiye As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMensei As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtKdvOrani As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBarKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFiyat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
End Class
