Partial Class FrmHizliSatis
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHizliSatis))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TableColumnDefinition5 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumn1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumn3 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.TileView2 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnsil = New DevExpress.XtraEditors.SimpleButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnfatura = New DevExpress.XtraEditors.SimpleButton()
        Me.btnfis = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.TileViewColumn2 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.txtresim = New DevExpress.XtraEditors.PictureEdit()
        Me.txtbarkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtcarkod = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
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
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMalTop = New DevExpress.XtraEditors.TextEdit()
        Me.txtKdvTop = New DevExpress.XtraEditors.TextEdit()
        Me.txtGenelTop = New DevExpress.XtraEditors.TextEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.btnyukari = New DevExpress.XtraEditors.SimpleButton()
        Me.btnasagi = New DevExpress.XtraEditors.SimpleButton()
        Me.btndegistir = New DevExpress.XtraEditors.SimpleButton()
        Me.txtid = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAdres = New DevExpress.XtraEditors.TextEdit()
        Me.txtEPosta = New DevExpress.XtraEditors.TextEdit()
        Me.txtVerDaire = New DevExpress.XtraEditors.TextEdit()
        Me.txtVergiHesNo = New DevExpress.XtraEditors.TextEdit()
        Me.chkEFatura = New DevExpress.XtraEditors.CheckEdit()
        Me.txtAciklama = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtKrediLimit = New DevExpress.XtraEditors.TextEdit()
        Me.txtbakiye = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzKod2 = New DevExpress.XtraEditors.TextEdit()
        Me.btnNakit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnKrediKarti = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAcikHesap = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator4 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txttarih = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.txtsaat = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RadialMenu1 = New DevExpress.XtraBars.Ribbon.RadialMenu(Me.components)
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtresim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMalTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKdvTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGenelTop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEPosta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVerDaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVergiHesNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEFatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKrediLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbakiye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttarih, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsaat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Birim"
        Me.GridColumn2.FieldName = "FATHARSTKBRM"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 49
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
        Me.GridColumn4.Width = 48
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
        Me.GridColumn1.Width = 219
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn3.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn3.Caption = "Miktar"
        Me.GridColumn3.DisplayFormat.FormatString = "N3"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "FATHARMIKTAR"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 63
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
        Me.GridColumn5.Width = 65
        '
        'TileViewColumn1
        '
        Me.TileViewColumn1.Caption = "TileViewColumn1"
        Me.TileViewColumn1.FieldName = "HIZBTNNAME"
        Me.TileViewColumn1.Name = "TileViewColumn1"
        Me.TileViewColumn1.Visible = True
        Me.TileViewColumn1.VisibleIndex = 0
        '
        'TileViewColumn3
        '
        Me.TileViewColumn3.Caption = "Fiyat"
        Me.TileViewColumn3.DisplayFormat.FormatString = "### ### ##0.00 TL"
        Me.TileViewColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TileViewColumn3.FieldName = "FIYAT"
        Me.TileViewColumn3.Name = "TileViewColumn3"
        Me.TileViewColumn3.Visible = True
        Me.TileViewColumn3.VisibleIndex = 2
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton18)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton19)
        Me.LayoutControl1.Controls.Add(Me.btnfatura)
        Me.LayoutControl1.Controls.Add(Me.btnfis)
        Me.LayoutControl1.Controls.Add(Me.GridControl2)
        Me.LayoutControl1.Controls.Add(Me.txtresim)
        Me.LayoutControl1.Controls.Add(Me.txtbarkod)
        Me.LayoutControl1.Controls.Add(Me.txtcarkod)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton4)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton5)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton6)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton7)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton8)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton9)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton10)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton11)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton12)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton13)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton14)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton15)
        Me.LayoutControl1.Controls.Add(Me.txtMalTop)
        Me.LayoutControl1.Controls.Add(Me.txtKdvTop)
        Me.LayoutControl1.Controls.Add(Me.txtGenelTop)
        Me.LayoutControl1.Controls.Add(Me.txtcarunvan)
        Me.LayoutControl1.Controls.Add(Me.btnyukari)
        Me.LayoutControl1.Controls.Add(Me.btnasagi)
        Me.LayoutControl1.Controls.Add(Me.btnsil)
        Me.LayoutControl1.Controls.Add(Me.btndegistir)
        Me.LayoutControl1.Controls.Add(Me.txtid)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton17)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton20)
        Me.LayoutControl1.Controls.Add(Me.PictureEdit2)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton16)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton21)
        Me.LayoutControl1.Controls.Add(Me.txtAdres)
        Me.LayoutControl1.Controls.Add(Me.txtEPosta)
        Me.LayoutControl1.Controls.Add(Me.txtVerDaire)
        Me.LayoutControl1.Controls.Add(Me.txtVergiHesNo)
        Me.LayoutControl1.Controls.Add(Me.chkEFatura)
        Me.LayoutControl1.Controls.Add(Me.txtAciklama)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton22)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton23)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton24)
        Me.LayoutControl1.Controls.Add(Me.txtKrediLimit)
        Me.LayoutControl1.Controls.Add(Me.txtbakiye)
        Me.LayoutControl1.Controls.Add(Me.txtOzKod2)
        Me.LayoutControl1.Controls.Add(Me.btnNakit)
        Me.LayoutControl1.Controls.Add(Me.btnKrediKarti)
        Me.LayoutControl1.Controls.Add(Me.btnAcikHesap)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(316, 330, 650, 400)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1459, 760)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.ImageOptions.Image = CType(resources.GetObject("LabelControl1.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelControl1.Location = New System.Drawing.Point(1247, 678)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(130, 24)
        Me.LabelControl1.StyleController = Me.LayoutControl1
        Me.LabelControl1.TabIndex = 71
        Me.LabelControl1.Text = " 555 0 100"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(2, -12)
        Me.GridControl1.MainView = Me.TileView2
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(476, 716)
        Me.GridControl1.TabIndex = 70
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView2})
        '
        'TileView2
        '
        Me.TileView2.Appearance.ViewCaption.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold)
        Me.TileView2.Appearance.ViewCaption.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.TileView2.Appearance.ViewCaption.Options.UseFont = True
        Me.TileView2.Appearance.ViewCaption.Options.UseForeColor = True
        Me.TileView2.Appearance.ViewCaption.Options.UseTextOptions = True
        Me.TileView2.Appearance.ViewCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7})
        Me.TileView2.DetailHeight = 325
        Me.TileView2.GridControl = Me.GridControl1
        Me.TileView2.Name = "TileView2"
        Me.TileView2.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.TileView2.OptionsTiles.IndentBetweenGroups = 0
        Me.TileView2.OptionsTiles.IndentBetweenItems = 0
        Me.TileView2.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.TileView2.OptionsTiles.ItemSize = New System.Drawing.Size(762, 92)
        Me.TileView2.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.TileView2.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView2.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileView2.OptionsTiles.RowCount = 0
        Me.TileView2.OptionsView.ShowViewCaption = True
        TableColumnDefinition1.Length.Value = 81.0R
        TableColumnDefinition2.Length.Value = 221.0R
        TableColumnDefinition3.Length.Value = 221.0R
        TableColumnDefinition4.Length.Value = 245.0R
        Me.TileView2.TileColumns.Add(TableColumnDefinition1)
        Me.TileView2.TileColumns.Add(TableColumnDefinition2)
        Me.TileView2.TileColumns.Add(TableColumnDefinition3)
        Me.TileView2.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition1.Length.Value = 51.0R
        TableRowDefinition2.Length.Value = 37.0R
        Me.TileView2.TileRows.Add(TableRowDefinition1)
        Me.TileView2.TileRows.Add(TableRowDefinition2)
        TableSpan1.ColumnIndex = 3
        TableSpan1.RowSpan = 3
        TableSpan2.ColumnIndex = 1
        TableSpan2.ColumnSpan = 2
        Me.TileView2.TileSpans.Add(TableSpan1)
        Me.TileView2.TileSpans.Add(TableSpan2)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!)
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.GridColumn2
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.RowIndex = 1
        TileViewItemElement1.Text = "GridColumn2"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 15.0!)
        TileViewItemElement2.Appearance.Normal.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement2.Column = Me.GridColumn4
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "GridColumn4"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.25!)
        TileViewItemElement3.Appearance.Normal.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.ControlText
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement3.Column = Me.GridColumn1
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.Text = "GridColumn1"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 11.75!)
        TileViewItemElement4.Appearance.Normal.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement4.Column = Me.GridColumn3
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "GridColumn3"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold)
        TileViewItemElement5.Appearance.Normal.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement5.Column = Me.GridColumn5
        TileViewItemElement5.ColumnIndex = 3
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.Text = "GridColumn5"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.TileView2.TileTemplate.Add(TileViewItemElement1)
        Me.TileView2.TileTemplate.Add(TileViewItemElement2)
        Me.TileView2.TileTemplate.Add(TileViewItemElement3)
        Me.TileView2.TileTemplate.Add(TileViewItemElement4)
        Me.TileView2.TileTemplate.Add(TileViewItemElement5)
        Me.TileView2.ViewCaption = "Ürün / Hizmet Bilgileri"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Ürün Kodu"
        Me.GridColumn6.FieldName = "FATHARSTKKOD"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Barkod"
        Me.GridColumn7.FieldName = "FATHARBARKOD"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(873, 678)
        Me.PictureEdit1.MenuManager = Me.BarManager1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.AllowZoom = DevExpress.Utils.DefaultBoolean.[False]
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(370, 80)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        Me.PictureEdit1.TabIndex = 52
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10})
        Me.BarManager1.MaxItemId = 11
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 2"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10)})
        Me.Bar1.Text = "Custom 2"
        Me.Bar1.Visible = False
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "nAKİT"
        Me.BarButtonItem8.Id = 8
        Me.BarButtonItem8.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "üRÜN lİSTESİ"
        Me.BarButtonItem9.Id = 9
        Me.BarButtonItem9.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Manav"
        Me.BarButtonItem10.Id = 10
        Me.BarButtonItem10.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Add)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1459, 40)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 800)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1459, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 40)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 760)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1459, 40)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 760)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Tümünü Sil"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Yeni Müşteri"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Müşteri Bilgileri"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Müşteri Seç"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Müşteri Seç"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Yeni Müşteri"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Müşteri Bilgileri"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'btnsil
        '
        Me.btnsil.ImageOptions.Image = CType(resources.GetObject("btnsil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnsil.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnsil.Location = New System.Drawing.Point(239, 708)
        Me.btnsil.Name = "btnsil"
        Me.BarManager1.SetPopupContextMenu(Me.btnsil, Me.PopupMenu1)
        Me.btnsil.Size = New System.Drawing.Size(92, 50)
        Me.btnsil.StyleController = Me.LayoutControl1
        Me.btnsil.TabIndex = 38
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton18.Appearance.Options.UseFont = True
        Me.SimpleButton18.ImageOptions.Image = CType(resources.GetObject("SimpleButton18.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton18.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton18.Location = New System.Drawing.Point(482, 706)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Size = New System.Drawing.Size(193, 51)
        Me.SimpleButton18.StyleController = Me.LayoutControl1
        Me.SimpleButton18.TabIndex = 43
        Me.SimpleButton18.Text = "Fiyat Gör"
        '
        'SimpleButton19
        '
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.ImageOptions.Image = CType(resources.GetObject("SimpleButton19.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton19.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton19.Location = New System.Drawing.Point(679, 706)
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.Size = New System.Drawing.Size(190, 51)
        Me.SimpleButton19.StyleController = Me.LayoutControl1
        Me.SimpleButton19.TabIndex = 44
        Me.SimpleButton19.Text = "Yeni Müşteri"
        '
        'btnfatura
        '
        Me.btnfatura.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnfatura.Appearance.Options.UseFont = True
        Me.btnfatura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnfatura.ImageOptions.Image = CType(resources.GetObject("btnfatura.ImageOptions.Image"), System.Drawing.Image)
        Me.btnfatura.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnfatura.Location = New System.Drawing.Point(612, 569)
        Me.btnfatura.Name = "btnfatura"
        Me.btnfatura.Size = New System.Drawing.Size(123, 71)
        Me.btnfatura.StyleController = Me.LayoutControl1
        Me.btnfatura.TabIndex = 47
        Me.btnfatura.Text = "Fatura"
        '
        'btnfis
        '
        Me.btnfis.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnfis.Appearance.Options.UseFont = True
        Me.btnfis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnfis.ImageOptions.Image = CType(resources.GetObject("btnfis.ImageOptions.Image"), System.Drawing.Image)
        Me.btnfis.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnfis.Location = New System.Drawing.Point(482, 569)
        Me.btnfis.Name = "btnfis"
        Me.btnfis.Size = New System.Drawing.Size(126, 71)
        Me.btnfis.StyleController = Me.LayoutControl1
        Me.btnfis.TabIndex = 41
        Me.btnfis.Text = "Nakit"
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(871, 158)
        Me.GridControl2.MainView = Me.TileView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(570, 518)
        Me.GridControl2.TabIndex = 40
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        Me.TileView1.Appearance.ItemNormal.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.TileView1.Appearance.ItemNormal.ForeColor = System.Drawing.Color.White
        Me.TileView1.Appearance.ItemNormal.Options.UseBackColor = True
        Me.TileView1.Appearance.ItemNormal.Options.UseForeColor = True
        Me.TileView1.Appearance.ItemPressed.BackColor = System.Drawing.SystemColors.Highlight
        Me.TileView1.Appearance.ItemPressed.ForeColor = System.Drawing.Color.White
        Me.TileView1.Appearance.ItemPressed.Options.UseBackColor = True
        Me.TileView1.Appearance.ItemPressed.Options.UseForeColor = True
        Me.TileView1.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 16.25!, System.Drawing.FontStyle.Bold)
        Me.TileView1.Appearance.ViewCaption.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Warning
        Me.TileView1.Appearance.ViewCaption.Options.UseFont = True
        Me.TileView1.Appearance.ViewCaption.Options.UseForeColor = True
        Me.TileView1.Appearance.ViewCaption.Options.UseTextOptions = True
        Me.TileView1.Appearance.ViewCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumn1, Me.TileViewColumn2, Me.TileViewColumn3})
        Me.TileView1.ContextButtonOptions.BottomPanelPadding = New System.Windows.Forms.Padding(0)
        Me.TileView1.ContextButtonOptions.CenterPanelPadding = New System.Windows.Forms.Padding(0)
        Me.TileView1.ContextButtonOptions.FarPanelPadding = New System.Windows.Forms.Padding(0)
        Me.TileView1.ContextButtonOptions.NearPanelPadding = New System.Windows.Forms.Padding(0)
        Me.TileView1.DetailHeight = 325
        Me.TileView1.GridControl = Me.GridControl2
        Me.TileView1.Name = "TileView1"
        Me.TileView1.OptionsTiles.IndentBetweenGroups = 13
        Me.TileView1.OptionsTiles.IndentBetweenItems = 2
        Me.TileView1.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.TileView1.OptionsTiles.ItemSize = New System.Drawing.Size(110, 60)
        Me.TileView1.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TileView1.OptionsTiles.Padding = New System.Windows.Forms.Padding(2)
        Me.TileView1.OptionsTiles.RowCount = 0
        Me.TileView1.OptionsView.ShowViewCaption = True
        Me.TileView1.TileColumns.Add(TableColumnDefinition5)
        TableRowDefinition3.Length.Value = 34.0R
        TableRowDefinition4.Length.Value = 26.0R
        Me.TileView1.TileRows.Add(TableRowDefinition3)
        Me.TileView1.TileRows.Add(TableRowDefinition4)
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Calibri", 8.75!)
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.TileViewColumn1
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement6.Text = "TileViewColumn1"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.Appearance.Normal.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        TileViewItemElement7.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement7.Appearance.Normal.Options.UseFont = True
        TileViewItemElement7.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement7.Column = Me.TileViewColumn3
        TileViewItemElement7.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomOutside
        TileViewItemElement7.RowIndex = 1
        TileViewItemElement7.Text = "TileViewColumn3"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement7.TextLocation = New System.Drawing.Point(-10, -1)
        Me.TileView1.TileTemplate.Add(TileViewItemElement6)
        Me.TileView1.TileTemplate.Add(TileViewItemElement7)
        Me.TileView1.ViewCaption = "Hızlı Erişim Menüsü"
        '
        'TileViewColumn2
        '
        Me.TileViewColumn2.Caption = "TileViewColumn2"
        Me.TileViewColumn2.FieldName = "HIZBTNBARKOD"
        Me.TileViewColumn2.Name = "TileViewColumn2"
        Me.TileViewColumn2.Visible = True
        Me.TileViewColumn2.VisibleIndex = 1
        '
        'txtresim
        '
        Me.txtresim.EditValue = resources.GetObject("txtresim.EditValue")
        Me.txtresim.Location = New System.Drawing.Point(878, 27)
        Me.txtresim.Name = "txtresim"
        Me.txtresim.Properties.AllowFocused = False
        Me.txtresim.Properties.AllowZoom = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtresim.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtresim.Properties.Appearance.Options.UseBackColor = True
        Me.txtresim.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtresim.Properties.ReadOnly = True
        Me.txtresim.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.txtresim.Properties.ShowMenu = False
        Me.txtresim.Properties.ShowZoomSubMenu = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtresim.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.txtresim.Size = New System.Drawing.Size(183, 76)
        Me.txtresim.StyleController = Me.LayoutControl1
        Me.txtresim.TabIndex = 7
        '
        'txtbarkod
        '
        Me.txtbarkod.EditValue = ""
        Me.txtbarkod.Location = New System.Drawing.Point(482, -12)
        Me.txtbarkod.MaximumSize = New System.Drawing.Size(406, 0)
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.txtbarkod.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtbarkod.Properties.Appearance.Options.UseBorderColor = True
        Me.txtbarkod.Properties.Appearance.Options.UseFont = True
        Me.txtbarkod.Properties.AppearanceFocused.BorderColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.txtbarkod.Properties.AppearanceFocused.Options.UseBorderColor = True
        Me.txtbarkod.Properties.AppearanceReadOnly.BorderColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.txtbarkod.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.White
        Me.txtbarkod.Properties.AppearanceReadOnly.Options.UseBorderColor = True
        Me.txtbarkod.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.txtbarkod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtbarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F6), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtbarkod.Properties.NullValuePrompt = "Barkodu Buraya Okutunuz ..."
        Me.txtbarkod.Size = New System.Drawing.Size(387, 44)
        Me.txtbarkod.StyleController = Me.LayoutControl1
        Me.txtbarkod.TabIndex = 8
        '
        'txtcarkod
        '
        Me.txtcarkod.Location = New System.Drawing.Point(1105, 27)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtcarkod.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtcarkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtcarkod.Properties.Appearance.Options.UseFont = True
        Me.txtcarkod.Properties.ReadOnly = True
        Me.txtcarkod.Size = New System.Drawing.Size(330, 36)
        Me.txtcarkod.StyleController = Me.LayoutControl1
        Me.txtcarkod.TabIndex = 4
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Appearance.Options.UseForeColor = True
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Location = New System.Drawing.Point(482, 36)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 9
        Me.SimpleButton1.Text = "7"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Appearance.Options.UseForeColor = True
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Location = New System.Drawing.Point(580, 36)
        Me.SimpleButton2.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton2.StyleController = Me.LayoutControl1
        Me.SimpleButton2.TabIndex = 10
        Me.SimpleButton2.Text = "8"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton3.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Appearance.Options.UseForeColor = True
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.Location = New System.Drawing.Point(678, 36)
        Me.SimpleButton3.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(93, 65)
        Me.SimpleButton3.StyleController = Me.LayoutControl1
        Me.SimpleButton3.TabIndex = 11
        Me.SimpleButton3.Text = "9"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton4.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Appearance.Options.UseForeColor = True
        Me.SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton4.Location = New System.Drawing.Point(482, 105)
        Me.SimpleButton4.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton4.StyleController = Me.LayoutControl1
        Me.SimpleButton4.TabIndex = 12
        Me.SimpleButton4.Text = "4"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Appearance.Options.UseForeColor = True
        Me.SimpleButton5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton5.Location = New System.Drawing.Point(580, 105)
        Me.SimpleButton5.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton5.StyleController = Me.LayoutControl1
        Me.SimpleButton5.TabIndex = 13
        Me.SimpleButton5.Text = "5"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton6.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Appearance.Options.UseForeColor = True
        Me.SimpleButton6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton6.Location = New System.Drawing.Point(678, 105)
        Me.SimpleButton6.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(93, 65)
        Me.SimpleButton6.StyleController = Me.LayoutControl1
        Me.SimpleButton6.TabIndex = 14
        Me.SimpleButton6.Text = "6"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Appearance.Options.UseForeColor = True
        Me.SimpleButton7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton7.Location = New System.Drawing.Point(482, 174)
        Me.SimpleButton7.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton7.StyleController = Me.LayoutControl1
        Me.SimpleButton7.TabIndex = 15
        Me.SimpleButton7.Text = "1"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.Appearance.Options.UseForeColor = True
        Me.SimpleButton8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton8.Location = New System.Drawing.Point(580, 174)
        Me.SimpleButton8.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton8.StyleController = Me.LayoutControl1
        Me.SimpleButton8.TabIndex = 16
        Me.SimpleButton8.Text = "2"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton9.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Appearance.Options.UseForeColor = True
        Me.SimpleButton9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton9.Location = New System.Drawing.Point(678, 174)
        Me.SimpleButton9.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(93, 65)
        Me.SimpleButton9.StyleController = Me.LayoutControl1
        Me.SimpleButton9.TabIndex = 17
        Me.SimpleButton9.Text = "3"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.Appearance.Options.UseForeColor = True
        Me.SimpleButton10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton10.Location = New System.Drawing.Point(482, 243)
        Me.SimpleButton10.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton10.StyleController = Me.LayoutControl1
        Me.SimpleButton10.TabIndex = 18
        Me.SimpleButton10.Text = "0"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.Appearance.Options.UseForeColor = True
        Me.SimpleButton11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton11.Location = New System.Drawing.Point(580, 243)
        Me.SimpleButton11.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton11.StyleController = Me.LayoutControl1
        Me.SimpleButton11.TabIndex = 19
        Me.SimpleButton11.Text = ","
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 22.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.Appearance.Options.UseForeColor = True
        Me.SimpleButton12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton12.Location = New System.Drawing.Point(678, 243)
        Me.SimpleButton12.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(93, 65)
        Me.SimpleButton12.StyleController = Me.LayoutControl1
        Me.SimpleButton12.TabIndex = 20
        Me.SimpleButton12.Text = "*"
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.SimpleButton13.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.Appearance.Options.UseForeColor = True
        Me.SimpleButton13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton13.ImageOptions.Image = CType(resources.GetObject("SimpleButton13.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton13.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton13.Location = New System.Drawing.Point(775, 36)
        Me.SimpleButton13.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton13.StyleController = Me.LayoutControl1
        Me.SimpleButton13.TabIndex = 21
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton14.Appearance.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.Appearance.Options.UseForeColor = True
        Me.SimpleButton14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton14.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton14.Location = New System.Drawing.Point(775, 105)
        Me.SimpleButton14.MinimumSize = New System.Drawing.Size(90, 65)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(94, 65)
        Me.SimpleButton14.StyleController = Me.LayoutControl1
        Me.SimpleButton14.TabIndex = 22
        Me.SimpleButton14.Text = "C"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton15.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton15.Location = New System.Drawing.Point(775, 174)
        Me.SimpleButton15.MinimumSize = New System.Drawing.Size(0, 134)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(94, 134)
        Me.SimpleButton15.StyleController = Me.LayoutControl1
        Me.SimpleButton15.TabIndex = 23
        Me.SimpleButton15.Text = "Giriş"
        '
        'txtMalTop
        '
        Me.txtMalTop.Location = New System.Drawing.Point(624, 350)
        Me.txtMalTop.Name = "txtMalTop"
        Me.txtMalTop.Properties.AllowFocused = False
        Me.txtMalTop.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtMalTop.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!, System.Drawing.FontStyle.Bold)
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
        Me.txtMalTop.Size = New System.Drawing.Size(245, 26)
        Me.txtMalTop.StyleController = Me.LayoutControl1
        Me.txtMalTop.TabIndex = 24
        '
        'txtKdvTop
        '
        Me.txtKdvTop.Location = New System.Drawing.Point(624, 381)
        Me.txtKdvTop.Name = "txtKdvTop"
        Me.txtKdvTop.Properties.AllowFocused = False
        Me.txtKdvTop.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtKdvTop.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 15.0!, System.Drawing.FontStyle.Bold)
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
        Me.txtKdvTop.Size = New System.Drawing.Size(245, 26)
        Me.txtKdvTop.StyleController = Me.LayoutControl1
        Me.txtKdvTop.TabIndex = 25
        '
        'txtGenelTop
        '
        Me.txtGenelTop.Location = New System.Drawing.Point(624, 412)
        Me.txtGenelTop.Name = "txtGenelTop"
        Me.txtGenelTop.Properties.AllowFocused = False
        Me.txtGenelTop.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.txtGenelTop.Properties.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.txtGenelTop.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.txtGenelTop.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 25.0!)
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
        Me.txtGenelTop.Size = New System.Drawing.Size(245, 60)
        Me.txtGenelTop.StyleController = Me.LayoutControl1
        Me.txtGenelTop.TabIndex = 26
        '
        'txtcarunvan
        '
        Me.txtcarunvan.Location = New System.Drawing.Point(1105, 67)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtcarunvan.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtcarunvan.Properties.Appearance.Options.UseBackColor = True
        Me.txtcarunvan.Properties.Appearance.Options.UseFont = True
        Me.txtcarunvan.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtcarunvan.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtcarunvan.Properties.ReadOnly = True
        Me.txtcarunvan.Size = New System.Drawing.Size(330, 36)
        Me.txtcarunvan.StyleController = Me.LayoutControl1
        Me.txtcarunvan.TabIndex = 27
        '
        'btnyukari
        '
        Me.btnyukari.ImageOptions.Image = CType(resources.GetObject("btnyukari.ImageOptions.Image"), System.Drawing.Image)
        Me.btnyukari.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnyukari.Location = New System.Drawing.Point(2, 708)
        Me.btnyukari.Name = "btnyukari"
        Me.btnyukari.Size = New System.Drawing.Size(115, 50)
        Me.btnyukari.StyleController = Me.LayoutControl1
        Me.btnyukari.TabIndex = 36
        '
        'btnasagi
        '
        Me.btnasagi.ImageOptions.Image = CType(resources.GetObject("btnasagi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnasagi.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnasagi.Location = New System.Drawing.Point(121, 708)
        Me.btnasagi.Name = "btnasagi"
        Me.btnasagi.Size = New System.Drawing.Size(114, 50)
        Me.btnasagi.StyleController = Me.LayoutControl1
        Me.btnasagi.TabIndex = 37
        '
        'btndegistir
        '
        Me.btndegistir.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.btndegistir.Appearance.Options.UseFont = True
        Me.btndegistir.ImageOptions.Image = CType(resources.GetObject("btndegistir.ImageOptions.Image"), System.Drawing.Image)
        Me.btndegistir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btndegistir.Location = New System.Drawing.Point(335, 708)
        Me.btndegistir.Name = "btndegistir"
        Me.btndegistir.Size = New System.Drawing.Size(143, 50)
        Me.btndegistir.StyleController = Me.LayoutControl1
        Me.btndegistir.TabIndex = 39
        Me.btndegistir.Text = "Değiştir"
        '
        'txtid
        '
        Me.txtid.Location = New System.Drawing.Point(624, 312)
        Me.txtid.MenuManager = Me.BarManager1
        Me.txtid.Name = "txtid"
        Me.txtid.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtid.Size = New System.Drawing.Size(245, 34)
        Me.txtid.StyleController = Me.LayoutControl1
        Me.txtid.TabIndex = 46
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton17.Appearance.Options.UseFont = True
        Me.SimpleButton17.ImageOptions.Image = CType(resources.GetObject("SimpleButton17.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton17.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton17.Location = New System.Drawing.Point(612, 644)
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.Size = New System.Drawing.Size(123, 58)
        Me.SimpleButton17.StyleController = Me.LayoutControl1
        Me.SimpleButton17.TabIndex = 50
        Me.SimpleButton17.Text = "Kasa Tahsilat"
        '
        'SimpleButton20
        '
        Me.SimpleButton20.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton20.Appearance.Options.UseFont = True
        Me.SimpleButton20.ImageOptions.Image = CType(resources.GetObject("SimpleButton20.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton20.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton20.Location = New System.Drawing.Point(482, 644)
        Me.SimpleButton20.Name = "SimpleButton20"
        Me.SimpleButton20.Size = New System.Drawing.Size(126, 58)
        Me.SimpleButton20.StyleController = Me.LayoutControl1
        Me.SimpleButton20.TabIndex = 51
        Me.SimpleButton20.Text = "Kasa Ödeme"
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = resources.GetObject("PictureEdit2.EditValue")
        Me.PictureEdit2.Location = New System.Drawing.Point(1389, 706)
        Me.PictureEdit2.MenuManager = Me.BarManager1
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.AllowFocused = False
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.ReadOnly = True
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit2.Properties.ShowMenu = False
        Me.PictureEdit2.Size = New System.Drawing.Size(50, 52)
        Me.PictureEdit2.StyleController = Me.LayoutControl1
        Me.PictureEdit2.TabIndex = 53
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.ImageOptions.Image = CType(resources.GetObject("SimpleButton16.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton16.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton16.Location = New System.Drawing.Point(739, 644)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(130, 58)
        Me.SimpleButton16.StyleController = Me.LayoutControl1
        Me.SimpleButton16.TabIndex = 54
        Me.SimpleButton16.Text = "Kasa Transfer"
        '
        'SimpleButton21
        '
        Me.SimpleButton21.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton21.Appearance.Options.UseFont = True
        Me.SimpleButton21.ImageOptions.Image = CType(resources.GetObject("SimpleButton21.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton21.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.SimpleButton21.Location = New System.Drawing.Point(739, 569)
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.Size = New System.Drawing.Size(130, 71)
        Me.SimpleButton21.StyleController = Me.LayoutControl1
        Me.SimpleButton21.TabIndex = 55
        Me.SimpleButton21.Text = "Terazi"
        '
        'txtAdres
        '
        Me.txtAdres.Location = New System.Drawing.Point(878, 27)
        Me.txtAdres.MenuManager = Me.BarManager1
        Me.txtAdres.Name = "txtAdres"
        Me.txtAdres.Size = New System.Drawing.Size(276, 36)
        Me.txtAdres.StyleController = Me.LayoutControl1
        Me.txtAdres.TabIndex = 58
        '
        'txtEPosta
        '
        Me.txtEPosta.Location = New System.Drawing.Point(878, 67)
        Me.txtEPosta.MenuManager = Me.BarManager1
        Me.txtEPosta.Name = "txtEPosta"
        Me.txtEPosta.Size = New System.Drawing.Size(135, 36)
        Me.txtEPosta.StyleController = Me.LayoutControl1
        Me.txtEPosta.TabIndex = 59
        '
        'txtVerDaire
        '
        Me.txtVerDaire.Location = New System.Drawing.Point(878, 115)
        Me.txtVerDaire.MenuManager = Me.BarManager1
        Me.txtVerDaire.Name = "txtVerDaire"
        Me.txtVerDaire.Size = New System.Drawing.Size(276, 36)
        Me.txtVerDaire.StyleController = Me.LayoutControl1
        Me.txtVerDaire.TabIndex = 60
        '
        'txtVergiHesNo
        '
        Me.txtVergiHesNo.Location = New System.Drawing.Point(1158, 115)
        Me.txtVergiHesNo.MenuManager = Me.BarManager1
        Me.txtVergiHesNo.Name = "txtVergiHesNo"
        Me.txtVergiHesNo.Size = New System.Drawing.Size(136, 36)
        Me.txtVergiHesNo.StyleController = Me.LayoutControl1
        Me.txtVergiHesNo.TabIndex = 61
        '
        'chkEFatura
        '
        Me.chkEFatura.Location = New System.Drawing.Point(1158, 67)
        Me.chkEFatura.MenuManager = Me.BarManager1
        Me.chkEFatura.Name = "chkEFatura"
        Me.chkEFatura.Properties.Caption = "CheckEdit1"
        Me.chkEFatura.Size = New System.Drawing.Size(136, 44)
        Me.chkEFatura.StyleController = Me.LayoutControl1
        Me.chkEFatura.TabIndex = 62
        '
        'txtAciklama
        '
        Me.txtAciklama.Location = New System.Drawing.Point(1158, 27)
        Me.txtAciklama.MenuManager = Me.BarManager1
        Me.txtAciklama.Name = "txtAciklama"
        Me.txtAciklama.Size = New System.Drawing.Size(277, 36)
        Me.txtAciklama.StyleController = Me.LayoutControl1
        Me.txtAciklama.TabIndex = 63
        '
        'SimpleButton22
        '
        Me.SimpleButton22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.SimpleButton22.Appearance.Options.UseFont = True
        Me.SimpleButton22.ImageOptions.Image = CType(resources.GetObject("SimpleButton22.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton22.Location = New System.Drawing.Point(1251, 107)
        Me.SimpleButton22.Name = "SimpleButton22"
        Me.SimpleButton22.Size = New System.Drawing.Size(184, 42)
        Me.SimpleButton22.StyleController = Me.LayoutControl1
        Me.SimpleButton22.TabIndex = 64
        Me.SimpleButton22.Text = "Cari Düzenle"
        '
        'SimpleButton23
        '
        Me.SimpleButton23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.SimpleButton23.Appearance.Options.UseFont = True
        Me.SimpleButton23.ImageOptions.Image = CType(resources.GetObject("SimpleButton23.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton23.Location = New System.Drawing.Point(1065, 107)
        Me.SimpleButton23.Name = "SimpleButton23"
        Me.SimpleButton23.Size = New System.Drawing.Size(182, 42)
        Me.SimpleButton23.StyleController = Me.LayoutControl1
        Me.SimpleButton23.TabIndex = 65
        Me.SimpleButton23.Text = "Cari Seç"
        '
        'SimpleButton24
        '
        Me.SimpleButton24.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.SimpleButton24.Appearance.Options.UseFont = True
        Me.SimpleButton24.Enabled = False
        Me.SimpleButton24.ImageOptions.Image = CType(resources.GetObject("SimpleButton24.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton24.Location = New System.Drawing.Point(878, 107)
        Me.SimpleButton24.Name = "SimpleButton24"
        Me.SimpleButton24.Size = New System.Drawing.Size(183, 42)
        Me.SimpleButton24.StyleController = Me.LayoutControl1
        Me.SimpleButton24.TabIndex = 66
        Me.SimpleButton24.Text = "Yeni"
        '
        'txtKrediLimit
        '
        Me.txtKrediLimit.Location = New System.Drawing.Point(1298, 67)
        Me.txtKrediLimit.MenuManager = Me.BarManager1
        Me.txtKrediLimit.Name = "txtKrediLimit"
        Me.txtKrediLimit.Properties.Appearance.Options.UseTextOptions = True
        Me.txtKrediLimit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtKrediLimit.Properties.DisplayFormat.FormatString = "n2"
        Me.txtKrediLimit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKrediLimit.Properties.EditFormat.FormatString = "n2"
        Me.txtKrediLimit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtKrediLimit.Properties.Mask.EditMask = "n2"
        Me.txtKrediLimit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtKrediLimit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtKrediLimit.Properties.NullText = "0,00"
        Me.txtKrediLimit.Size = New System.Drawing.Size(137, 36)
        Me.txtKrediLimit.StyleController = Me.LayoutControl1
        Me.txtKrediLimit.TabIndex = 67
        '
        'txtbakiye
        '
        Me.txtbakiye.Location = New System.Drawing.Point(1298, 115)
        Me.txtbakiye.MenuManager = Me.BarManager1
        Me.txtbakiye.Name = "txtbakiye"
        Me.txtbakiye.Properties.Appearance.Options.UseTextOptions = True
        Me.txtbakiye.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtbakiye.Properties.DisplayFormat.FormatString = "n2"
        Me.txtbakiye.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakiye.Properties.EditFormat.FormatString = "n2"
        Me.txtbakiye.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakiye.Properties.Mask.EditMask = "n2"
        Me.txtbakiye.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtbakiye.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtbakiye.Properties.NullText = "0,00"
        Me.txtbakiye.Size = New System.Drawing.Size(137, 36)
        Me.txtbakiye.StyleController = Me.LayoutControl1
        Me.txtbakiye.TabIndex = 68
        '
        'txtOzKod2
        '
        Me.txtOzKod2.Location = New System.Drawing.Point(1017, 67)
        Me.txtOzKod2.MenuManager = Me.BarManager1
        Me.txtOzKod2.Name = "txtOzKod2"
        Me.txtOzKod2.Size = New System.Drawing.Size(137, 36)
        Me.txtOzKod2.StyleController = Me.LayoutControl1
        Me.txtOzKod2.TabIndex = 69
        '
        'btnNakit
        '
        Me.btnNakit.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnNakit.Appearance.Options.UseFont = True
        Me.btnNakit.ImageOptions.Image = CType(resources.GetObject("btnNakit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNakit.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnNakit.Location = New System.Drawing.Point(482, 500)
        Me.btnNakit.Name = "btnNakit"
        Me.btnNakit.Size = New System.Drawing.Size(126, 65)
        Me.btnNakit.StyleController = Me.LayoutControl1
        Me.btnNakit.TabIndex = 72
        Me.btnNakit.Text = "Nakit"
        Me.btnNakit.Visible = False
        '
        'btnKrediKarti
        '
        Me.btnKrediKarti.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnKrediKarti.Appearance.Options.UseFont = True
        Me.btnKrediKarti.ImageOptions.Image = CType(resources.GetObject("btnKrediKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKrediKarti.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnKrediKarti.Location = New System.Drawing.Point(612, 500)
        Me.btnKrediKarti.Name = "btnKrediKarti"
        Me.btnKrediKarti.Size = New System.Drawing.Size(123, 65)
        Me.btnKrediKarti.StyleController = Me.LayoutControl1
        Me.btnKrediKarti.TabIndex = 73
        Me.btnKrediKarti.Text = "Kredi Kartı"
        Me.btnKrediKarti.Visible = False
        '
        'btnAcikHesap
        '
        Me.btnAcikHesap.Appearance.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAcikHesap.Appearance.Options.UseFont = True
        Me.btnAcikHesap.ImageOptions.Image = CType(resources.GetObject("btnAcikHesap.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAcikHesap.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAcikHesap.Location = New System.Drawing.Point(739, 500)
        Me.btnAcikHesap.Name = "btnAcikHesap"
        Me.btnAcikHesap.Size = New System.Drawing.Size(130, 65)
        Me.btnAcikHesap.StyleController = Me.LayoutControl1
        Me.btnAcikHesap.TabIndex = 74
        Me.btnAcikHesap.Text = "Açık Hesap"
        Me.btnAcikHesap.Visible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup6})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1442, 774)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem9, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem14, Me.LayoutControlItem17, Me.LayoutControlItem16, Me.LayoutControlItem20, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem11, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItem37, Me.LayoutControlGroup8})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(480, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(391, 774)
        Me.LayoutControlGroup3.Text = "Ürün Seçimi / Miktar Girişi"
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.SimpleButton10
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 255)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.SimpleButton4
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 117)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.SimpleButton7
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 186)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.SimpleButton8
        Me.LayoutControlItem13.Location = New System.Drawing.Point(98, 186)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.SimpleButton2
        Me.LayoutControlItem7.Location = New System.Drawing.Point(98, 48)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SimpleButton5
        Me.LayoutControlItem10.Location = New System.Drawing.Point(98, 117)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.SimpleButton9
        Me.LayoutControlItem14.Location = New System.Drawing.Point(196, 186)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(97, 69)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.SimpleButton12
        Me.LayoutControlItem17.Location = New System.Drawing.Point(196, 255)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(97, 69)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.SimpleButton11
        Me.LayoutControlItem16.Location = New System.Drawing.Point(98, 255)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.SimpleButton15
        Me.LayoutControlItem20.Location = New System.Drawing.Point(293, 186)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(98, 138)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.SimpleButton13
        Me.LayoutControlItem18.Location = New System.Drawing.Point(293, 48)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.SimpleButton14
        Me.LayoutControlItem19.Location = New System.Drawing.Point(293, 117)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.SimpleButton6
        Me.LayoutControlItem11.Location = New System.Drawing.Point(196, 117)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(97, 69)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtbarkod
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(391, 48)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.SimpleButton3
        Me.LayoutControlItem8.Location = New System.Drawing.Point(196, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(97, 69)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.SimpleButton1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 69)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(94, 69)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(98, 69)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtid
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 324)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(391, 38)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem37.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.GroupBordersVisible = False
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.SimpleSeparator1, Me.SimpleSeparator3, Me.SimpleSeparator4, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem43, Me.LayoutControlItem40, Me.LayoutControlItem38, Me.LayoutControlItem42, Me.LayoutControlItem35, Me.LayoutControlItem34, Me.EmptySpaceItem1, Me.LayoutControlItem53, Me.LayoutControlItem54, Me.LayoutControlItem55})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 362)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(391, 412)
        Me.LayoutControlGroup8.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtMalTop
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(391, 30)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Mal Toplamı"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(130, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtKdvTop
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(391, 30)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Kdv (%)"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(130, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.AppearanceItemCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.LayoutControlItem23.AppearanceItemCaption.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.LayoutControlItem23.AppearanceItemCaption.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(135, Byte), Integer))
        Me.LayoutControlItem23.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem23.AppearanceItemCaption.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseBackColor = True
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseBorderColor = True
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem23.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem23.Control = Me.txtGenelTop
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.ForeColor = System.Drawing.Color.White
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.Options.UseBackColor = True
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.Options.UseBorderColor = True
        Me.LayoutControlItem23.OptionsPrint.AppearanceItem.Options.UseForeColor = True
        Me.LayoutControlItem23.Size = New System.Drawing.Size(391, 64)
        Me.LayoutControlItem23.Text = "Genel Toplam"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(130, 13)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 411)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(391, 1)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 61)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(391, 1)
        '
        'SimpleSeparator4
        '
        Me.SimpleSeparator4.AllowHotTrack = False
        Me.SimpleSeparator4.Location = New System.Drawing.Point(0, 30)
        Me.SimpleSeparator4.Name = "SimpleSeparator4"
        Me.SimpleSeparator4.Size = New System.Drawing.Size(391, 1)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnfis
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 219)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(130, 75)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(130, 75)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(130, 75)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btnfatura
        Me.LayoutControlItem26.Location = New System.Drawing.Point(130, 219)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(127, 75)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(127, 75)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(127, 75)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.SimpleButton21
        Me.LayoutControlItem43.Location = New System.Drawing.Point(257, 219)
        Me.LayoutControlItem43.MaxSize = New System.Drawing.Size(134, 75)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(134, 75)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(134, 75)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.SimpleButton20
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 294)
        Me.LayoutControlItem40.MaxSize = New System.Drawing.Size(130, 62)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(130, 62)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(130, 62)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.SimpleButton17
        Me.LayoutControlItem38.Location = New System.Drawing.Point(130, 294)
        Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(127, 62)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(127, 62)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(127, 62)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.SimpleButton16
        Me.LayoutControlItem42.Location = New System.Drawing.Point(257, 294)
        Me.LayoutControlItem42.MaxSize = New System.Drawing.Size(134, 62)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(134, 62)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(134, 62)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.SimpleButton18
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 356)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(197, 55)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(197, 55)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(197, 55)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.SimpleButton19
        Me.LayoutControlItem34.Location = New System.Drawing.Point(197, 356)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(194, 55)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(194, 55)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(194, 55)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(391, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.btnNakit
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem53.MaxSize = New System.Drawing.Size(130, 69)
        Me.LayoutControlItem53.MinSize = New System.Drawing.Size(130, 69)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(130, 69)
        Me.LayoutControlItem53.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        Me.LayoutControlItem53.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.btnKrediKarti
        Me.LayoutControlItem54.Location = New System.Drawing.Point(130, 150)
        Me.LayoutControlItem54.MaxSize = New System.Drawing.Size(127, 69)
        Me.LayoutControlItem54.MinSize = New System.Drawing.Size(127, 69)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(127, 69)
        Me.LayoutControlItem54.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        Me.LayoutControlItem54.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.btnAcikHesap
        Me.LayoutControlItem55.Location = New System.Drawing.Point(257, 150)
        Me.LayoutControlItem55.MaxSize = New System.Drawing.Size(134, 69)
        Me.LayoutControlItem55.MinSize = New System.Drawing.Size(134, 69)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(134, 69)
        Me.LayoutControlItem55.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem55.TextVisible = False
        Me.LayoutControlItem55.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleSeparator2, Me.LayoutControlItem24, Me.LayoutControlItem36, Me.LayoutControlItem41, Me.txttarih, Me.txtsaat, Me.TabbedControlGroup1, Me.LayoutControlItem45})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(871, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(571, 774)
        Me.LayoutControlGroup4.Text = "Toplamlar"
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(570, 172)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(1, 602)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.GridControl2
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 172)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(570, 518)
        Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.PictureEdit1
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 690)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(374, 84)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.PictureEdit2
        Me.LayoutControlItem41.Location = New System.Drawing.Point(516, 718)
        Me.LayoutControlItem41.MaxSize = New System.Drawing.Size(54, 0)
        Me.LayoutControlItem41.MinSize = New System.Drawing.Size(54, 24)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(54, 56)
        Me.LayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'txttarih
        '
        Me.txttarih.AllowHotTrack = False
        Me.txttarih.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 11.0!)
        Me.txttarih.AppearanceItemCaption.Options.UseFont = True
        Me.txttarih.AppearanceItemCaption.Options.UseTextOptions = True
        Me.txttarih.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttarih.Location = New System.Drawing.Point(374, 718)
        Me.txttarih.Name = "txttarih"
        Me.txttarih.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 6, 6)
        Me.txttarih.Size = New System.Drawing.Size(142, 30)
        Me.txttarih.Text = "22.09.2019 Cumartesi"
        Me.txttarih.TextSize = New System.Drawing.Size(130, 18)
        '
        'txtsaat
        '
        Me.txtsaat.AllowHotTrack = False
        Me.txtsaat.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 8.75!)
        Me.txtsaat.AppearanceItemCaption.Options.UseFont = True
        Me.txtsaat.AppearanceItemCaption.Options.UseTextOptions = True
        Me.txtsaat.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtsaat.Location = New System.Drawing.Point(374, 748)
        Me.txtsaat.Name = "txtsaat"
        Me.txtsaat.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 6, 6, 6)
        Me.txtsaat.Size = New System.Drawing.Size(142, 26)
        Me.txtsaat.Text = "23:07:01"
        Me.txtsaat.TextSize = New System.Drawing.Size(130, 14)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.ShowInCustomizationForm = False
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(571, 172)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup5})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlGroup2.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem48, Me.LayoutControlItem50, Me.LayoutControlItem49})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(561, 128)
        Me.LayoutControlGroup2.Text = "Müşteri Bilgileri"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem1.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem1.Control = Me.txtcarkod
        Me.LayoutControlItem1.Location = New System.Drawing.Point(187, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(374, 40)
        Me.LayoutControlItem1.Text = "Kod"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(35, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlItem2.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseForeColor = True
        Me.LayoutControlItem2.Control = Me.txtcarunvan
        Me.LayoutControlItem2.Location = New System.Drawing.Point(187, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(374, 40)
        Me.LayoutControlItem2.Text = "Ünvan"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(35, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtresim
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(187, 80)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.SimpleButton22
        Me.LayoutControlItem48.Location = New System.Drawing.Point(373, 80)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(188, 48)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.SimpleButton24
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(187, 48)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.SimpleButton23
        Me.LayoutControlItem49.Location = New System.Drawing.Point(187, 80)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(186, 48)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem39, Me.LayoutControlItem44, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.LayoutControlItem27, Me.LayoutControlItem51, Me.LayoutControlItem52})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(561, 128)
        Me.LayoutControlGroup5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtAdres
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(280, 40)
        Me.LayoutControlItem28.Text = "Adres"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.txtEPosta
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(139, 48)
        Me.LayoutControlItem29.Text = "Mail Bilgileri"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.txtVerDaire
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 88)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(280, 40)
        Me.LayoutControlItem39.Text = "Vergi Dairesi"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.txtVergiHesNo
        Me.LayoutControlItem44.Location = New System.Drawing.Point(280, 88)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(140, 40)
        Me.LayoutControlItem44.Text = "V.No"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.chkEFatura
        Me.LayoutControlItem46.Location = New System.Drawing.Point(280, 40)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(140, 48)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.txtAciklama
        Me.LayoutControlItem47.Location = New System.Drawing.Point(280, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(281, 40)
        Me.LayoutControlItem47.Text = "açıklama"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtKrediLimit
        Me.LayoutControlItem27.Location = New System.Drawing.Point(420, 40)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(141, 48)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.txtbakiye
        Me.LayoutControlItem51.Location = New System.Drawing.Point(420, 88)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(141, 40)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextVisible = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.txtOzKod2
        Me.LayoutControlItem52.Location = New System.Drawing.Point(139, 40)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(141, 48)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem52.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LayoutControlItem45.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem45.Control = Me.LabelControl1
        Me.LayoutControlItem45.Location = New System.Drawing.Point(374, 690)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(196, 28)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem3})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(480, 774)
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.btnyukari
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 720)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(119, 54)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.btnasagi
        Me.LayoutControlItem31.Location = New System.Drawing.Point(119, 720)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(118, 54)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnsil
        Me.LayoutControlItem32.Location = New System.Drawing.Point(237, 720)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(96, 54)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.btndegistir
        Me.LayoutControlItem33.Location = New System.Drawing.Point(333, 720)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(147, 54)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.GridControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(480, 720)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'RadialMenu1
        '
        Me.RadialMenu1.AutoExpand = True
        Me.RadialMenu1.Glyph = CType(resources.GetObject("RadialMenu1.Glyph"), System.Drawing.Image)
        Me.RadialMenu1.ItemAutoSize = DevExpress.XtraBars.Ribbon.RadialMenuItemAutoSize.Default
        Me.RadialMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.RadialMenu1.Manager = Me.BarManager1
        Me.RadialMenu1.Name = "RadialMenu1"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem7)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = "PopupMenu2"
        '
        'FrmHizliSatis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1459, 800)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("FrmHizliSatis.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmHizliSatis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Obredex Tech - Hızlı Satış Ekranı"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtresim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMalTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKdvTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGenelTop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEPosta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVerDaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVergiHesNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEFatura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKrediLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakiye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttarih, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsaat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
