Partial Class FrmIadeFatura
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIadeFatura))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.txtevrakno1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtfistar = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnshow = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabinfo = New DevExpress.XtraTab.XtraTabPage()
        Me.tabdetay = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGiderNo = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtneden = New DevExpress.XtraEditors.MemoEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnyukari = New DevExpress.XtraEditors.SimpleButton()
        Me.btnasagi = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsil = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecIslemTip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnEkle = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBirim = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTutar = New DevExpress.XtraEditors.TextEdit()
        Me.txtFiyat = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkCins = New DevExpress.XtraEditors.TextEdit()
        Me.txtMalTop = New DevExpress.XtraEditors.TextEdit()
        Me.txtKdvTop = New DevExpress.XtraEditors.TextEdit()
        Me.txtGenelTop2 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtbarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtMiktar = New DevExpress.XtraEditors.SpinEdit()
        Me.txtBarKod2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtStkKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtKdvYuz = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGenelTop = New DevExpress.XtraEditors.TextEdit()
        Me.btngeri = New DevExpress.XtraEditors.SimpleButton()
        Me.txtbaslik = New DevExpress.XtraEditors.LabelControl()
        Me.BunifuElipse1 = New ns1.BunifuElipse(Me.components)
        Me.BunifuElipse2 = New ns1.BunifuElipse(Me.components)
        Me.txtCarKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtIadeRefNo = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtevrakno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtfistar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabinfo.SuspendLayout()
        Me.tabdetay.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.txtGiderNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtneden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecIslemTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiyat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkCins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMalTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKdvTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGenelTop2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBarKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKdvYuz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGenelTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIadeRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtevrakno1
        '
        Me.txtevrakno1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtevrakno1.Location = New System.Drawing.Point(665, 286)
        Me.txtevrakno1.Name = "txtevrakno1"
        Me.txtevrakno1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 60.0!)
        Me.txtevrakno1.Properties.Appearance.Options.UseFont = True
        Me.txtevrakno1.Properties.DisplayFormat.FormatString = "t"
        Me.txtevrakno1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtevrakno1.Properties.EditFormat.FormatString = "t"
        Me.txtevrakno1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtevrakno1.Properties.Mask.EditMask = "t"
        Me.txtevrakno1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
        Me.txtevrakno1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtevrakno1.Size = New System.Drawing.Size(519, 120)
        Me.txtevrakno1.TabIndex = 1
        '
        'txtfistar
        '
        Me.txtfistar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtfistar.EditValue = Nothing
        Me.txtfistar.Location = New System.Drawing.Point(665, 103)
        Me.txtfistar.Name = "txtfistar"
        Me.txtfistar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 60.0!)
        Me.txtfistar.Properties.Appearance.Options.UseFont = True
        Me.txtfistar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 70, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtfistar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtfistar.Size = New System.Drawing.Size(519, 120)
        Me.txtfistar.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 90.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(19, 85)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(625, 145)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Belge Tarihi"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 90.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(19, 264)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(588, 145)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Belge Saati"
        '
        'btnshow
        '
        Me.btnshow.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnshow.Appearance.Font = New System.Drawing.Font("Tahoma", 50.0!)
        Me.btnshow.Appearance.Options.UseFont = True
        Me.btnshow.ImageOptions.Image = CType(resources.GetObject("btnshow.ImageOptions.Image"), System.Drawing.Image)
        Me.btnshow.Location = New System.Drawing.Point(665, 430)
        Me.btnshow.Name = "btnshow"
        Me.btnshow.Size = New System.Drawing.Size(519, 148)
        Me.btnshow.TabIndex = 2
        Me.btnshow.Text = "Belge Getir"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 56)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabinfo
        Me.XtraTabControl1.Size = New System.Drawing.Size(1318, 696)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabinfo, Me.tabdetay})
        '
        'tabinfo
        '
        Me.tabinfo.Controls.Add(Me.txtfistar)
        Me.tabinfo.Controls.Add(Me.btnshow)
        Me.tabinfo.Controls.Add(Me.txtevrakno1)
        Me.tabinfo.Controls.Add(Me.LabelControl2)
        Me.tabinfo.Controls.Add(Me.LabelControl1)
        Me.tabinfo.Name = "tabinfo"
        Me.tabinfo.Size = New System.Drawing.Size(1316, 663)
        Me.tabinfo.Text = "XtraTabPage1"
        '
        'tabdetay
        '
        Me.tabdetay.Controls.Add(Me.XtraTabControl2)
        Me.tabdetay.Controls.Add(Me.btnEkle)
        Me.tabdetay.Controls.Add(Me.txtBirim)
        Me.tabdetay.Controls.Add(Me.LabelControl10)
        Me.tabdetay.Controls.Add(Me.LabelControl9)
        Me.tabdetay.Controls.Add(Me.LabelControl8)
        Me.tabdetay.Controls.Add(Me.LabelControl7)
        Me.tabdetay.Controls.Add(Me.txtTutar)
        Me.tabdetay.Controls.Add(Me.txtFiyat)
        Me.tabdetay.Controls.Add(Me.txtStkCins)
        Me.tabdetay.Controls.Add(Me.txtMalTop)
        Me.tabdetay.Controls.Add(Me.txtKdvTop)
        Me.tabdetay.Controls.Add(Me.txtGenelTop2)
        Me.tabdetay.Controls.Add(Me.SimpleButton1)
        Me.tabdetay.Controls.Add(Me.LabelControl6)
        Me.tabdetay.Controls.Add(Me.LabelControl5)
        Me.tabdetay.Controls.Add(Me.LabelControl4)
        Me.tabdetay.Controls.Add(Me.SimpleButton2)
        Me.tabdetay.Controls.Add(Me.SimpleButton3)
        Me.tabdetay.Controls.Add(Me.SimpleButton4)
        Me.tabdetay.Controls.Add(Me.SimpleButton5)
        Me.tabdetay.Controls.Add(Me.SimpleButton6)
        Me.tabdetay.Controls.Add(Me.SimpleButton7)
        Me.tabdetay.Controls.Add(Me.SimpleButton8)
        Me.tabdetay.Controls.Add(Me.SimpleButton9)
        Me.tabdetay.Controls.Add(Me.SimpleButton10)
        Me.tabdetay.Controls.Add(Me.SimpleButton11)
        Me.tabdetay.Controls.Add(Me.SimpleButton13)
        Me.tabdetay.Controls.Add(Me.SimpleButton14)
        Me.tabdetay.Controls.Add(Me.SimpleButton15)
        Me.tabdetay.Controls.Add(Me.txtbarkod)
        Me.tabdetay.Controls.Add(Me.txtMiktar)
        Me.tabdetay.Name = "tabdetay"
        Me.tabdetay.Size = New System.Drawing.Size(1316, 663)
        Me.tabdetay.Text = "XtraTabPage2"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl2.AppearancePage.Header.Options.UseTextOptions = True
        Me.XtraTabControl2.AppearancePage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl2.Location = New System.Drawing.Point(3, 3)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.PaintStyleName = "Skin"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage2
        Me.XtraTabControl2.Size = New System.Drawing.Size(923, 650)
        Me.XtraTabControl2.TabIndex = 68
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2, Me.XtraTabPage4, Me.XtraTabPage3})
        Me.XtraTabControl2.TabPageWidth = 80
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton16)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage2.Controls.Add(Me.txtGiderNo)
        Me.XtraTabPage2.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage2.Controls.Add(Me.GridControl1)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton12)
        Me.XtraTabPage2.Controls.Add(Me.btnyukari)
        Me.XtraTabPage2.Controls.Add(Me.btnasagi)
        Me.XtraTabPage2.Controls.Add(Me.btnsil)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(921, 617)
        Me.XtraTabPage2.Text = "Kalem Bilgileri"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton16.Enabled = False
        Me.SimpleButton16.ImageOptions.Image = CType(resources.GetObject("SimpleButton16.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton16.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton16.Location = New System.Drawing.Point(719, 513)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(96, 100)
        Me.SimpleButton16.TabIndex = 72
        Me.SimpleButton16.Text = "Yazdır"
        '
        'LabelControl11
        '
        Me.LabelControl11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl11.Location = New System.Drawing.Point(10, 483)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl11.TabIndex = 71
        Me.LabelControl11.Text = "Gider Pusula No"
        '
        'txtGiderNo
        '
        Me.txtGiderNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtGiderNo.Location = New System.Drawing.Point(99, 471)
        Me.txtGiderNo.Name = "txtGiderNo"
        Me.txtGiderNo.Properties.MaxLength = 40
        Me.txtGiderNo.Size = New System.Drawing.Size(270, 36)
        Me.txtGiderNo.TabIndex = 70
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.txtneden)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 513)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(569, 100)
        Me.GroupControl1.TabIndex = 69
        Me.GroupControl1.Text = "İade Nedeni"
        '
        'txtneden
        '
        Me.txtneden.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtneden.Location = New System.Drawing.Point(2, 23)
        Me.txtneden.Name = "txtneden"
        Me.txtneden.Properties.MaxLength = 80
        Me.txtneden.Properties.NullValuePrompt = "İade Nedenini Giriniz ..."
        Me.txtneden.Size = New System.Drawing.Size(565, 75)
        Me.txtneden.TabIndex = 68
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(813, 463)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.ControlText
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GridView1.Appearance.Row.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.ControlText
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.Row.Options.UseForeColor = True
        Me.GridView1.Appearance.ViewCaption.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.ViewCaption.Options.UseBackColor = True
        Me.GridView1.AutoFillColumn = Me.GridColumn1
        Me.GridView1.ColumnPanelRowHeight = 25
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6})
        Me.GridView1.DetailHeight = 325
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.ViewCaption = "Demo Mağaza"
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "Ürün Açıklaması"
        Me.GridColumn1.FieldName = "FATHARSTKCINS"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 197
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Birim"
        Me.GridColumn2.FieldName = "FATHARSTKBRM"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 50
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Miktar"
        Me.GridColumn3.DisplayFormat.FormatString = "n3"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "FATHARMIKTAR"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 65
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Fiyat"
        Me.GridColumn4.DisplayFormat.FormatString = "n2"
        Me.GridColumn4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn4.FieldName = "FATHARFIYAT"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 49
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Tutar"
        Me.GridColumn5.DisplayFormat.FormatString = "n2"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "FATHARTUTAR"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 57
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Ürün Kodu"
        Me.GridColumn6.FieldName = "FATHARSTKKOD"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton12.ImageOptions.Image = CType(resources.GetObject("SimpleButton12.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton12.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton12.Location = New System.Drawing.Point(821, 513)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(96, 100)
        Me.SimpleButton12.TabIndex = 64
        Me.SimpleButton12.Text = "Kaydet"
        '
        'btnyukari
        '
        Me.btnyukari.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnyukari.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.up48
        Me.btnyukari.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnyukari.Location = New System.Drawing.Point(821, 8)
        Me.btnyukari.Name = "btnyukari"
        Me.btnyukari.Size = New System.Drawing.Size(96, 58)
        Me.btnyukari.TabIndex = 65
        '
        'btnasagi
        '
        Me.btnasagi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnasagi.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.down48
        Me.btnasagi.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnasagi.Location = New System.Drawing.Point(821, 72)
        Me.btnasagi.Name = "btnasagi"
        Me.btnasagi.Size = New System.Drawing.Size(96, 58)
        Me.btnasagi.TabIndex = 66
        '
        'btnsil
        '
        Me.btnsil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnsil.Enabled = False
        Me.btnsil.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.Delete48
        Me.btnsil.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnsil.Location = New System.Drawing.Point(821, 136)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(96, 58)
        Me.btnsil.TabIndex = 67
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GridControl2)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(921, 617)
        Me.XtraTabPage4.Text = "Seçim Listesi"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(921, 617)
        Me.GridControl2.TabIndex = 8
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GridView2.Appearance.HeaderPanel.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.ControlText
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GridView2.Appearance.Row.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.ControlText
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Appearance.Row.Options.UseForeColor = True
        Me.GridView2.Appearance.ViewCaption.BackColor = System.Drawing.Color.White
        Me.GridView2.Appearance.ViewCaption.Options.UseBackColor = True
        Me.GridView2.AutoFillColumn = Me.GridColumn7
        Me.GridView2.ColumnPanelRowHeight = 25
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12})
        Me.GridView2.DetailHeight = 325
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsCustomization.AllowSort = False
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.RowAutoHeight = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsView.ShowViewCaption = True
        Me.GridView2.RowHeight = 50
        Me.GridView2.ViewCaption = "Demo Mağaza"
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceCell.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn7.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.Caption = "Ürün Açıklaması"
        Me.GridColumn7.FieldName = "FATHARSTKCINS"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.FixedWidth = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 0
        Me.GridColumn7.Width = 197
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Birim"
        Me.GridColumn8.FieldName = "FATHARSTKBRM"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 1
        Me.GridColumn8.Width = 50
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Miktar"
        Me.GridColumn9.DisplayFormat.FormatString = "n3"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "FATHARMIKTAR"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 2
        Me.GridColumn9.Width = 248
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Fiyat"
        Me.GridColumn10.DisplayFormat.FormatString = "n2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "FATHARFIYAT"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 3
        Me.GridColumn10.Width = 49
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Tutar"
        Me.GridColumn11.DisplayFormat.FormatString = "n2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "FATHARTUTAR"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 4
        Me.GridColumn11.Width = 57
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Ürün Kodu"
        Me.GridColumn12.FieldName = "FATHARSTKKOD"
        Me.GridColumn12.Name = "GridColumn12"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GridControl3)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(921, 617)
        Me.XtraTabPage3.Text = "Tahsilat Bilgileri"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SecIslemTip})
        Me.GridControl3.Size = New System.Drawing.Size(921, 617)
        Me.GridControl3.TabIndex = 5
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView3.ColumnPanelRowHeight = 35
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16})
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.RowHeight = 40
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "İşlem Tipi"
        Me.GridColumn13.ColumnEdit = Me.SecIslemTip
        Me.GridColumn13.FieldName = "FTISLTIP"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 0
        '
        'SecIslemTip
        '
        Me.SecIslemTip.AutoHeight = False
        Me.SecIslemTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecIslemTip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMNO", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMKOD", "Name2"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMACIKLAMA", "Name3", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMTIPI", "Name4", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.SecIslemTip.Name = "SecIslemTip"
        Me.SecIslemTip.NullText = ""
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Tutar"
        Me.GridColumn14.DisplayFormat.FormatString = "n2"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "FTTUTAR"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "FTTUTAR", "{0:n2}")})
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 1
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Kart Kodu"
        Me.GridColumn15.FieldName = "FTISLKOD"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 2
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Kart Açıklaması"
        Me.GridColumn16.FieldName = "FTKARTACIK"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 3
        '
        'btnEkle
        '
        Me.btnEkle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEkle.Enabled = False
        Me.btnEkle.ImageOptions.Image = CType(resources.GetObject("btnEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEkle.Location = New System.Drawing.Point(998, 131)
        Me.btnEkle.Name = "btnEkle"
        Me.btnEkle.Size = New System.Drawing.Size(311, 34)
        Me.btnEkle.TabIndex = 63
        Me.btnEkle.Text = "Ekle"
        '
        'txtBirim
        '
        Me.txtBirim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBirim.Location = New System.Drawing.Point(1130, 53)
        Me.txtBirim.Name = "txtBirim"
        Me.txtBirim.Size = New System.Drawing.Size(0, 13)
        Me.txtBirim.TabIndex = 62
        '
        'LabelControl10
        '
        Me.LabelControl10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(1127, 100)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl10.TabIndex = 62
        Me.LabelControl10.Text = "Tutar"
        '
        'LabelControl9
        '
        Me.LabelControl9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(934, 100)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl9.TabIndex = 62
        Me.LabelControl9.Text = "Fiyat"
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(934, 53)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl8.TabIndex = 62
        Me.LabelControl8.Text = "Miktar"
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(934, 16)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl7.TabIndex = 62
        Me.LabelControl7.Text = "Ürün Cinsi"
        '
        'txtTutar
        '
        Me.txtTutar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTutar.Location = New System.Drawing.Point(1176, 88)
        Me.txtTutar.Name = "txtTutar"
        Me.txtTutar.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.txtTutar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.txtTutar.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtTutar.Properties.Appearance.Options.UseBackColor = True
        Me.txtTutar.Properties.Appearance.Options.UseFont = True
        Me.txtTutar.Properties.Appearance.Options.UseForeColor = True
        Me.txtTutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTutar.Properties.DisplayFormat.FormatString = "N2"
        Me.txtTutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTutar.Properties.EditFormat.FormatString = "N2"
        Me.txtTutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTutar.Properties.Mask.EditMask = "N2"
        Me.txtTutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTutar.Properties.NullText = "0,00"
        Me.txtTutar.Properties.ReadOnly = True
        Me.txtTutar.Size = New System.Drawing.Size(133, 40)
        Me.txtTutar.TabIndex = 61
        '
        'txtFiyat
        '
        Me.txtFiyat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFiyat.Location = New System.Drawing.Point(998, 88)
        Me.txtFiyat.Name = "txtFiyat"
        Me.txtFiyat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.txtFiyat.Properties.Appearance.Options.UseFont = True
        Me.txtFiyat.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFiyat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFiyat.Properties.DisplayFormat.FormatString = "N2"
        Me.txtFiyat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiyat.Properties.EditFormat.FormatString = "N2"
        Me.txtFiyat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFiyat.Properties.Mask.EditMask = "N2"
        Me.txtFiyat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtFiyat.Properties.NullText = "0,00"
        Me.txtFiyat.Properties.ReadOnly = True
        Me.txtFiyat.Size = New System.Drawing.Size(126, 40)
        Me.txtFiyat.TabIndex = 61
        '
        'txtStkCins
        '
        Me.txtStkCins.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStkCins.Location = New System.Drawing.Point(998, 6)
        Me.txtStkCins.Name = "txtStkCins"
        Me.txtStkCins.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.txtStkCins.Properties.Appearance.Options.UseFont = True
        Me.txtStkCins.Properties.ReadOnly = True
        Me.txtStkCins.Size = New System.Drawing.Size(311, 36)
        Me.txtStkCins.TabIndex = 61
        '
        'txtMalTop
        '
        Me.txtMalTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMalTop.Location = New System.Drawing.Point(1069, 493)
        Me.txtMalTop.Name = "txtMalTop"
        Me.txtMalTop.Properties.AllowFocused = False
        Me.txtMalTop.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtMalTop.Properties.Appearance.Font = New System.Drawing.Font("Microsoft New Tai Lue", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtMalTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtMalTop.Properties.Appearance.Options.UseFont = True
        Me.txtMalTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMalTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMalTop.Properties.AutoHeight = False
        Me.txtMalTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMalTop.Properties.DisplayFormat.FormatString = "n2"
        Me.txtMalTop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMalTop.Properties.EditFormat.FormatString = "n2"
        Me.txtMalTop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMalTop.Properties.HideSelection = False
        Me.txtMalTop.Properties.Mask.EditMask = "n2"
        Me.txtMalTop.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMalTop.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMalTop.Properties.NullText = "0,00"
        Me.txtMalTop.Properties.ReadOnly = True
        Me.txtMalTop.Size = New System.Drawing.Size(242, 26)
        Me.txtMalTop.TabIndex = 58
        '
        'txtKdvTop
        '
        Me.txtKdvTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKdvTop.Location = New System.Drawing.Point(1069, 524)
        Me.txtKdvTop.Name = "txtKdvTop"
        Me.txtKdvTop.Properties.AllowFocused = False
        Me.txtKdvTop.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtKdvTop.Properties.Appearance.Font = New System.Drawing.Font("Microsoft New Tai Lue", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtKdvTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtKdvTop.Properties.Appearance.Options.UseFont = True
        Me.txtKdvTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtKdvTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtKdvTop.Properties.AutoHeight = False
        Me.txtKdvTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtKdvTop.Properties.DisplayFormat.FormatString = "n2"
        Me.txtKdvTop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKdvTop.Properties.EditFormat.FormatString = "n2"
        Me.txtKdvTop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKdvTop.Properties.HideSelection = False
        Me.txtKdvTop.Properties.Mask.EditMask = "n2"
        Me.txtKdvTop.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtKdvTop.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtKdvTop.Properties.NullText = "0,00"
        Me.txtKdvTop.Properties.ReadOnly = True
        Me.txtKdvTop.Size = New System.Drawing.Size(242, 26)
        Me.txtKdvTop.TabIndex = 59
        '
        'txtGenelTop2
        '
        Me.txtGenelTop2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGenelTop2.Location = New System.Drawing.Point(1069, 555)
        Me.txtGenelTop2.Name = "txtGenelTop2"
        Me.txtGenelTop2.Properties.AllowFocused = False
        Me.txtGenelTop2.Properties.Appearance.BackColor = System.Drawing.SystemColors.Highlight
        Me.txtGenelTop2.Properties.Appearance.BackColor2 = System.Drawing.SystemColors.Highlight
        Me.txtGenelTop2.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtGenelTop2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft New Tai Lue", 20.0!)
        Me.txtGenelTop2.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtGenelTop2.Properties.Appearance.Options.UseBackColor = True
        Me.txtGenelTop2.Properties.Appearance.Options.UseBorderColor = True
        Me.txtGenelTop2.Properties.Appearance.Options.UseFont = True
        Me.txtGenelTop2.Properties.Appearance.Options.UseForeColor = True
        Me.txtGenelTop2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGenelTop2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGenelTop2.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.txtGenelTop2.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtGenelTop2.Properties.AppearanceReadOnly.BorderColor = System.Drawing.Color.Transparent
        Me.txtGenelTop2.Properties.AppearanceReadOnly.Options.UseBorderColor = True
        Me.txtGenelTop2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGenelTop2.Properties.DisplayFormat.FormatString = "n2"
        Me.txtGenelTop2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGenelTop2.Properties.EditFormat.FormatString = "n2"
        Me.txtGenelTop2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGenelTop2.Properties.HideSelection = False
        Me.txtGenelTop2.Properties.Mask.EditMask = "n2"
        Me.txtGenelTop2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGenelTop2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGenelTop2.Properties.NullText = "0,00"
        Me.txtGenelTop2.Properties.ReadOnly = True
        Me.txtGenelTop2.Size = New System.Drawing.Size(242, 56)
        Me.txtGenelTop2.TabIndex = 60
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Location = New System.Drawing.Point(932, 215)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton1.TabIndex = 10
        Me.SimpleButton1.Text = "7"
        '
        'LabelControl6
        '
        Me.LabelControl6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(932, 497)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(85, 19)
        Me.LabelControl6.TabIndex = 42
        Me.LabelControl6.Text = "Mal Toplamı"
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(932, 528)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(52, 19)
        Me.LabelControl5.TabIndex = 42
        Me.LabelControl5.Text = "Kdv (%)"
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(932, 570)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(131, 19)
        Me.LabelControl4.TabIndex = 42
        Me.LabelControl4.Text = "İade Genel Toplamı"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Appearance.Options.UseForeColor = True
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Location = New System.Drawing.Point(1026, 215)
        Me.SimpleButton2.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton2.TabIndex = 11
        Me.SimpleButton2.Text = "8"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton3.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Appearance.Options.UseForeColor = True
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.Location = New System.Drawing.Point(1120, 215)
        Me.SimpleButton3.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton3.TabIndex = 12
        Me.SimpleButton3.Text = "9"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton4.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Appearance.Options.UseForeColor = True
        Me.SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton4.Location = New System.Drawing.Point(932, 284)
        Me.SimpleButton4.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton4.TabIndex = 7
        Me.SimpleButton4.Text = "4"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Appearance.Options.UseForeColor = True
        Me.SimpleButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton5.Location = New System.Drawing.Point(1026, 284)
        Me.SimpleButton5.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton5.TabIndex = 8
        Me.SimpleButton5.Text = "5"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton6.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Appearance.Options.UseForeColor = True
        Me.SimpleButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton6.Location = New System.Drawing.Point(1120, 284)
        Me.SimpleButton6.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton6.TabIndex = 9
        Me.SimpleButton6.Text = "6"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Appearance.Options.UseForeColor = True
        Me.SimpleButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton7.Location = New System.Drawing.Point(932, 353)
        Me.SimpleButton7.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton7.TabIndex = 4
        Me.SimpleButton7.Text = "1"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.Appearance.Options.UseForeColor = True
        Me.SimpleButton8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton8.Location = New System.Drawing.Point(1026, 353)
        Me.SimpleButton8.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton8.TabIndex = 5
        Me.SimpleButton8.Text = "2"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Appearance.Options.UseForeColor = True
        Me.SimpleButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton9.Location = New System.Drawing.Point(1120, 353)
        Me.SimpleButton9.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton9.TabIndex = 6
        Me.SimpleButton9.Text = "3"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.Appearance.Options.UseForeColor = True
        Me.SimpleButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton10.Location = New System.Drawing.Point(932, 422)
        Me.SimpleButton10.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(184, 65)
        Me.SimpleButton10.TabIndex = 13
        Me.SimpleButton10.Text = "0"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.Appearance.Options.UseForeColor = True
        Me.SimpleButton11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton11.Location = New System.Drawing.Point(1120, 422)
        Me.SimpleButton11.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(90, 65)
        Me.SimpleButton11.TabIndex = 14
        Me.SimpleButton11.Text = ","
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton13.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.Appearance.Options.UseForeColor = True
        Me.SimpleButton13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton13.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.Back2_48
        Me.SimpleButton13.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton13.Location = New System.Drawing.Point(1214, 215)
        Me.SimpleButton13.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(97, 65)
        Me.SimpleButton13.TabIndex = 3
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton14.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.Appearance.Options.UseForeColor = True
        Me.SimpleButton14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton14.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton14.Location = New System.Drawing.Point(1214, 284)
        Me.SimpleButton14.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(97, 65)
        Me.SimpleButton14.TabIndex = 2
        Me.SimpleButton14.Text = "C"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton15.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.Appearance.Options.UseForeColor = True
        Me.SimpleButton15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton15.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton15.Location = New System.Drawing.Point(1214, 353)
        Me.SimpleButton15.MinimumSize = New System.Drawing.Size(0, 134)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(97, 134)
        Me.SimpleButton15.TabIndex = 1
        Me.SimpleButton15.Text = "Giriş"
        '
        'txtbarkod
        '
        Me.txtbarkod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbarkod.EditValue = ""
        Me.txtbarkod.Location = New System.Drawing.Point(932, 169)
        Me.txtbarkod.MaximumSize = New System.Drawing.Size(406, 0)
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.txtbarkod.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtbarkod.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtbarkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtbarkod.Properties.Appearance.Options.UseFont = True
        Me.txtbarkod.Properties.Appearance.Options.UseForeColor = True
        Me.txtbarkod.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.White
        Me.txtbarkod.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.txtbarkod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions2.Image = Global.SyvaTo.My.Resources.Resources.barcode2_32x32
        Me.txtbarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F6), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbarkod.Properties.NullValuePrompt = "Barkodu Buraya Okutunuz ..."
        Me.txtbarkod.Size = New System.Drawing.Size(379, 44)
        Me.txtbarkod.TabIndex = 0
        '
        'txtMiktar
        '
        Me.txtMiktar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMiktar.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMiktar.Location = New System.Drawing.Point(998, 44)
        Me.txtMiktar.Name = "txtMiktar"
        Me.txtMiktar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.txtMiktar.Properties.Appearance.Options.UseFont = True
        Me.txtMiktar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtMiktar.Properties.DisplayFormat.FormatString = "N3"
        Me.txtMiktar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.EditFormat.FormatString = "n2"
        Me.txtMiktar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMiktar.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.txtMiktar.Properties.Mask.EditMask = "N3"
        Me.txtMiktar.Properties.NullText = "0,00"
        Me.txtMiktar.Size = New System.Drawing.Size(126, 40)
        Me.txtMiktar.TabIndex = 61
        '
        'txtBarKod2
        '
        Me.txtBarKod2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBarKod2.Location = New System.Drawing.Point(619, 2)
        Me.txtBarKod2.Name = "txtBarKod2"
        Me.txtBarKod2.Properties.AutoHeight = False
        Me.txtBarKod2.Properties.ReadOnly = True
        Me.txtBarKod2.Size = New System.Drawing.Size(10, 37)
        Me.txtBarKod2.TabIndex = 61
        Me.txtBarKod2.Visible = False
        '
        'txtStkKod
        '
        Me.txtStkKod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStkKod.Location = New System.Drawing.Point(605, 2)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Properties.AutoHeight = False
        Me.txtStkKod.Properties.ReadOnly = True
        Me.txtStkKod.Size = New System.Drawing.Size(10, 37)
        Me.txtStkKod.TabIndex = 61
        Me.txtStkKod.Visible = False
        '
        'txtKdvYuz
        '
        Me.txtKdvYuz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKdvYuz.Location = New System.Drawing.Point(631, 2)
        Me.txtKdvYuz.Name = "txtKdvYuz"
        Me.txtKdvYuz.Properties.Appearance.Options.UseTextOptions = True
        Me.txtKdvYuz.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtKdvYuz.Properties.AutoHeight = False
        Me.txtKdvYuz.Properties.DisplayFormat.FormatString = "N2"
        Me.txtKdvYuz.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKdvYuz.Properties.EditFormat.FormatString = "N2"
        Me.txtKdvYuz.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKdvYuz.Properties.Mask.EditMask = "N2"
        Me.txtKdvYuz.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtKdvYuz.Properties.NullText = "0,00"
        Me.txtKdvYuz.Properties.ReadOnly = True
        Me.txtKdvYuz.Size = New System.Drawing.Size(10, 37)
        Me.txtKdvYuz.TabIndex = 61
        Me.txtKdvYuz.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(5, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Microsoft PhagsPa", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl3.Location = New System.Drawing.Point(944, 11)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(202, 27)
        Me.LabelControl3.TabIndex = 42
        Me.LabelControl3.Text = "Belge Genel Toplamı"
        Me.LabelControl3.Visible = False
        '
        'txtGenelTop
        '
        Me.txtGenelTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGenelTop.EditValue = "0"
        Me.txtGenelTop.Location = New System.Drawing.Point(937, 1)
        Me.txtGenelTop.Name = "txtGenelTop"
        Me.txtGenelTop.Properties.AllowFocused = False
        Me.txtGenelTop.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(5, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.txtGenelTop.Properties.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(5, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.txtGenelTop.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(5, Byte), Integer), CType(CType(5, Byte), Integer))
        Me.txtGenelTop.Properties.Appearance.Font = New System.Drawing.Font("Microsoft PhagsPa", 20.0!)
        Me.txtGenelTop.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtGenelTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtGenelTop.Properties.Appearance.Options.UseBorderColor = True
        Me.txtGenelTop.Properties.Appearance.Options.UseFont = True
        Me.txtGenelTop.Properties.Appearance.Options.UseForeColor = True
        Me.txtGenelTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGenelTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGenelTop.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.Transparent
        Me.txtGenelTop.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtGenelTop.Properties.AppearanceReadOnly.BorderColor = System.Drawing.Color.Transparent
        Me.txtGenelTop.Properties.AppearanceReadOnly.Options.UseBorderColor = True
        Me.txtGenelTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGenelTop.Properties.DisplayFormat.FormatString = "n2"
        Me.txtGenelTop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGenelTop.Properties.EditFormat.FormatString = "n2"
        Me.txtGenelTop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGenelTop.Properties.HideSelection = False
        Me.txtGenelTop.Properties.Mask.EditMask = "n2"
        Me.txtGenelTop.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGenelTop.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGenelTop.Properties.NullText = "0,00"
        Me.txtGenelTop.Properties.ReadOnly = True
        Me.txtGenelTop.Size = New System.Drawing.Size(396, 54)
        Me.txtGenelTop.TabIndex = 41
        Me.txtGenelTop.Visible = False
        '
        'btngeri
        '
        Me.btngeri.Enabled = False
        Me.btngeri.ImageOptions.Image = CType(resources.GetObject("btngeri.ImageOptions.Image"), System.Drawing.Image)
        Me.btngeri.Location = New System.Drawing.Point(12, 8)
        Me.btngeri.Name = "btngeri"
        Me.btngeri.Size = New System.Drawing.Size(98, 42)
        Me.btngeri.TabIndex = 5
        Me.btngeri.Text = "Geri"
        '
        'txtbaslik
        '
        Me.txtbaslik.Appearance.Font = New System.Drawing.Font("Century Gothic", 15.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.txtbaslik.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.txtbaslik.Appearance.Options.UseFont = True
        Me.txtbaslik.Appearance.Options.UseForeColor = True
        Me.txtbaslik.Location = New System.Drawing.Point(116, 18)
        Me.txtbaslik.Name = "txtbaslik"
        Me.txtbaslik.Size = New System.Drawing.Size(235, 23)
        Me.txtbaslik.TabIndex = 6
        Me.txtbaslik.Text = "İade Belge Bilgileri Girişi"
        '
        'BunifuElipse1
        '
        Me.BunifuElipse1.ElipseRadius = 7
        Me.BunifuElipse1.TargetControl = Me.txtGenelTop
        '
        'BunifuElipse2
        '
        Me.BunifuElipse2.ElipseRadius = 7
        Me.BunifuElipse2.TargetControl = Me.txtGenelTop2
        '
        'txtCarKod
        '
        Me.txtCarKod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCarKod.Location = New System.Drawing.Point(643, 2)
        Me.txtCarKod.Name = "txtCarKod"
        Me.txtCarKod.Properties.AutoHeight = False
        Me.txtCarKod.Properties.ReadOnly = True
        Me.txtCarKod.Size = New System.Drawing.Size(10, 37)
        Me.txtCarKod.TabIndex = 61
        Me.txtCarKod.Visible = False
        '
        'txtRefNo
        '
        Me.txtRefNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRefNo.Location = New System.Drawing.Point(593, 2)
        Me.txtRefNo.Name = "txtRefNo"
        Me.txtRefNo.Properties.AutoHeight = False
        Me.txtRefNo.Properties.ReadOnly = True
        Me.txtRefNo.Size = New System.Drawing.Size(10, 37)
        Me.txtRefNo.TabIndex = 61
        Me.txtRefNo.Visible = False
        '
        'txtIadeRefNo
        '
        Me.txtIadeRefNo.Location = New System.Drawing.Point(659, 3)
        Me.txtIadeRefNo.Name = "txtIadeRefNo"
        Me.txtIadeRefNo.Size = New System.Drawing.Size(100, 36)
        Me.txtIadeRefNo.TabIndex = 2
        Me.txtIadeRefNo.Visible = False
        '
        'FrmIadeFatura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1336, 754)
        Me.Controls.Add(Me.txtIadeRefNo)
        Me.Controls.Add(Me.txtbaslik)
        Me.Controls.Add(Me.btngeri)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtGenelTop)
        Me.Controls.Add(Me.txtBarKod2)
        Me.Controls.Add(Me.txtKdvYuz)
        Me.Controls.Add(Me.txtRefNo)
        Me.Controls.Add(Me.txtStkKod)
        Me.Controls.Add(Me.txtCarKod)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmIadeFatura.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmIadeFatura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İade İşlemleri"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.txtevrakno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfistar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabinfo.ResumeLayout(False)
        Me.tabinfo.PerformLayout()
        Me.tabdetay.ResumeLayout(False)
        Me.tabdetay.PerformLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.txtGiderNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtneden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecIslemTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiyat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkCins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMalTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKdvTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGenelTop2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMiktar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBarKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKdvYuz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGenelTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIadeRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
