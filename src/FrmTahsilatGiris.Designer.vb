Partial Class FrmTahsilatGiris
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTahsilatGiris))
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtAciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabKasa = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtkasadi = New DevExpress.XtraEditors.TextEdit()
        Me.txtkaskod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtkaskartkod = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabBanka = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtBanKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtBanAciklama = New DevExpress.XtraEditors.TextEdit()
        Me.txtPosKartKod = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabCek = New DevExpress.XtraTab.XtraTabPage()
        Me.txtCarUnvan2 = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.txtCarKod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.pnlCekButtons = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblCekMesaj = New System.Windows.Forms.Label()
        Me.lblceknogir = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblcek = New System.Windows.Forms.Label()
        Me.txtCekNo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.tabacikhesap = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtkalanlimit = New DevExpress.XtraEditors.TextEdit()
        Me.txtlimit = New DevExpress.XtraEditors.TextEdit()
        Me.txtbakiye = New DevExpress.XtraEditors.TextEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtcarkod = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecIslemTip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txttutar = New DevExpress.XtraEditors.TextEdit()
        Me.txtMalTop = New DevExpress.XtraEditors.TextEdit()
        Me.txtOdenenTutar = New DevExpress.XtraEditors.TextEdit()
        Me.btnyukari = New DevExpress.XtraEditors.SimpleButton()
        Me.btnasagi = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsil = New DevExpress.XtraEditors.SimpleButton()
        Me.txtParaUstu = New DevExpress.XtraEditors.TextEdit()
        Me.btncancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnok = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOKC = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutNumlockGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblAciklama = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.TabKasa.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtkasadi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkaskod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkaskartkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBanka.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtBanKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBanAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPosKartKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCek.SuspendLayout()
        CType(Me.txtCarUnvan2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCekButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCekButtons.SuspendLayout()
        CType(Me.txtCekNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabacikhesap.SuspendLayout()
        CType(Me.txtkalanlimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtlimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbakiye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecIslemTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMalTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdenenTutar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtParaUstu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOKC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutNumlockGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAciklama, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtAciklama)
        Me.LayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton10)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton4)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton7)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton8)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton5)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton9)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton11)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton15)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton13)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton14)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton6)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.txttutar)
        Me.LayoutControl1.Controls.Add(Me.txtMalTop)
        Me.LayoutControl1.Controls.Add(Me.txtOdenenTutar)
        Me.LayoutControl1.Controls.Add(Me.btnyukari)
        Me.LayoutControl1.Controls.Add(Me.btnasagi)
        Me.LayoutControl1.Controls.Add(Me.btnsil)
        Me.LayoutControl1.Controls.Add(Me.txtParaUstu)
        Me.LayoutControl1.Controls.Add(Me.btncancel)
        Me.LayoutControl1.Controls.Add(Me.btnok)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton12)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton16)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton17)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton18)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton19)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton20)
        Me.LayoutControl1.Controls.Add(Me.chkOKC)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(949, 476, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1213, 738)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtAciklama
        '
        Me.txtAciklama.EditValue = ""
        Me.txtAciklama.Location = New System.Drawing.Point(192, 634)
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Properties.MaxLength = 80
        Me.txtAciklama.Size = New System.Drawing.Size(393, 52)
        Me.txtAciklama.StyleController = Me.LayoutControl1
        Me.txtAciklama.TabIndex = 32
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Left
        Me.XtraTabControl1.Location = New System.Drawing.Point(4, 250)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.PageImagePosition = DevExpress.XtraTab.TabPageImagePosition.Far
        Me.XtraTabControl1.SelectedTabPage = Me.TabKasa
        Me.XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Size = New System.Drawing.Size(581, 380)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabKasa, Me.TabBanka, Me.TabCek, Me.tabacikhesap})
        Me.XtraTabControl1.TabPageWidth = 70
        '
        'TabKasa
        '
        Me.TabKasa.AutoScroll = True
        Me.TabKasa.Controls.Add(Me.LayoutControl2)
        Me.TabKasa.ImageOptions.Image = CType(resources.GetObject("TabKasa.ImageOptions.Image"), System.Drawing.Image)
        Me.TabKasa.Name = "TabKasa"
        Me.TabKasa.Size = New System.Drawing.Size(513, 378)
        Me.TabKasa.Text = "Nakit"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.txtkasadi)
        Me.LayoutControl2.Controls.Add(Me.txtkaskod)
        Me.LayoutControl2.Controls.Add(Me.txtkaskartkod)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(694, 310, 650, 400)
        Me.LayoutControl2.OptionsView.RightToLeftMirroringApplied = True
        Me.LayoutControl2.Root = Me.LayoutControlGroup5
        Me.LayoutControl2.Size = New System.Drawing.Size(513, 378)
        Me.LayoutControl2.TabIndex = 3
        Me.LayoutControl2.Text = "Nakit"
        '
        'txtkasadi
        '
        Me.txtkasadi.Location = New System.Drawing.Point(177, 94)
        Me.txtkasadi.MaximumSize = New System.Drawing.Size(0, 45)
        Me.txtkasadi.Name = "txtkasadi"
        Me.txtkasadi.Properties.AutoHeight = False
        Me.txtkasadi.Size = New System.Drawing.Size(324, 41)
        Me.txtkasadi.StyleController = Me.LayoutControl2
        Me.txtkasadi.TabIndex = 2
        '
        'txtkaskod
        '
        Me.txtkaskod.Location = New System.Drawing.Point(177, 49)
        Me.txtkaskod.MaximumSize = New System.Drawing.Size(0, 45)
        Me.txtkaskod.Name = "txtkaskod"
        Me.txtkaskod.Properties.AutoHeight = False
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtkaskod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 45, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtkaskod.Size = New System.Drawing.Size(214, 41)
        Me.txtkaskod.StyleController = Me.LayoutControl2
        Me.txtkaskod.TabIndex = 0
        '
        'txtkaskartkod
        '
        Me.txtkaskartkod.Location = New System.Drawing.Point(177, 139)
        Me.txtkaskartkod.MaximumSize = New System.Drawing.Size(0, 41)
        Me.txtkaskartkod.MinimumSize = New System.Drawing.Size(0, 41)
        Me.txtkaskartkod.Name = "txtkaskartkod"
        Me.txtkaskartkod.Size = New System.Drawing.Size(324, 41)
        Me.txtkaskartkod.StyleController = Me.LayoutControl2
        Me.txtkaskartkod.TabIndex = 4
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.EmptySpaceItem2, Me.LayoutControlItem25, Me.LayoutControlItem30, Me.SimpleLabelItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup5.Name = "Root"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(513, 378)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtkaskod
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 37)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(131, 45)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(383, 45)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Kasa Kodu"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(153, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 172)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(493, 186)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtkasadi
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(131, 45)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(493, 45)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Kasa Açıklaması"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(153, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtkaskartkod
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 127)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(131, 45)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(493, 45)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "Kasa Kart Kodu"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(153, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleLabelItem1.AppearanceItemCaption.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(493, 37)
        Me.SimpleLabelItem1.Text = "Nakit Tahsilat"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(153, 33)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(383, 37)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(110, 45)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabBanka
        '
        Me.TabBanka.AutoScroll = True
        Me.TabBanka.Controls.Add(Me.LayoutControl3)
        Me.TabBanka.ImageOptions.Image = CType(resources.GetObject("TabBanka.ImageOptions.Image"), System.Drawing.Image)
        Me.TabBanka.Name = "TabBanka"
        Me.TabBanka.Size = New System.Drawing.Size(513, 378)
        Me.TabBanka.Text = "Pos"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.txtBanKod)
        Me.LayoutControl3.Controls.Add(Me.txtBanAciklama)
        Me.LayoutControl3.Controls.Add(Me.txtPosKartKod)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(694, 310, 650, 400)
        Me.LayoutControl3.OptionsView.RightToLeftMirroringApplied = True
        Me.LayoutControl3.Root = Me.LayoutControlGroup6
        Me.LayoutControl3.Size = New System.Drawing.Size(513, 378)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'txtBanKod
        '
        Me.txtBanKod.EnterMoveNextControl = True
        Me.txtBanKod.Location = New System.Drawing.Point(164, 49)
        Me.txtBanKod.MaximumSize = New System.Drawing.Size(0, 41)
        Me.txtBanKod.MinimumSize = New System.Drawing.Size(0, 41)
        Me.txtBanKod.Name = "txtBanKod"
        Me.txtBanKod.Properties.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.txtBanKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 45, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.txtBanKod.Size = New System.Drawing.Size(180, 41)
        Me.txtBanKod.StyleController = Me.LayoutControl3
        Me.txtBanKod.TabIndex = 4
        '
        'txtBanAciklama
        '
        Me.txtBanAciklama.EnterMoveNextControl = True
        Me.txtBanAciklama.Location = New System.Drawing.Point(164, 94)
        Me.txtBanAciklama.MaximumSize = New System.Drawing.Size(0, 41)
        Me.txtBanAciklama.MinimumSize = New System.Drawing.Size(0, 41)
        Me.txtBanAciklama.Name = "txtBanAciklama"
        Me.txtBanAciklama.Properties.AutoHeight = False
        Me.txtBanAciklama.Size = New System.Drawing.Size(337, 41)
        Me.txtBanAciklama.StyleController = Me.LayoutControl3
        Me.txtBanAciklama.TabIndex = 5
        '
        'txtPosKartKod
        '
        Me.txtPosKartKod.Location = New System.Drawing.Point(164, 139)
        Me.txtPosKartKod.MaximumSize = New System.Drawing.Size(0, 41)
        Me.txtPosKartKod.MinimumSize = New System.Drawing.Size(0, 41)
        Me.txtPosKartKod.Name = "txtPosKartKod"
        Me.txtPosKartKod.Size = New System.Drawing.Size(337, 41)
        Me.txtPosKartKod.StyleController = Me.LayoutControl3
        Me.txtPosKartKod.TabIndex = 6
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem31, Me.SimpleLabelItem2, Me.EmptySpaceItem4})
        Me.LayoutControlGroup6.Name = "Root"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(513, 378)
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtBanKod
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 37)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(125, 45)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(336, 45)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Pos Kodu"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(140, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtBanAciklama
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(493, 45)
        Me.LayoutControlItem27.Text = "Pos Açıklaması"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(140, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.txtPosKartKod
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 127)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(493, 231)
        Me.LayoutControlItem31.Text = "Pos Kart Kodu"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(140, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleLabelItem2.AppearanceItemCaption.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(493, 37)
        Me.SimpleLabelItem2.Text = "Pos Tahsilatı"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(140, 33)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(336, 37)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(157, 45)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabCek
        '
        Me.TabCek.Controls.Add(Me.txtCarUnvan2)
        Me.TabCek.Controls.Add(Me.SimpleButton21)
        Me.TabCek.Controls.Add(Me.SeparatorControl1)
        Me.TabCek.Controls.Add(Me.txtCarKod2)
        Me.TabCek.Controls.Add(Me.pnlCekButtons)
        Me.TabCek.Controls.Add(Me.lblCekMesaj)
        Me.TabCek.Controls.Add(Me.lblceknogir)
        Me.TabCek.Controls.Add(Me.Label2)
        Me.TabCek.Controls.Add(Me.Label1)
        Me.TabCek.Controls.Add(Me.lblcek)
        Me.TabCek.Controls.Add(Me.txtCekNo)
        Me.TabCek.Controls.Add(Me.LabelControl7)
        Me.TabCek.ImageOptions.Image = CType(resources.GetObject("TabCek.ImageOptions.Image"), System.Drawing.Image)
        Me.TabCek.Name = "TabCek"
        Me.TabCek.Size = New System.Drawing.Size(513, 378)
        Me.TabCek.Text = "XtraTabPage3"
        '
        'txtCarUnvan2
        '
        Me.txtCarUnvan2.Location = New System.Drawing.Point(146, 112)
        Me.txtCarUnvan2.MenuManager = Me.BarManager1
        Me.txtCarUnvan2.Name = "txtCarUnvan2"
        Me.txtCarUnvan2.Properties.ReadOnly = True
        Me.txtCarUnvan2.Size = New System.Drawing.Size(348, 36)
        Me.txtCarUnvan2.TabIndex = 2
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManager1.MaxItemId = 3
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.Bar1.Text = "Tools"
        Me.Bar1.Visible = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "nAKİT"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "bANKA"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1213, 40)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 778)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1213, 13)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 40)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 738)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1213, 40)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 738)
        '
        'SimpleButton21
        '
        Me.SimpleButton21.Location = New System.Drawing.Point(383, 59)
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.Size = New System.Drawing.Size(111, 45)
        Me.SimpleButton21.TabIndex = 28
        Me.SimpleButton21.Text = "Müşteri Seç"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(44, 501)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(1425, 16)
        Me.SeparatorControl1.TabIndex = 27
        '
        'txtCarKod2
        '
        Me.txtCarKod2.Location = New System.Drawing.Point(146, 62)
        Me.txtCarKod2.MenuManager = Me.BarManager1
        Me.txtCarKod2.Name = "txtCarKod2"
        Me.txtCarKod2.Properties.ReadOnly = True
        Me.txtCarKod2.Size = New System.Drawing.Size(202, 36)
        Me.txtCarKod2.TabIndex = 1
        '
        'pnlCekButtons
        '
        Me.pnlCekButtons.Controls.Add(Me.SimpleButton22)
        Me.pnlCekButtons.Location = New System.Drawing.Point(146, 242)
        Me.pnlCekButtons.Name = "pnlCekButtons"
        Me.pnlCekButtons.Size = New System.Drawing.Size(348, 71)
        Me.pnlCekButtons.TabIndex = 24
        Me.pnlCekButtons.Visible = False
        '
        'SimpleButton22
        '
        Me.SimpleButton22.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Warning
        Me.SimpleButton22.Appearance.Font = New System.Drawing.Font("Tahoma", 17.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton22.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton22.Appearance.Options.UseBackColor = True
        Me.SimpleButton22.Appearance.Options.UseFont = True
        Me.SimpleButton22.Appearance.Options.UseForeColor = True
        Me.SimpleButton22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton22.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton22.Location = New System.Drawing.Point(5, 6)
        Me.SimpleButton22.Name = "SimpleButton22"
        Me.SimpleButton22.Size = New System.Drawing.Size(338, 58)
        Me.SimpleButton22.TabIndex = 1
        Me.SimpleButton22.Text = "Ekle"
        '
        'lblCekMesaj
        '
        Me.lblCekMesaj.AutoSize = True
        Me.lblCekMesaj.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblCekMesaj.ForeColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
        Me.lblCekMesaj.Location = New System.Drawing.Point(149, 221)
        Me.lblCekMesaj.Name = "lblCekMesaj"
        Me.lblCekMesaj.Size = New System.Drawing.Size(128, 13)
        Me.lblCekMesaj.TabIndex = 0
        Me.lblCekMesaj.Text = "* Çek İle Ödeme Alınamaz ."
        '
        'lblceknogir
        '
        Me.lblceknogir.AutoSize = True
        Me.lblceknogir.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblceknogir.ForeColor = DevExpress.LookAndFeel.DXSkinColors.FillColors.Danger
        Me.lblceknogir.Location = New System.Drawing.Point(149, 46)
        Me.lblceknogir.Name = "lblceknogir"
        Me.lblceknogir.Size = New System.Drawing.Size(122, 13)
        Me.lblceknogir.TabIndex = 5
        Me.lblceknogir.Text = "* Lütfen Çek No Giriniz ...."
        Me.lblceknogir.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(19, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Müşteri Ünvanı"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(19, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Müşteri Kodu"
        '
        'lblcek
        '
        Me.lblcek.AutoSize = True
        Me.lblcek.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblcek.Location = New System.Drawing.Point(19, 191)
        Me.lblcek.Name = "lblcek"
        Me.lblcek.Size = New System.Drawing.Size(45, 13)
        Me.lblcek.TabIndex = 5
        Me.lblcek.Text = "Çek No"
        Me.lblcek.Visible = False
        '
        'txtCekNo
        '
        Me.txtCekNo.Location = New System.Drawing.Point(146, 178)
        Me.txtCekNo.Name = "txtCekNo"
        Me.txtCekNo.Properties.DisplayFormat.FormatString = "n0"
        Me.txtCekNo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCekNo.Properties.EditFormat.FormatString = "n0"
        Me.txtCekNo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCekNo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCekNo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCekNo.Properties.MaskSettings.Set("mask", "n0")
        Me.txtCekNo.Size = New System.Drawing.Size(348, 36)
        Me.txtCekNo.TabIndex = 3
        Me.txtCekNo.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.Location = New System.Drawing.Point(4, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(141, 33)
        Me.LabelControl7.TabIndex = 3
        Me.LabelControl7.Text = "Çek Tahsilatı"
        '
        'tabacikhesap
        '
        Me.tabacikhesap.Controls.Add(Me.LabelControl8)
        Me.tabacikhesap.Controls.Add(Me.LabelControl6)
        Me.tabacikhesap.Controls.Add(Me.LabelControl5)
        Me.tabacikhesap.Controls.Add(Me.LabelControl4)
        Me.tabacikhesap.Controls.Add(Me.LabelControl3)
        Me.tabacikhesap.Controls.Add(Me.LabelControl2)
        Me.tabacikhesap.Controls.Add(Me.LabelControl1)
        Me.tabacikhesap.Controls.Add(Me.txtkalanlimit)
        Me.tabacikhesap.Controls.Add(Me.txtlimit)
        Me.tabacikhesap.Controls.Add(Me.txtbakiye)
        Me.tabacikhesap.Controls.Add(Me.txtcarunvan)
        Me.tabacikhesap.Controls.Add(Me.txtcarkod)
        Me.tabacikhesap.ImageOptions.Image = CType(resources.GetObject("tabacikhesap.ImageOptions.Image"), System.Drawing.Image)
        Me.tabacikhesap.Name = "tabacikhesap"
        Me.tabacikhesap.PageVisible = False
        Me.tabacikhesap.Size = New System.Drawing.Size(513, 391)
        Me.tabacikhesap.Text = "XtraTabPage1"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(12, 61)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl8.TabIndex = 3
        Me.LabelControl8.Text = "Müşteri Kodu"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(222, 33)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Açık Hesap Tahsilatı"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(12, 228)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Kalan Limit"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(12, 191)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Kredi Limiti"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 149)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Bakiye"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 103)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Müşteri Ünvanı"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Müşteri Kodu"
        '
        'txtkalanlimit
        '
        Me.txtkalanlimit.Location = New System.Drawing.Point(101, 219)
        Me.txtkalanlimit.Name = "txtkalanlimit"
        Me.txtkalanlimit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtkalanlimit.Properties.Appearance.Options.UseBackColor = True
        Me.txtkalanlimit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtkalanlimit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtkalanlimit.Properties.DisplayFormat.FormatString = "n2"
        Me.txtkalanlimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtkalanlimit.Properties.EditFormat.FormatString = "n2"
        Me.txtkalanlimit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtkalanlimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtkalanlimit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtkalanlimit.Properties.MaskSettings.Set("mask", "n2")
        Me.txtkalanlimit.Properties.NullText = "0,00"
        Me.txtkalanlimit.Properties.ReadOnly = True
        Me.txtkalanlimit.Size = New System.Drawing.Size(177, 36)
        Me.txtkalanlimit.TabIndex = 0
        '
        'txtlimit
        '
        Me.txtlimit.Location = New System.Drawing.Point(101, 177)
        Me.txtlimit.Name = "txtlimit"
        Me.txtlimit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtlimit.Properties.Appearance.Options.UseBackColor = True
        Me.txtlimit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtlimit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtlimit.Properties.DisplayFormat.FormatString = "n2"
        Me.txtlimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlimit.Properties.EditFormat.FormatString = "n2"
        Me.txtlimit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtlimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtlimit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtlimit.Properties.MaskSettings.Set("mask", "n2")
        Me.txtlimit.Properties.NullText = "0,00"
        Me.txtlimit.Properties.ReadOnly = True
        Me.txtlimit.Size = New System.Drawing.Size(177, 36)
        Me.txtlimit.TabIndex = 0
        '
        'txtbakiye
        '
        Me.txtbakiye.Location = New System.Drawing.Point(101, 135)
        Me.txtbakiye.Name = "txtbakiye"
        Me.txtbakiye.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtbakiye.Properties.Appearance.Options.UseBackColor = True
        Me.txtbakiye.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbakiye.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbakiye.Properties.DisplayFormat.FormatString = "n2"
        Me.txtbakiye.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakiye.Properties.EditFormat.FormatString = "n2"
        Me.txtbakiye.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakiye.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbakiye.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtbakiye.Properties.MaskSettings.Set("mask", "n2")
        Me.txtbakiye.Properties.NullText = "0,00"
        Me.txtbakiye.Properties.ReadOnly = True
        Me.txtbakiye.Size = New System.Drawing.Size(177, 36)
        Me.txtbakiye.TabIndex = 0
        '
        'txtcarunvan
        '
        Me.txtcarunvan.Location = New System.Drawing.Point(101, 93)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcarunvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtcarunvan.Properties.ReadOnly = True
        Me.txtcarunvan.Size = New System.Drawing.Size(399, 36)
        Me.txtcarunvan.TabIndex = 0
        '
        'txtcarkod
        '
        Me.txtcarkod.Location = New System.Drawing.Point(101, 51)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcarkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtcarkod.Properties.ReadOnly = True
        Me.txtcarkod.Size = New System.Drawing.Size(177, 36)
        Me.txtcarkod.TabIndex = 0
        Me.txtcarkod.Visible = False
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2)
        Me.GridControl1.Location = New System.Drawing.Point(10, 68)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SecIslemTip})
        Me.GridControl1.Size = New System.Drawing.Size(569, 172)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 10.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Calibri", 10.25!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.ColumnPanelRowHeight = 35
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.RowHeight = 40
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "İşlem Tipi"
        Me.GridColumn1.ColumnEdit = Me.SecIslemTip
        Me.GridColumn1.FieldName = "FTISLTIP"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'SecIslemTip
        '
        Me.SecIslemTip.AutoHeight = False
        Me.SecIslemTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.SecIslemTip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMNO", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMKOD", "Name2"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMACIKLAMA", "Name3", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ISLEMTIPI", "Name4", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default])})
        Me.SecIslemTip.Name = "SecIslemTip"
        Me.SecIslemTip.NullText = ""
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Tutar"
        Me.GridColumn2.DisplayFormat.FormatString = "n2"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn2.FieldName = "FTTUTAR"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Kart Kodu"
        Me.GridColumn3.FieldName = "FTISLKOD"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Kart Açıklaması"
        Me.GridColumn4.FieldName = "FTKARTACIK"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.Appearance.Options.UseForeColor = True
        Me.SimpleButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton10.Location = New System.Drawing.Point(791, 548)
        Me.SimpleButton10.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(187, 70)
        Me.SimpleButton10.StyleController = Me.LayoutControl1
        Me.SimpleButton10.TabIndex = 18
        Me.SimpleButton10.Text = "0"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton4.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Appearance.Options.UseForeColor = True
        Me.SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton4.Location = New System.Drawing.Point(791, 400)
        Me.SimpleButton4.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(91, 70)
        Me.SimpleButton4.StyleController = Me.LayoutControl1
        Me.SimpleButton4.TabIndex = 12
        Me.SimpleButton4.Text = "4"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Appearance.Options.UseForeColor = True
        Me.SimpleButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton7.Location = New System.Drawing.Point(791, 474)
        Me.SimpleButton7.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(91, 70)
        Me.SimpleButton7.StyleController = Me.LayoutControl1
        Me.SimpleButton7.TabIndex = 15
        Me.SimpleButton7.Text = "1"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.Appearance.Options.UseForeColor = True
        Me.SimpleButton8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton8.Location = New System.Drawing.Point(886, 474)
        Me.SimpleButton8.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(92, 70)
        Me.SimpleButton8.StyleController = Me.LayoutControl1
        Me.SimpleButton8.TabIndex = 16
        Me.SimpleButton8.Text = "2"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Appearance.Options.UseForeColor = True
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Location = New System.Drawing.Point(886, 326)
        Me.SimpleButton2.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(92, 70)
        Me.SimpleButton2.StyleController = Me.LayoutControl1
        Me.SimpleButton2.TabIndex = 10
        Me.SimpleButton2.Text = "8"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Appearance.Options.UseForeColor = True
        Me.SimpleButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton5.Location = New System.Drawing.Point(886, 400)
        Me.SimpleButton5.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(92, 70)
        Me.SimpleButton5.StyleController = Me.LayoutControl1
        Me.SimpleButton5.TabIndex = 13
        Me.SimpleButton5.Text = "5"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Appearance.Options.UseForeColor = True
        Me.SimpleButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton9.Location = New System.Drawing.Point(982, 474)
        Me.SimpleButton9.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(92, 70)
        Me.SimpleButton9.StyleController = Me.LayoutControl1
        Me.SimpleButton9.TabIndex = 17
        Me.SimpleButton9.Text = "3"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.Appearance.Options.UseForeColor = True
        Me.SimpleButton11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton11.Location = New System.Drawing.Point(982, 548)
        Me.SimpleButton11.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(92, 70)
        Me.SimpleButton11.StyleController = Me.LayoutControl1
        Me.SimpleButton11.TabIndex = 19
        Me.SimpleButton11.Text = ","
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton15.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.Appearance.Options.UseForeColor = True
        Me.SimpleButton15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton15.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton15.Location = New System.Drawing.Point(1078, 474)
        Me.SimpleButton15.MinimumSize = New System.Drawing.Size(0, 144)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(131, 144)
        Me.SimpleButton15.StyleController = Me.LayoutControl1
        Me.SimpleButton15.TabIndex = 23
        Me.SimpleButton15.Text = "Giriş"
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 30.0!)
        Me.SimpleButton13.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.Appearance.Options.UseForeColor = True
        Me.SimpleButton13.Appearance.Options.UseTextOptions = True
        Me.SimpleButton13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleButton13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SimpleButton13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton13.ImageOptions.Image = CType(resources.GetObject("SimpleButton13.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton13.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton13.Location = New System.Drawing.Point(1078, 326)
        Me.SimpleButton13.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(131, 70)
        Me.SimpleButton13.StyleController = Me.LayoutControl1
        Me.SimpleButton13.TabIndex = 21
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton14.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.Appearance.Options.UseForeColor = True
        Me.SimpleButton14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton14.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton14.Location = New System.Drawing.Point(1078, 400)
        Me.SimpleButton14.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(131, 70)
        Me.SimpleButton14.StyleController = Me.LayoutControl1
        Me.SimpleButton14.TabIndex = 22
        Me.SimpleButton14.Text = "C"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton6.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Appearance.Options.UseForeColor = True
        Me.SimpleButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton6.Location = New System.Drawing.Point(982, 400)
        Me.SimpleButton6.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(92, 70)
        Me.SimpleButton6.StyleController = Me.LayoutControl1
        Me.SimpleButton6.TabIndex = 14
        Me.SimpleButton6.Text = "6"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton3.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Appearance.Options.UseForeColor = True
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.Location = New System.Drawing.Point(982, 326)
        Me.SimpleButton3.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(92, 70)
        Me.SimpleButton3.StyleController = Me.LayoutControl1
        Me.SimpleButton3.TabIndex = 11
        Me.SimpleButton3.Text = "9"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 25.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Location = New System.Drawing.Point(791, 326)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(90, 70)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(91, 70)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 9
        Me.SimpleButton1.Text = "7"
        '
        'txttutar
        '
        Me.txttutar.Location = New System.Drawing.Point(888, 270)
        Me.txttutar.MaximumSize = New System.Drawing.Size(406, 0)
        Me.txttutar.MinimumSize = New System.Drawing.Size(0, 40)
        Me.txttutar.Name = "txttutar"
        Me.txttutar.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 18.0!)
        Me.txttutar.Properties.Appearance.Options.UseFont = True
        Me.txttutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txttutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttutar.Properties.NullValuePrompt = "Tahsil Edilen Tutarı Giriniz ..."
        Me.txttutar.Size = New System.Drawing.Size(321, 52)
        Me.txttutar.StyleController = Me.LayoutControl1
        Me.txttutar.TabIndex = 8
        '
        'txtMalTop
        '
        Me.txtMalTop.EnterMoveNextControl = True
        Me.txtMalTop.Location = New System.Drawing.Point(888, 4)
        Me.txtMalTop.MinimumSize = New System.Drawing.Size(0, 45)
        Me.txtMalTop.Name = "txtMalTop"
        Me.txtMalTop.Properties.AllowFocused = False
        Me.txtMalTop.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.txtMalTop.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 20.0!)
        Me.txtMalTop.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtMalTop.Properties.Appearance.Options.UseBackColor = True
        Me.txtMalTop.Properties.Appearance.Options.UseFont = True
        Me.txtMalTop.Properties.Appearance.Options.UseForeColor = True
        Me.txtMalTop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMalTop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMalTop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMalTop.Properties.DisplayFormat.FormatString = "### ### ##0.00 TL"
        Me.txtMalTop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMalTop.Properties.EditFormat.FormatString = "### ### ##0.00 TL"
        Me.txtMalTop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtMalTop.Properties.Mask.EditMask = "### ### ##0.00 TL"
        Me.txtMalTop.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMalTop.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMalTop.Properties.NullText = "0,00 TL"
        Me.txtMalTop.Properties.ReadOnly = True
        Me.txtMalTop.Size = New System.Drawing.Size(321, 58)
        Me.txtMalTop.StyleController = Me.LayoutControl1
        Me.txtMalTop.TabIndex = 24
        '
        'txtOdenenTutar
        '
        Me.txtOdenenTutar.EnterMoveNextControl = True
        Me.txtOdenenTutar.Location = New System.Drawing.Point(888, 66)
        Me.txtOdenenTutar.MinimumSize = New System.Drawing.Size(0, 45)
        Me.txtOdenenTutar.Name = "txtOdenenTutar"
        Me.txtOdenenTutar.Properties.AllowFocused = False
        Me.txtOdenenTutar.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtOdenenTutar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 20.0!)
        Me.txtOdenenTutar.Properties.Appearance.Options.UseBackColor = True
        Me.txtOdenenTutar.Properties.Appearance.Options.UseFont = True
        Me.txtOdenenTutar.Properties.Appearance.Options.UseTextOptions = True
        Me.txtOdenenTutar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtOdenenTutar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtOdenenTutar.Properties.DisplayFormat.FormatString = "### ### ##0.00 TL"
        Me.txtOdenenTutar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOdenenTutar.Properties.EditFormat.FormatString = "### ### ##0.00 TL"
        Me.txtOdenenTutar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtOdenenTutar.Properties.Mask.EditMask = "### ### ##0.00 TL"
        Me.txtOdenenTutar.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOdenenTutar.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOdenenTutar.Properties.NullText = "0,00 TL"
        Me.txtOdenenTutar.Properties.ReadOnly = True
        Me.txtOdenenTutar.Size = New System.Drawing.Size(321, 58)
        Me.txtOdenenTutar.StyleController = Me.LayoutControl1
        Me.txtOdenenTutar.TabIndex = 25
        '
        'btnyukari
        '
        Me.btnyukari.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnyukari.ImageOptions.Image = CType(resources.GetObject("btnyukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnyukari.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnyukari.Location = New System.Drawing.Point(589, 4)
        Me.btnyukari.MinimumSize = New System.Drawing.Size(0, 78)
        Me.btnyukari.Name = "btnyukari"
        Me.btnyukari.Size = New System.Drawing.Size(107, 78)
        Me.btnyukari.StyleController = Me.LayoutControl1
        Me.btnyukari.TabIndex = 26
        '
        'btnasagi
        '
        Me.btnasagi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnasagi.ImageOptions.Image = CType(resources.GetObject("btnasagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnasagi.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnasagi.Location = New System.Drawing.Point(589, 86)
        Me.btnasagi.MinimumSize = New System.Drawing.Size(0, 78)
        Me.btnasagi.Name = "btnasagi"
        Me.btnasagi.Size = New System.Drawing.Size(107, 78)
        Me.btnasagi.StyleController = Me.LayoutControl1
        Me.btnasagi.TabIndex = 27
        '
        'btnsil
        '
        Me.btnsil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnsil.ImageOptions.Image = CType(resources.GetObject("btnsil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsil.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnsil.Location = New System.Drawing.Point(589, 168)
        Me.btnsil.MinimumSize = New System.Drawing.Size(0, 78)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(107, 78)
        Me.btnsil.StyleController = Me.LayoutControl1
        Me.btnsil.TabIndex = 28
        '
        'txtParaUstu
        '
        Me.txtParaUstu.EnterMoveNextControl = True
        Me.txtParaUstu.Location = New System.Drawing.Point(888, 128)
        Me.txtParaUstu.MinimumSize = New System.Drawing.Size(0, 45)
        Me.txtParaUstu.Name = "txtParaUstu"
        Me.txtParaUstu.Properties.AllowFocused = False
        Me.txtParaUstu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtParaUstu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 22.0!)
        Me.txtParaUstu.Properties.Appearance.Options.UseBackColor = True
        Me.txtParaUstu.Properties.Appearance.Options.UseFont = True
        Me.txtParaUstu.Properties.Appearance.Options.UseTextOptions = True
        Me.txtParaUstu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtParaUstu.Properties.AutoHeight = False
        Me.txtParaUstu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtParaUstu.Properties.DisplayFormat.FormatString = "### ### ##0.00 TL"
        Me.txtParaUstu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtParaUstu.Properties.EditFormat.FormatString = "### ### ##0.00 TL"
        Me.txtParaUstu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtParaUstu.Properties.HideSelection = False
        Me.txtParaUstu.Properties.Mask.EditMask = "### ### ##0.00 TL"
        Me.txtParaUstu.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtParaUstu.Properties.NullText = "0,00 TL"
        Me.txtParaUstu.Properties.ReadOnly = True
        Me.txtParaUstu.Size = New System.Drawing.Size(321, 93)
        Me.txtParaUstu.StyleController = Me.LayoutControl1
        Me.txtParaUstu.TabIndex = 29
        '
        'btncancel
        '
        Me.btncancel.Appearance.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btncancel.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btncancel.Appearance.Options.UseFont = True
        Me.btncancel.Appearance.Options.UseForeColor = True
        Me.btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btncancel.ImageOptions.Image = CType(resources.GetObject("btncancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btncancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btncancel.Location = New System.Drawing.Point(922, 634)
        Me.btncancel.MinimumSize = New System.Drawing.Size(0, 100)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(287, 100)
        Me.btncancel.StyleController = Me.LayoutControl1
        Me.btncancel.TabIndex = 30
        Me.btncancel.Text = "İptal"
        '
        'btnok
        '
        Me.btnok.Appearance.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnok.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnok.Appearance.Options.UseFont = True
        Me.btnok.Appearance.Options.UseForeColor = True
        Me.btnok.ImageOptions.Image = CType(resources.GetObject("btnok.ImageOptions.Image"), System.Drawing.Image)
        Me.btnok.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnok.Location = New System.Drawing.Point(589, 634)
        Me.btnok.MinimumSize = New System.Drawing.Size(0, 100)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(329, 100)
        Me.btnok.StyleController = Me.LayoutControl1
        Me.btnok.TabIndex = 31
        Me.btnok.Text = "Satış Bitir"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 28.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton12.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton12.Appearance.Options.UseBackColor = True
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.Appearance.Options.UseForeColor = True
        Me.SimpleButton12.Location = New System.Drawing.Point(589, 250)
        Me.SimpleButton12.MinimumSize = New System.Drawing.Size(0, 58)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(198, 58)
        Me.SimpleButton12.StyleController = Me.LayoutControl1
        Me.SimpleButton12.TabIndex = 33
        Me.SimpleButton12.Text = "200"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleButton16.Appearance.Font = New System.Drawing.Font("Tahoma", 28.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton16.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton16.Appearance.Options.UseBackColor = True
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.Appearance.Options.UseForeColor = True
        Me.SimpleButton16.Location = New System.Drawing.Point(589, 312)
        Me.SimpleButton16.MinimumSize = New System.Drawing.Size(0, 58)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(198, 58)
        Me.SimpleButton16.StyleController = Me.LayoutControl1
        Me.SimpleButton16.TabIndex = 34
        Me.SimpleButton16.Text = "100"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleButton17.Appearance.Font = New System.Drawing.Font("Tahoma", 28.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton17.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton17.Appearance.Options.UseBackColor = True
        Me.SimpleButton17.Appearance.Options.UseFont = True
        Me.SimpleButton17.Appearance.Options.UseForeColor = True
        Me.SimpleButton17.Location = New System.Drawing.Point(589, 374)
        Me.SimpleButton17.MinimumSize = New System.Drawing.Size(0, 58)
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.Size = New System.Drawing.Size(198, 58)
        Me.SimpleButton17.StyleController = Me.LayoutControl1
        Me.SimpleButton17.TabIndex = 35
        Me.SimpleButton17.Text = "50"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleButton18.Appearance.Font = New System.Drawing.Font("Tahoma", 28.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton18.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton18.Appearance.Options.UseBackColor = True
        Me.SimpleButton18.Appearance.Options.UseFont = True
        Me.SimpleButton18.Appearance.Options.UseForeColor = True
        Me.SimpleButton18.Location = New System.Drawing.Point(589, 436)
        Me.SimpleButton18.MinimumSize = New System.Drawing.Size(0, 58)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Size = New System.Drawing.Size(198, 58)
        Me.SimpleButton18.StyleController = Me.LayoutControl1
        Me.SimpleButton18.TabIndex = 36
        Me.SimpleButton18.Text = "20"
        '
        'SimpleButton19
        '
        Me.SimpleButton19.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font("Tahoma", 28.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton19.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton19.Appearance.Options.UseBackColor = True
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.Appearance.Options.UseForeColor = True
        Me.SimpleButton19.Location = New System.Drawing.Point(589, 498)
        Me.SimpleButton19.MinimumSize = New System.Drawing.Size(0, 58)
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.Size = New System.Drawing.Size(198, 58)
        Me.SimpleButton19.StyleController = Me.LayoutControl1
        Me.SimpleButton19.TabIndex = 37
        Me.SimpleButton19.Text = "10"
        '
        'SimpleButton20
        '
        Me.SimpleButton20.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleButton20.Appearance.Font = New System.Drawing.Font("Tahoma", 28.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton20.Appearance.ForeColor = System.Drawing.Color.White
        Me.SimpleButton20.Appearance.Options.UseBackColor = True
        Me.SimpleButton20.Appearance.Options.UseFont = True
        Me.SimpleButton20.Appearance.Options.UseForeColor = True
        Me.SimpleButton20.Location = New System.Drawing.Point(589, 560)
        Me.SimpleButton20.MinimumSize = New System.Drawing.Size(0, 58)
        Me.SimpleButton20.Name = "SimpleButton20"
        Me.SimpleButton20.Size = New System.Drawing.Size(198, 58)
        Me.SimpleButton20.StyleController = Me.LayoutControl1
        Me.SimpleButton20.TabIndex = 38
        Me.SimpleButton20.Text = "5"
        '
        'chkOKC
        '
        Me.chkOKC.EditValue = True
        Me.chkOKC.Location = New System.Drawing.Point(4, 690)
        Me.chkOKC.MenuManager = Me.BarManager1
        Me.chkOKC.Name = "chkOKC"
        Me.chkOKC.Properties.Caption = "OKC"
        Me.chkOKC.Size = New System.Drawing.Size(581, 44)
        Me.chkOKC.StyleController = Me.LayoutControl1
        Me.chkOKC.TabIndex = 39
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutNumlockGroup, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlGroup2, Me.SimpleLabelItem3, Me.lblAciklama, Me.LayoutControlItem32})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1213, 738)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.XtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 246)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(585, 384)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutNumlockGroup
        '
        Me.LayoutNumlockGroup.GroupBordersVisible = False
        Me.LayoutNumlockGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem14, Me.LayoutControlItem16, Me.LayoutControlItem20, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem11, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItem15, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38})
        Me.LayoutNumlockGroup.Location = New System.Drawing.Point(585, 246)
        Me.LayoutNumlockGroup.Name = "LayoutNumlockGroup"
        Me.LayoutNumlockGroup.Size = New System.Drawing.Size(624, 384)
        Me.LayoutNumlockGroup.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.SimpleButton4
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(202, 150)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(95, 74)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SimpleButton7
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(202, 224)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(95, 74)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.SimpleButton8
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(297, 224)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(96, 74)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SimpleButton2
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(297, 76)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(96, 74)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SimpleButton5
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(297, 150)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(96, 74)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.SimpleButton9
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(393, 224)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(96, 74)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.SimpleButton11
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(393, 298)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(96, 74)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.SimpleButton15
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(489, 224)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(135, 148)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.SimpleButton13
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(489, 76)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(135, 74)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.SimpleButton14
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(489, 150)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(135, 74)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.SimpleButton6
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(393, 150)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(96, 74)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Century Gothic", 13.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem5.AppearanceItemCaption.ForeColor = System.Drawing.Color.OrangeRed
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem5.Control = Me.txttutar
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(202, 20)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(422, 56)
        Me.LayoutControlItem5.Text = "Tutar"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(92, 14)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SimpleButton3
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(393, 76)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(96, 74)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.SimpleButton1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(202, 76)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(24, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(95, 74)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.SimpleButton10
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(202, 298)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(191, 74)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 372)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(624, 12)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(202, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(422, 20)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.SimpleButton12
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(202, 62)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.SimpleButton16
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(202, 62)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.SimpleButton17
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(202, 62)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.SimpleButton18
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(202, 62)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.SimpleButton19
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 248)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(202, 62)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.SimpleButton20
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 310)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(202, 62)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem23})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(696, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(513, 246)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem3.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem3.Control = Me.txtMalTop
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(513, 62)
        Me.LayoutControlItem3.Text = "Tutar"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(176, 26)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 221)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(513, 25)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.txtOdenenTutar
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(513, 62)
        Me.LayoutControlItem4.Text = "Ödenen Tutar"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(176, 26)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 16.0!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem23.Control = Me.txtParaUstu
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 124)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(513, 97)
        Me.LayoutControlItem23.Text = "Kalan Tutar"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(176, 26)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem21, Me.LayoutControlItem22})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(585, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(111, 246)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnyukari
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(111, 82)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.btnasagi
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(111, 82)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnsil
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(111, 82)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.btncancel
        Me.LayoutControlItem28.Location = New System.Drawing.Point(918, 630)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(291, 104)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.btnok
        Me.LayoutControlItem29.Location = New System.Drawing.Point(585, 630)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(333, 104)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 37)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(585, 209)
        Me.LayoutControlGroup2.Text = "Yapılan Tahislatlar"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(573, 176)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 20.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleLabelItem3.AppearanceItemCaption.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseForeColor = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(585, 37)
        Me.SimpleLabelItem3.Text = "Belge Tipi : ÖKC"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(176, 33)
        '
        'lblAciklama
        '
        Me.lblAciklama.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 12.25!, System.Drawing.FontStyle.Bold)
        Me.lblAciklama.AppearanceItemCaption.Options.UseFont = True
        Me.lblAciklama.Control = Me.txtAciklama
        Me.lblAciklama.Location = New System.Drawing.Point(0, 630)
        Me.lblAciklama.Name = "lblAciklama"
        Me.lblAciklama.Size = New System.Drawing.Size(585, 56)
        Me.lblAciklama.Text = "Teslim Alan"
        Me.lblAciklama.TextSize = New System.Drawing.Size(176, 19)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.chkOKC
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 686)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(585, 48)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'FrmTahsilatGiris
        '
        Me.AcceptButton = Me.btnok
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btncancel
        Me.ClientSize = New System.Drawing.Size(1213, 791)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmTahsilatGiris.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTahsilatGiris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ödeme"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.TabKasa.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtkasadi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkaskod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkaskartkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBanka.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtBanKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBanAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPosKartKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCek.ResumeLayout(False)
        Me.TabCek.PerformLayout()
        CType(Me.txtCarUnvan2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCekButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCekButtons.ResumeLayout(False)
        CType(Me.txtCekNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabacikhesap.ResumeLayout(False)
        Me.tabacikhesap.PerformLayout()
        CType(Me.txtkalanlimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtlimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakiye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecIslemTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMalTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdenenTutar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtParaUstu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOKC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutNumlockGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAciklama, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
