Partial Class FrmTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTransfer))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTarih = New DevExpress.XtraEditors.DateEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.chkFis = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFatura = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIade = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkBilgiFisi = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.chkFis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBilgiFisi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 27)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1287, 423)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 30
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.CheckBoxSelectorColumnWidth = 60
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Tarih"
        Me.GridColumn1.DisplayFormat.FormatString = "d"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.FieldName = "FATFISTAR"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "FATFISTAR", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 79
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Saat"
        Me.GridColumn2.FieldName = "FATFISSAAT"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Fiş Tipi"
        Me.GridColumn3.FieldName = "FATFISTIPI2"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Evrak No"
        Me.GridColumn4.FieldName = "FATFISEVRAKNO1"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 6
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.BackColor = System.Drawing.SystemColors.HotTrack
        Me.GridColumn5.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.GridColumn5.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn5.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn5.AppearanceHeader.BackColor = System.Drawing.SystemColors.HotTrack
        Me.GridColumn5.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn5.Caption = "Genel Toplam"
        Me.GridColumn5.DisplayFormat.FormatString = "n2"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "FATFISGENTOPLAM"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FATFISGENTOPLAM", "{0:n2}")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 9
        Me.GridColumn5.Width = 76
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Kdv Matrahı"
        Me.GridColumn6.DisplayFormat.FormatString = "n2"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "FATFISKDVMATRAHI"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 7
        Me.GridColumn6.Width = 83
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Kdv Tutarı"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "FATFISKDVTUTARI"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 8
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Müşteri Kodu"
        Me.GridColumn8.FieldName = "FATFISCARKOD"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 4
        Me.GridColumn8.Width = 85
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Müşteri Ünvanı"
        Me.GridColumn9.FieldName = "FATFISCARUNVAN"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 5
        Me.GridColumn9.Width = 104
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.BackColor = System.Drawing.Color.DarkGreen
        Me.GridColumn10.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.GridColumn10.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn10.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn10.AppearanceHeader.BackColor = System.Drawing.Color.DarkGreen
        Me.GridColumn10.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn10.Caption = "Açık Hesap"
        Me.GridColumn10.DisplayFormat.FormatString = "n2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "ACIK"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowFocus = False
        Me.GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ACIK", "{0:n2}")})
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 10
        Me.GridColumn10.Width = 88
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.BackColor = System.Drawing.Color.DarkGreen
        Me.GridColumn11.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.GridColumn11.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn11.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn11.AppearanceHeader.BackColor = System.Drawing.Color.DarkGreen
        Me.GridColumn11.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn11.Caption = "Nakit"
        Me.GridColumn11.DisplayFormat.FormatString = "n2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "NAKIT"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "NAKIT", "{0:n2}")})
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 11
        Me.GridColumn11.Width = 90
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.BackColor = System.Drawing.Color.DarkGreen
        Me.GridColumn12.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.GridColumn12.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn12.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn12.AppearanceHeader.BackColor = System.Drawing.Color.DarkGreen
        Me.GridColumn12.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn12.Caption = "Banka"
        Me.GridColumn12.DisplayFormat.FormatString = "n2"
        Me.GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn12.FieldName = "BANKA"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowFocus = False
        Me.GridColumn12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BANKA", "{0:n2}")})
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 12
        Me.GridColumn12.Width = 94
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.BackColor = System.Drawing.Color.DarkGreen
        Me.GridColumn13.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.GridColumn13.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn13.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn13.AppearanceHeader.BackColor = System.Drawing.Color.DarkGreen
        Me.GridColumn13.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn13.Caption = "Çek"
        Me.GridColumn13.DisplayFormat.FormatString = "n2"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "CEK"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowFocus = False
        Me.GridColumn13.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CEK", "{0:n2}")})
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 13
        Me.GridColumn13.Width = 92
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridColumn14.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.GridColumn14.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn14.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn14.AppearanceHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GridColumn14.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn14.Caption = "Para Üstü"
        Me.GridColumn14.DisplayFormat.FormatString = "{0:n2}"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "PARAUSTU"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PARAUSTU", "{0:n2}")})
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 14
        Me.GridColumn14.Width = 94
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Primary
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(1154, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(145, 43)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "Etaya Aktar"
        '
        'txtTarih
        '
        Me.txtTarih.EditValue = Nothing
        Me.txtTarih.Location = New System.Drawing.Point(89, 41)
        Me.txtTarih.Name = "txtTarih"
        Me.txtTarih.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.txtTarih.Properties.Appearance.Options.UseBorderColor = True
        Me.txtTarih.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtTarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Size = New System.Drawing.Size(145, 20)
        Me.txtTarih.TabIndex = 2
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(687, 40)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(164, 40)
        Me.SimpleButton2.TabIndex = 3
        Me.SimpleButton2.Text = "Listele/Yenile"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(18, 48)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 19)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "İlk Tarih"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl1.Location = New System.Drawing.Point(8, 107)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1291, 452)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Satış Listesi"
        '
        'chkFis
        '
        Me.chkFis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFis.EditValue = True
        Me.chkFis.Location = New System.Drawing.Point(251, 39)
        Me.chkFis.Name = "chkFis"
        Me.chkFis.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.chkFis.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.chkFis.Properties.Appearance.Options.UseBorderColor = True
        Me.chkFis.Properties.Appearance.Options.UseFont = True
        Me.chkFis.Properties.AutoHeight = False
        Me.chkFis.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.chkFis.Properties.Caption = "Fiş"
        Me.chkFis.Size = New System.Drawing.Size(102, 40)
        Me.chkFis.TabIndex = 6
        '
        'chkFatura
        '
        Me.chkFatura.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chkFatura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkFatura.EditValue = True
        Me.chkFatura.Location = New System.Drawing.Point(363, 39)
        Me.chkFatura.Name = "chkFatura"
        Me.chkFatura.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.chkFatura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.chkFatura.Properties.Appearance.Options.UseBorderColor = True
        Me.chkFatura.Properties.Appearance.Options.UseFont = True
        Me.chkFatura.Properties.AutoHeight = False
        Me.chkFatura.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.chkFatura.Properties.Caption = "Fatura"
        Me.chkFatura.Size = New System.Drawing.Size(102, 40)
        Me.chkFatura.TabIndex = 6
        '
        'chkIade
        '
        Me.chkIade.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chkIade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkIade.EditValue = True
        Me.chkIade.Location = New System.Drawing.Point(579, 39)
        Me.chkIade.Name = "chkIade"
        Me.chkIade.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.chkIade.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.chkIade.Properties.Appearance.Options.UseBorderColor = True
        Me.chkIade.Properties.Appearance.Options.UseFont = True
        Me.chkIade.Properties.AutoHeight = False
        Me.chkIade.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.chkIade.Properties.Caption = "İade"
        Me.chkIade.Size = New System.Drawing.Size(102, 40)
        Me.chkIade.TabIndex = 6
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton3.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.SimpleButton3.Appearance.Options.UseBackColor = True
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.Location = New System.Drawing.Point(1003, 61)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(145, 40)
        Me.SimpleButton3.TabIndex = 7
        Me.SimpleButton3.Text = "Tümünü Seç"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton4.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Warning
        Me.SimpleButton4.Appearance.Options.UseBackColor = True
        Me.SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton4.Location = New System.Drawing.Point(1154, 61)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(145, 40)
        Me.SimpleButton4.TabIndex = 7
        Me.SimpleButton4.Text = "Tümünü Kaldır"
        '
        'chkBilgiFisi
        '
        Me.chkBilgiFisi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chkBilgiFisi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.chkBilgiFisi.EditValue = True
        Me.chkBilgiFisi.Location = New System.Drawing.Point(471, 39)
        Me.chkBilgiFisi.Name = "chkBilgiFisi"
        Me.chkBilgiFisi.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.chkBilgiFisi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.chkBilgiFisi.Properties.Appearance.Options.UseBorderColor = True
        Me.chkBilgiFisi.Properties.Appearance.Options.UseFont = True
        Me.chkBilgiFisi.Properties.AutoHeight = False
        Me.chkBilgiFisi.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.chkBilgiFisi.Properties.Caption = "Bilgi Fişi"
        Me.chkBilgiFisi.Size = New System.Drawing.Size(102, 40)
        Me.chkBilgiFisi.TabIndex = 6
        '
        'FrmTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1306, 565)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.chkIade)
        Me.Controls.Add(Me.chkBilgiFisi)
        Me.Controls.Add(Me.chkFatura)
        Me.Controls.Add(Me.chkFis)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.txtTarih)
        Me.Controls.Add(Me.SimpleButton1)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmTransfer.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTransfer"
        Me.Text = "Transfer"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.chkFis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFatura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBilgiFisi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
