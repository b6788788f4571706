<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmManav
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
        Me.components = New System.ComponentModel.Container()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.TileViewColumn2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumn4 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumn5 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.TileViewColumn6 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.TileViewColumn1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOkCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDara = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTutar = New DevExpress.XtraEditors.TextEdit()
        Me.txtMiktar = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFiyat = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtKdvNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkBirim = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkKod = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkCins = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.TileView2 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.TileViewColumn3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl3 = New DevExpress.XtraEditors.SeparatorControl()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiyat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKdvNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkBirim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkCins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileViewColumn2
        '
        Me.TileViewColumn2.Caption = "Grup Adi"
        Me.TileViewColumn2.FieldName = "STKGRPADI"
        Me.TileViewColumn2.Name = "TileViewColumn2"
        Me.TileViewColumn2.Visible = True
        Me.TileViewColumn2.VisibleIndex = 1
        '
        'TileViewColumn4
        '
        Me.TileViewColumn4.Caption = "Cins"
        Me.TileViewColumn4.FieldName = "STKCINSI"
        Me.TileViewColumn4.Name = "TileViewColumn4"
        Me.TileViewColumn4.Visible = True
        Me.TileViewColumn4.VisibleIndex = 1
        '
        'TileViewColumn5
        '
        Me.TileViewColumn5.Caption = "Resim"
        Me.TileViewColumn5.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.TileViewColumn5.FieldName = "STKRESIM"
        Me.TileViewColumn5.Name = "TileViewColumn5"
        Me.TileViewColumn5.Visible = True
        Me.TileViewColumn5.VisibleIndex = 2
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'TileViewColumn6
        '
        Me.TileViewColumn6.Caption = "Fiyat"
        Me.TileViewColumn6.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.TileViewColumn6.FieldName = "STKFIYAT"
        Me.TileViewColumn6.Name = "TileViewColumn6"
        Me.TileViewColumn6.Visible = True
        Me.TileViewColumn6.VisibleIndex = 3
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "n3"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n3"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Mask.EditMask = "n3"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridControl1.Location = New System.Drawing.Point(0, 69)
        Me.GridControl1.MainView = Me.TileView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1191, 92)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        Me.TileView1.Appearance.ItemFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.TileView1.Appearance.ItemFocused.Options.UseBackColor = True
        Me.TileView1.Appearance.ItemNormal.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.TileView1.Appearance.ItemNormal.ForeColor = System.Drawing.Color.White
        Me.TileView1.Appearance.ItemNormal.Options.UseBackColor = True
        Me.TileView1.Appearance.ItemNormal.Options.UseForeColor = True
        Me.TileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumn1, Me.TileViewColumn2})
        Me.TileView1.GridControl = Me.GridControl1
        Me.TileView1.Name = "TileView1"
        Me.TileView1.OptionsTiles.IndentBetweenGroups = 12
        Me.TileView1.OptionsTiles.IndentBetweenItems = 1
        Me.TileView1.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(1)
        Me.TileView1.OptionsTiles.ItemSize = New System.Drawing.Size(248, 88)
        Me.TileView1.OptionsTiles.Padding = New System.Windows.Forms.Padding(2)
        Me.TileView1.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.TileView1.OptionsView.BackgroundColorMode = DevExpress.XtraGrid.Views.Tile.BackgroundColorMode.FromItemAppearance
        Me.TileView1.TileRows.Add(TableRowDefinition1)
        TileItemElement1.Appearance.Normal.Font = New System.Drawing.Font("SF UI Display Light", 15.0!)
        TileItemElement1.Appearance.Normal.Options.UseFont = True
        TileItemElement1.Column = Me.TileViewColumn2
        TileItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement1.Text = "TileViewColumn2"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileView1.TileTemplate.Add(TileItemElement1)
        Me.TileViewColumn1.Caption = "Grup Kodu"
        Me.TileViewColumn1.FieldName = "STKGRPKOD"
        Me.TileViewColumn1.Name = "TileViewColumn1"
        Me.TileViewColumn1.Visible = True
        Me.TileViewColumn1.VisibleIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.ContentImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.PanelControl1.Controls.Add(Me.SeparatorControl3)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.btnExit)
        Me.PanelControl1.Controls.Add(Me.btnOkCancel)
        Me.PanelControl1.Controls.Add(Me.btnOk)
        Me.PanelControl1.Controls.Add(Me.btnDara)
        Me.PanelControl1.Controls.Add(Me.txtTutar)
        Me.PanelControl1.Controls.Add(Me.txtMiktar)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.txtFiyat)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtKdvNo)
        Me.PanelControl1.Controls.Add(Me.txtStkBirim)
        Me.PanelControl1.Controls.Add(Me.txtStkKod)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 469)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1191, 136)
        Me.PanelControl1.TabIndex = 2
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureEdit1.EditValue = Global.SyvaTo.My.Resources.Resources.ResimHata2
        Me.PictureEdit1.Location = New System.Drawing.Point(3, 3)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(135, 131)
        Me.PictureEdit1.TabIndex = 4
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Appearance.Font = New System.Drawing.Font("SF UI Display", 12.25!)
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.icons8_close_pane_64px
        Me.btnExit.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnExit.Location = New System.Drawing.Point(1037, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(151, 131)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Kapat"
        '
        'btnOkCancel
        '
        Me.btnOkCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOkCancel.Appearance.Font = New System.Drawing.Font("SF UI Display", 12.25!)
        Me.btnOkCancel.Appearance.Options.UseFont = True
        Me.btnOkCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOkCancel.Enabled = False
        Me.btnOkCancel.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.icons8_industrial_scales_disconnected_64px
        Me.btnOkCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnOkCancel.Location = New System.Drawing.Point(731, 4)
        Me.btnOkCancel.Name = "btnOkCancel"
        Me.btnOkCancel.Size = New System.Drawing.Size(151, 131)
        Me.btnOkCancel.TabIndex = 3
        Me.btnOkCancel.Text = "Tamam && " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kapat"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Appearance.Font = New System.Drawing.Font("SF UI Display", 12.25!)
        Me.btnOk.Appearance.Options.UseFont = True
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Enabled = False
        Me.btnOk.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.icons8_industrial_scales_connected_64px_2
        Me.btnOk.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnOk.Location = New System.Drawing.Point(578, 4)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(151, 131)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "Tamam"
        '
        'btnDara
        '
        Me.btnDara.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDara.Appearance.Font = New System.Drawing.Font("SF UI Display", 12.25!)
        Me.btnDara.Appearance.Options.UseFont = True
        Me.btnDara.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDara.Enabled = False
        Me.btnDara.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.icons8_industrial_scales_connecting_64px
        Me.btnDara.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnDara.Location = New System.Drawing.Point(884, 4)
        Me.btnDara.Name = "btnDara"
        Me.btnDara.Size = New System.Drawing.Size(151, 131)
        Me.btnDara.TabIndex = 3
        Me.btnDara.Text = "Dara Al"
        '
        'txtTutar
        '
        Me.txtTutar.Location = New System.Drawing.Point(200, 89)
        Me.txtTutar.Name = "txtTutar"
        Me.txtTutar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.txtTutar.Properties.Appearance.Options.UseFont = True
        Me.txtTutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTutar.Properties.DisplayFormat.FormatString = "n3"
        Me.txtTutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTutar.Properties.EditFormat.FormatString = "n3"
        Me.txtTutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTutar.Properties.NullText = "0,000"
        Me.txtTutar.Properties.ReadOnly = True
        Me.txtTutar.Size = New System.Drawing.Size(159, 36)
        Me.txtTutar.TabIndex = 1
        '
        'txtMiktar
        '
        Me.txtMiktar.Location = New System.Drawing.Point(200, 50)
        Me.txtMiktar.Name = "txtMiktar"
        Me.txtMiktar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.txtMiktar.Properties.Appearance.Options.UseFont = True
        Me.txtMiktar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMiktar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMiktar.Properties.DisplayFormat.FormatString = "n3"
        Me.txtMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.EditFormat.FormatString = "n3"
        Me.txtMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.NullText = "0,000"
        Me.txtMiktar.Properties.ReadOnly = True
        Me.txtMiktar.Size = New System.Drawing.Size(159, 36)
        Me.txtMiktar.TabIndex = 1
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(146, 97)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(32, 18)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Tutar"
        '
        'txtFiyat
        '
        Me.txtFiyat.Location = New System.Drawing.Point(200, 11)
        Me.txtFiyat.Name = "txtFiyat"
        Me.txtFiyat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.txtFiyat.Properties.Appearance.Options.UseFont = True
        Me.txtFiyat.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFiyat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFiyat.Properties.DisplayFormat.FormatString = "n3"
        Me.txtFiyat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiyat.Properties.EditFormat.FormatString = "n3"
        Me.txtFiyat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiyat.Properties.NullText = "0,000"
        Me.txtFiyat.Properties.ReadOnly = True
        Me.txtFiyat.Size = New System.Drawing.Size(159, 36)
        Me.txtFiyat.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(146, 58)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(40, 18)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Miktar"
        '
        'txtKdvNo
        '
        Me.txtKdvNo.Location = New System.Drawing.Point(365, 11)
        Me.txtKdvNo.Name = "txtKdvNo"
        Me.txtKdvNo.Properties.ReadOnly = True
        Me.txtKdvNo.Size = New System.Drawing.Size(97, 36)
        Me.txtKdvNo.TabIndex = 1
        Me.txtKdvNo.Visible = False
        '
        'txtStkBirim
        '
        Me.txtStkBirim.Location = New System.Drawing.Point(365, 50)
        Me.txtStkBirim.Name = "txtStkBirim"
        Me.txtStkBirim.Properties.ReadOnly = True
        Me.txtStkBirim.Size = New System.Drawing.Size(97, 36)
        Me.txtStkBirim.TabIndex = 1
        Me.txtStkBirim.Visible = False
        '
        'txtStkKod
        '
        Me.txtStkKod.Location = New System.Drawing.Point(365, 89)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Properties.ReadOnly = True
        Me.txtStkKod.Size = New System.Drawing.Size(97, 36)
        Me.txtStkKod.TabIndex = 1
        Me.txtStkKod.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(146, 19)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(30, 18)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Fiyat"
        '
        'txtStkCins
        '
        Me.txtStkCins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStkCins.EditValue = ""
        Me.txtStkCins.Location = New System.Drawing.Point(0, 0)
        Me.txtStkCins.Name = "txtStkCins"
        Me.txtStkCins.Properties.Appearance.Font = New System.Drawing.Font("SF UI Display Light", 20.0!)
        Me.txtStkCins.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.txtStkCins.Properties.Appearance.Options.UseFont = True
        Me.txtStkCins.Properties.Appearance.Options.UseForeColor = True
        Me.txtStkCins.Properties.AutoHeight = False
        Me.txtStkCins.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtStkCins.Properties.ReadOnly = True
        Me.txtStkCins.Size = New System.Drawing.Size(825, 64)
        Me.txtStkCins.TabIndex = 1
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtStkCins)
        Me.PanelControl2.Controls.Add(Me.LabelControl6)
        Me.PanelControl2.Controls.Add(Me.SeparatorControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1191, 69)
        Me.PanelControl2.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("LCD", 55.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(825, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(366, 64)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "0,000"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SeparatorControl1.Location = New System.Drawing.Point(0, 64)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(1191, 5)
        Me.SeparatorControl1.TabIndex = 2
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 165)
        Me.GridControl2.MainView = Me.TileView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemPictureEdit1, Me.RepositoryItemTextEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(1191, 304)
        Me.GridControl2.TabIndex = 4
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView2})
        '
        'TileView2
        '
        Me.TileView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumn3, Me.TileViewColumn4, Me.TileViewColumn5, Me.TileViewColumn6})
        Me.TileView2.GridControl = Me.GridControl2
        Me.TileView2.Name = "TileView2"
        Me.TileView2.OptionsTiles.IndentBetweenGroups = 19
        Me.TileView2.OptionsTiles.IndentBetweenItems = 2
        Me.TileView2.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.TileView2.OptionsTiles.ItemSize = New System.Drawing.Size(220, 120)
        Me.TileView2.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView2.OptionsTiles.Padding = New System.Windows.Forms.Padding(4)
        Me.TileView2.OptionsTiles.RowCount = 0
        Me.TileView2.TileColumns.Add(TableColumnDefinition2)
        TableRowDefinition3.Length.Value = 67.0R
        TableRowDefinition4.Length.Value = 51.0R
        Me.TileView2.TileRows.Add(TableRowDefinition3)
        Me.TileView2.TileRows.Add(TableRowDefinition4)
        TileItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold)
        TileItemElement2.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(90, Byte), Integer))
        TileItemElement2.Appearance.Normal.Options.UseFont = True
        TileItemElement2.Appearance.Normal.Options.UseForeColor = True
        TileItemElement2.Appearance.Normal.Options.UseTextOptions = True
        TileItemElement2.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TileItemElement2.Column = Me.TileViewColumn4
        TileItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement2.RowIndex = 1
        TileItemElement2.StretchHorizontal = True
        TileItemElement2.Text = "TileViewColumn4"
        TileItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileItemElement2.TextLocation = New System.Drawing.Point(0, 3)
        TileItemElement3.Column = Me.TileViewColumn5
        TileItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement3.ImageOptions.ImageBorder = DevExpress.XtraEditors.TileItemElementImageBorderMode.NoBackground
        TileItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement3.StretchHorizontal = True
        TileItemElement3.Text = "TileViewColumn5"
        TileItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        TileItemElement4.Appearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(43, Byte), Integer))
        TileItemElement4.Appearance.Normal.Options.UseFont = True
        TileItemElement4.Appearance.Normal.Options.UseForeColor = True
        TileItemElement4.Column = Me.TileViewColumn6
        TileItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement4.RowIndex = 1
        TileItemElement4.StretchHorizontal = True
        TileItemElement4.Text = "TileViewColumn6"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
        TileItemElement4.TextLocation = New System.Drawing.Point(-5, -5)
        Me.TileView2.TileTemplate.Add(TileItemElement2)
        Me.TileView2.TileTemplate.Add(TileItemElement3)
        Me.TileView2.TileTemplate.Add(TileItemElement4)
        Me.TileViewColumn3.Caption = "Kod"
        Me.TileViewColumn3.FieldName = "STKKOD"
        Me.TileViewColumn3.Name = "TileViewColumn3"
        Me.TileViewColumn3.Visible = True
        Me.TileViewColumn3.VisibleIndex = 0
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.SeparatorControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SeparatorControl2.Location = New System.Drawing.Point(0, 161)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl2.Size = New System.Drawing.Size(1191, 4)
        Me.SeparatorControl2.TabIndex = 5
        '
        'SeparatorControl3
        '
        Me.SeparatorControl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.SeparatorControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.SeparatorControl3.Location = New System.Drawing.Point(0, 0)
        Me.SeparatorControl3.Name = "SeparatorControl3"
        Me.SeparatorControl3.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl3.Size = New System.Drawing.Size(1191, 3)
        Me.SeparatorControl3.TabIndex = 6
        '
        'FrmManav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1191, 605)
        Me.Controls.Add(Me.GridControl2)
        Me.Controls.Add(Me.SeparatorControl2)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = Global.SyvaTo.My.Resources.Resources.icons8_industrial_scales_connected_64px_2
        Me.MinimizeBox = False
        Me.Name = "FrmManav"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manav Reyonu Tartım Ekranı"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiyat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKdvNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkBirim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkCins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileView1 As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents txtTutar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMiktar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFiyat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStkKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnOkCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDara As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileViewColumn1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumn2 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents TileView2 As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents TileViewColumn3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumn4 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumn5 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumn6 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Public WithEvents txtStkCins As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStkBirim As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtKdvNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SeparatorControl3 As DevExpress.XtraEditors.SeparatorControl
End Class
