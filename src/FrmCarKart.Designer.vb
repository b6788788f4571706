Partial Class FrmCarKart
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCarKart))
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
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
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
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem2 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarLargeButtonItem3 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BtnSil = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarLargeButtonItem5 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BtnIlk = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BtnOnceki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BtnSonraki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BtnSon = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BtnKapat = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.CARCALFLAG = New DevExpress.XtraEditors.LookUpEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.CARKOD = New DevExpress.XtraEditors.TextEdit()
        Me.CARUNVAN = New DevExpress.XtraEditors.TextEdit()
        Me.CARYETKILI = New DevExpress.XtraEditors.TextEdit()
        Me.CARVERDAIRE = New DevExpress.XtraEditors.ButtonEdit()
        Me.CARVERHESNO = New DevExpress.XtraEditors.TextEdit()
        Me.CAROZKOD1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.CAROZKOD2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.CAROZKOD3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.CAROZKOD4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.CAROZKOD5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.CARGRUPKOD = New DevExpress.XtraEditors.ButtonEdit()
        Me.CARTAHSILACK = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CARUYARI = New DevExpress.XtraEditors.TextEdit()
        Me.CARKARALISTEFLAG = New DevExpress.XtraEditors.CheckEdit()
        Me.CARMUTABAKATTAR = New DevExpress.XtraEditors.DateEdit()
        Me.KIMMERNISNO = New DevExpress.XtraEditors.TextEdit()
        Me.CARISKYUZ = New DevExpress.XtraEditors.TextEdit()
        Me.CAREFATFLAG = New DevExpress.XtraEditors.CheckEdit()
        Me.CARKREDILIMIT = New DevExpress.XtraEditors.TextEdit()
        Me.CARLISFIYNO = New DevExpress.XtraEditors.ButtonEdit()
        Me.CARBORCTOP = New DevExpress.XtraEditors.TextEdit()
        Me.CARALACAKTOP = New DevExpress.XtraEditors.TextEdit()
        Me.CARBAKIYE = New DevExpress.XtraEditors.TextEdit()
        Me.CARMUHKODU = New DevExpress.XtraEditors.ButtonEdit()
        Me.CARACIK1 = New DevExpress.XtraEditors.TextEdit()
        Me.CARACIK2 = New DevExpress.XtraEditors.TextEdit()
        Me.CARACIK3 = New DevExpress.XtraEditors.TextEdit()
        Me.CARACIK4 = New DevExpress.XtraEditors.TextEdit()
        Me.CARACIK5 = New DevExpress.XtraEditors.TextEdit()
        Me.CARSTKALISFIYNO = New DevExpress.XtraEditors.ButtonEdit()
        Me.CARSTKSATISFIYNO = New DevExpress.XtraEditors.ButtonEdit()
        Me.CARMUAFGUN = New DevExpress.XtraEditors.SpinEdit()
        Me.CAROZELKARTNO = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LBLOZKOD1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LBLOZKOD2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LBLOZKOD3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LBLOZKOD4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LBLOZKOD5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARCALFLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARKOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARUNVAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARYETKILI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARVERDAIRE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARVERHESNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAROZKOD1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAROZKOD2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAROZKOD3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAROZKOD4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAROZKOD5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARGRUPKOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARTAHSILACK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARUYARI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARKARALISTEFLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARMUTABAKATTAR.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARMUTABAKATTAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KIMMERNISNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARISKYUZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAREFATFLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARKREDILIMIT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARLISFIYNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARBORCTOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARALACAKTOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARBAKIYE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARMUHKODU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARACIK1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARACIK2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARACIK3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARACIK4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARACIK5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARSTKALISFIYNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARSTKSATISFIYNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CARMUAFGUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAROZELKARTNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBLOZKOD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBLOZKOD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBLOZKOD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBLOZKOD4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBLOZKOD5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.CARCALFLAG)
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Controls.Add(Me.CARKOD)
        Me.LayoutControl1.Controls.Add(Me.CARUNVAN)
        Me.LayoutControl1.Controls.Add(Me.CARYETKILI)
        Me.LayoutControl1.Controls.Add(Me.CARVERDAIRE)
        Me.LayoutControl1.Controls.Add(Me.CARVERHESNO)
        Me.LayoutControl1.Controls.Add(Me.CAROZKOD1)
        Me.LayoutControl1.Controls.Add(Me.CAROZKOD2)
        Me.LayoutControl1.Controls.Add(Me.CAROZKOD3)
        Me.LayoutControl1.Controls.Add(Me.CAROZKOD4)
        Me.LayoutControl1.Controls.Add(Me.CAROZKOD5)
        Me.LayoutControl1.Controls.Add(Me.CARGRUPKOD)
        Me.LayoutControl1.Controls.Add(Me.CARTAHSILACK)
        Me.LayoutControl1.Controls.Add(Me.CARUYARI)
        Me.LayoutControl1.Controls.Add(Me.CARKARALISTEFLAG)
        Me.LayoutControl1.Controls.Add(Me.CARMUTABAKATTAR)
        Me.LayoutControl1.Controls.Add(Me.KIMMERNISNO)
        Me.LayoutControl1.Controls.Add(Me.CARISKYUZ)
        Me.LayoutControl1.Controls.Add(Me.CAREFATFLAG)
        Me.LayoutControl1.Controls.Add(Me.CARKREDILIMIT)
        Me.LayoutControl1.Controls.Add(Me.CARLISFIYNO)
        Me.LayoutControl1.Controls.Add(Me.CARBORCTOP)
        Me.LayoutControl1.Controls.Add(Me.CARALACAKTOP)
        Me.LayoutControl1.Controls.Add(Me.CARBAKIYE)
        Me.LayoutControl1.Controls.Add(Me.CARMUHKODU)
        Me.LayoutControl1.Controls.Add(Me.CARACIK1)
        Me.LayoutControl1.Controls.Add(Me.CARACIK2)
        Me.LayoutControl1.Controls.Add(Me.CARACIK3)
        Me.LayoutControl1.Controls.Add(Me.CARACIK4)
        Me.LayoutControl1.Controls.Add(Me.CARACIK5)
        Me.LayoutControl1.Controls.Add(Me.CARSTKALISFIYNO)
        Me.LayoutControl1.Controls.Add(Me.CARSTKSATISFIYNO)
        Me.LayoutControl1.Controls.Add(Me.CARMUAFGUN)
        Me.LayoutControl1.Controls.Add(Me.CAROZELKARTNO)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 69)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(508, 45, 650, 567)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1134, 596)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(9, 37)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1116, 550)
        Me.GridControl1.TabIndex = 23
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 8.75!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.DimGray
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 30
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.IndicatorWidth = 90
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Adres 1"
        Me.GridColumn1.FieldName = "ADRADRES1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 69
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Adres 2"
        Me.GridColumn2.FieldName = "ADRADRES2"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 69
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Adres 3"
        Me.GridColumn3.FieldName = "ADRADRES3"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 69
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "İl"
        Me.GridColumn4.FieldName = "ADRIL"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 69
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "İlçe"
        Me.GridColumn5.FieldName = "ADRILCE"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 69
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Telefon 1"
        Me.GridColumn6.FieldName = "ADRTEL1"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 69
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Telefon 2"
        Me.GridColumn7.FieldName = "ADRTEL2"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 69
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Telefon 3"
        Me.GridColumn8.FieldName = "ADRTEL3"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 69
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Faks 1"
        Me.GridColumn9.FieldName = "ADRFAX1"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 69
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Faks 2"
        Me.GridColumn10.FieldName = "ADRFAX2"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        Me.GridColumn10.Width = 69
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Faks 3"
        Me.GridColumn11.FieldName = "ADRFAX3"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 10
        Me.GridColumn11.Width = 69
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Mail 1"
        Me.GridColumn12.FieldName = "ADREMAIL1"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 11
        Me.GridColumn12.Width = 69
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Mail 2"
        Me.GridColumn13.FieldName = "ADREMAIL2"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 12
        Me.GridColumn13.Width = 73
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Mail 3"
        Me.GridColumn14.FieldName = "ADREMAIL3"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 13
        Me.GridColumn14.Width = 82
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarLargeButtonItem1, Me.BarLargeButtonItem2, Me.BarLargeButtonItem3, Me.BtnSil, Me.BarLargeButtonItem5, Me.BarSubItem1, Me.BarSubItem2, Me.BtnKapat, Me.BtnIlk, Me.BtnOnceki, Me.BtnSonraki, Me.BtnSon})
        Me.BarManager1.MaxItemId = 15
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.Caption Or DevExpress.XtraBars.BarLinkUserDefines.PaintStyle), DevExpress.XtraBars.BarLinkUserDefines), Me.BarLargeButtonItem1, "Kaydet", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem3, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnSil), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem2, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarLargeButtonItem5, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnIlk, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnOnceki), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnSonraki), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnSon), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnKapat, True)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "Kaydet"
        Me.BarLargeButtonItem1.Id = 0
        Me.BarLargeButtonItem1.ImageOptions.Image = Global.SyvaTo.My.Resources.Resources.script_save
        Me.BarLargeButtonItem1.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.script_save
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        '
        'BarLargeButtonItem2
        '
        Me.BarLargeButtonItem2.Caption = "Kaydet && Yeni"
        Me.BarLargeButtonItem2.Id = 1
        Me.BarLargeButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem2.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.script_go
        Me.BarLargeButtonItem2.Name = "BarLargeButtonItem2"
        '
        'BarLargeButtonItem3
        '
        Me.BarLargeButtonItem3.Caption = "Yeni"
        Me.BarLargeButtonItem3.Id = 2
        Me.BarLargeButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem3.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.script_add
        Me.BarLargeButtonItem3.Name = "BarLargeButtonItem3"
        '
        'BtnSil
        '
        Me.BtnSil.Caption = "Sil"
        Me.BtnSil.Id = 3
        Me.BtnSil.ImageOptions.Image = CType(resources.GetObject("BtnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSil.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.script_delete
        Me.BtnSil.Name = "BtnSil"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarSubItem2.Caption = "Yazdır"
        Me.BarSubItem2.Id = 7
        Me.BarSubItem2.ImageOptions.Image = CType(resources.GetObject("BarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarLargeButtonItem5
        '
        Me.BarLargeButtonItem5.Caption = "Liste"
        Me.BarLargeButtonItem5.Id = 4
        Me.BarLargeButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarLargeButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarLargeButtonItem5.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.directory_listing
        Me.BarLargeButtonItem5.Name = "BarLargeButtonItem5"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarSubItem1.Caption = "Detay"
        Me.BarSubItem1.Id = 6
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BtnIlk
        '
        Me.BtnIlk.Caption = "İlk"
        Me.BtnIlk.Id = 9
        Me.BtnIlk.ImageOptions.Image = CType(resources.GetObject("BtnIlk.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnIlk.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.document_page
        Me.BtnIlk.Name = "BtnIlk"
        '
        'BtnOnceki
        '
        Me.BtnOnceki.Caption = "Önceki"
        Me.BtnOnceki.Id = 10
        Me.BtnOnceki.ImageOptions.Image = CType(resources.GetObject("BtnOnceki.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnOnceki.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.document_page_previous
        Me.BtnOnceki.Name = "BtnOnceki"
        '
        'BtnSonraki
        '
        Me.BtnSonraki.Caption = "Sonraki"
        Me.BtnSonraki.Id = 11
        Me.BtnSonraki.ImageOptions.Image = CType(resources.GetObject("BtnSonraki.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSonraki.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.document_page_next
        Me.BtnSonraki.Name = "BtnSonraki"
        '
        'BtnSon
        '
        Me.BtnSon.Caption = "Son"
        Me.BtnSon.Id = 12
        Me.BtnSon.ImageOptions.Image = CType(resources.GetObject("BtnSon.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnSon.ImageOptions.LargeImage = Global.SyvaTo.My.Resources.Resources.document_page_last
        Me.BtnSon.Name = "BtnSon"
        '
        'BtnKapat
        '
        Me.BtnKapat.Caption = "Kapat"
        Me.BtnKapat.Id = 8
        Me.BtnKapat.ImageOptions.Image = CType(resources.GetObject("BtnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.BtnKapat.ImageOptions.LargeImage = CType(resources.GetObject("BtnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BtnKapat.Name = "BtnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1134, 69)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 665)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1134, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 69)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 596)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1134, 69)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 596)
        '
        'CARCALFLAG
        '
        Me.CARCALFLAG.Location = New System.Drawing.Point(108, 397)
        Me.CARCALFLAG.Name = "CARCALFLAG"
        Me.CARCALFLAG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CARCALFLAG.Properties.NullText = ""
        Me.CARCALFLAG.Size = New System.Drawing.Size(156, 32)
        Me.CARCALFLAG.StyleController = Me.LayoutControl1
        Me.CARCALFLAG.TabIndex = 11
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = Global.SyvaTo.My.Resources.Resources.ResimHata
        Me.PictureEdit1.Location = New System.Drawing.Point(919, 37)
        Me.PictureEdit1.MinimumSize = New System.Drawing.Size(200, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.Caption.Appearance.Options.UseImage = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(206, 202)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        Me.PictureEdit1.TabIndex = 24
        '
        'CARKOD
        '
        Me.CARKOD.Location = New System.Drawing.Point(108, 37)
        Me.CARKOD.Name = "CARKOD"
        Me.CARKOD.Size = New System.Drawing.Size(337, 32)
        Me.CARKOD.StyleController = Me.LayoutControl1
        Me.CARKOD.TabIndex = 0
        '
        'CARUNVAN
        '
        Me.CARUNVAN.Location = New System.Drawing.Point(108, 73)
        Me.CARUNVAN.Name = "CARUNVAN"
        Me.CARUNVAN.Properties.MaxLength = 80
        Me.CARUNVAN.Size = New System.Drawing.Size(523, 32)
        Me.CARUNVAN.StyleController = Me.LayoutControl1
        Me.CARUNVAN.TabIndex = 1
        '
        'CARYETKILI
        '
        Me.CARYETKILI.Location = New System.Drawing.Point(108, 109)
        Me.CARYETKILI.Name = "CARYETKILI"
        Me.CARYETKILI.Properties.MaxLength = 80
        Me.CARYETKILI.Size = New System.Drawing.Size(523, 32)
        Me.CARYETKILI.StyleController = Me.LayoutControl1
        Me.CARYETKILI.TabIndex = 2
        '
        'CARVERDAIRE
        '
        Me.CARVERDAIRE.Location = New System.Drawing.Point(739, 62)
        Me.CARVERDAIRE.MaximumSize = New System.Drawing.Size(0, 32)
        Me.CARVERDAIRE.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CARVERDAIRE.Name = "CARVERDAIRE"
        Me.CARVERDAIRE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CARVERDAIRE.Size = New System.Drawing.Size(171, 32)
        Me.CARVERDAIRE.StyleController = Me.LayoutControl1
        Me.CARVERDAIRE.TabIndex = 19
        '
        'CARVERHESNO
        '
        Me.CARVERHESNO.Location = New System.Drawing.Point(739, 98)
        Me.CARVERHESNO.Name = "CARVERHESNO"
        Me.CARVERHESNO.Size = New System.Drawing.Size(171, 32)
        Me.CARVERHESNO.StyleController = Me.LayoutControl1
        Me.CARVERHESNO.TabIndex = 20
        '
        'CAROZKOD1
        '
        Me.CAROZKOD1.EnterMoveNextControl = True
        Me.CAROZKOD1.Location = New System.Drawing.Point(113, 278)
        Me.CAROZKOD1.MaximumSize = New System.Drawing.Size(181, 32)
        Me.CAROZKOD1.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CAROZKOD1.Name = "CAROZKOD1"
        Me.CAROZKOD1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        CType(Me.CAROZKOD1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 10
        Me.CAROZKOD1.Size = New System.Drawing.Size(181, 32)
        Me.CAROZKOD1.StyleController = Me.LayoutControl1
        Me.CAROZKOD1.TabIndex = 14
        Me.CAROZKOD1.Tag = "1"
        '
        'CAROZKOD2
        '
        Me.CAROZKOD2.EnterMoveNextControl = True
        Me.CAROZKOD2.Location = New System.Drawing.Point(113, 314)
        Me.CAROZKOD2.MaximumSize = New System.Drawing.Size(181, 32)
        Me.CAROZKOD2.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CAROZKOD2.Name = "CAROZKOD2"
        Me.CAROZKOD2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        CType(Me.CAROZKOD2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 10
        Me.CAROZKOD2.Size = New System.Drawing.Size(181, 32)
        Me.CAROZKOD2.StyleController = Me.LayoutControl1
        Me.CAROZKOD2.TabIndex = 15
        Me.CAROZKOD2.Tag = "2"
        '
        'CAROZKOD3
        '
        Me.CAROZKOD3.EnterMoveNextControl = True
        Me.CAROZKOD3.Location = New System.Drawing.Point(113, 350)
        Me.CAROZKOD3.MaximumSize = New System.Drawing.Size(181, 32)
        Me.CAROZKOD3.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CAROZKOD3.Name = "CAROZKOD3"
        Me.CAROZKOD3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        CType(Me.CAROZKOD3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 10
        Me.CAROZKOD3.Size = New System.Drawing.Size(181, 32)
        Me.CAROZKOD3.StyleController = Me.LayoutControl1
        Me.CAROZKOD3.TabIndex = 16
        Me.CAROZKOD3.Tag = "3"
        '
        'CAROZKOD4
        '
        Me.CAROZKOD4.EnterMoveNextControl = True
        Me.CAROZKOD4.Location = New System.Drawing.Point(113, 386)
        Me.CAROZKOD4.MaximumSize = New System.Drawing.Size(181, 32)
        Me.CAROZKOD4.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CAROZKOD4.Name = "CAROZKOD4"
        Me.CAROZKOD4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        CType(Me.CAROZKOD4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 10
        Me.CAROZKOD4.Size = New System.Drawing.Size(181, 32)
        Me.CAROZKOD4.StyleController = Me.LayoutControl1
        Me.CAROZKOD4.TabIndex = 17
        Me.CAROZKOD4.Tag = "4"
        '
        'CAROZKOD5
        '
        Me.CAROZKOD5.EnterMoveNextControl = True
        Me.CAROZKOD5.Location = New System.Drawing.Point(113, 422)
        Me.CAROZKOD5.MaximumSize = New System.Drawing.Size(181, 32)
        Me.CAROZKOD5.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CAROZKOD5.Name = "CAROZKOD5"
        Me.CAROZKOD5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        CType(Me.CAROZKOD5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaxLength = 10
        Me.CAROZKOD5.Size = New System.Drawing.Size(181, 32)
        Me.CAROZKOD5.StyleController = Me.LayoutControl1
        Me.CAROZKOD5.TabIndex = 18
        Me.CAROZKOD5.Tag = "5"
        '
        'CARGRUPKOD
        '
        Me.CARGRUPKOD.Location = New System.Drawing.Point(108, 145)
        Me.CARGRUPKOD.MaximumSize = New System.Drawing.Size(0, 32)
        Me.CARGRUPKOD.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CARGRUPKOD.Name = "CARGRUPKOD"
        Me.CARGRUPKOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CARGRUPKOD.Size = New System.Drawing.Size(337, 32)
        Me.CARGRUPKOD.StyleController = Me.LayoutControl1
        Me.CARGRUPKOD.TabIndex = 3
        '
        'CARTAHSILACK
        '
        Me.CARTAHSILACK.Location = New System.Drawing.Point(108, 217)
        Me.CARTAHSILACK.Name = "CARTAHSILACK"
        Me.CARTAHSILACK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CARTAHSILACK.Size = New System.Drawing.Size(154, 32)
        Me.CARTAHSILACK.StyleController = Me.LayoutControl1
        Me.CARTAHSILACK.TabIndex = 5
        '
        'CARUYARI
        '
        Me.CARUYARI.Location = New System.Drawing.Point(108, 471)
        Me.CARUYARI.Name = "CARUYARI"
        Me.CARUYARI.Size = New System.Drawing.Size(523, 32)
        Me.CARUYARI.StyleController = Me.LayoutControl1
        Me.CARUYARI.TabIndex = 13
        '
        'CARKARALISTEFLAG
        '
        Me.CARKARALISTEFLAG.Location = New System.Drawing.Point(9, 433)
        Me.CARKARALISTEFLAG.Name = "CARKARALISTEFLAG"
        Me.CARKARALISTEFLAG.Properties.Caption = "Kara Liste"
        Me.CARKARALISTEFLAG.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.CARKARALISTEFLAG.Size = New System.Drawing.Size(255, 34)
        Me.CARKARALISTEFLAG.StyleController = Me.LayoutControl1
        Me.CARKARALISTEFLAG.TabIndex = 12
        '
        'CARMUTABAKATTAR
        '
        Me.CARMUTABAKATTAR.EditValue = Nothing
        Me.CARMUTABAKATTAR.Location = New System.Drawing.Point(108, 361)
        Me.CARMUTABAKATTAR.Name = "CARMUTABAKATTAR"
        Me.CARMUTABAKATTAR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CARMUTABAKATTAR.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CARMUTABAKATTAR.Size = New System.Drawing.Size(156, 32)
        Me.CARMUTABAKATTAR.StyleController = Me.LayoutControl1
        Me.CARMUTABAKATTAR.TabIndex = 10
        '
        'KIMMERNISNO
        '
        Me.KIMMERNISNO.Location = New System.Drawing.Point(739, 134)
        Me.KIMMERNISNO.Name = "KIMMERNISNO"
        Me.KIMMERNISNO.Size = New System.Drawing.Size(171, 32)
        Me.KIMMERNISNO.StyleController = Me.LayoutControl1
        Me.KIMMERNISNO.TabIndex = 21
        '
        'CARISKYUZ
        '
        Me.CARISKYUZ.EnterMoveNextControl = True
        Me.CARISKYUZ.Location = New System.Drawing.Point(108, 253)
        Me.CARISKYUZ.Name = "CARISKYUZ"
        Me.CARISKYUZ.Properties.Appearance.Options.UseTextOptions = True
        Me.CARISKYUZ.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CARISKYUZ.Properties.DisplayFormat.FormatString = "N2"
        Me.CARISKYUZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CARISKYUZ.Properties.EditFormat.FormatString = "n2"
        Me.CARISKYUZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CARISKYUZ.Properties.Mask.EditMask = "n2"
        Me.CARISKYUZ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CARISKYUZ.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CARISKYUZ.Properties.NullText = "0,00"
        Me.CARISKYUZ.Size = New System.Drawing.Size(154, 32)
        Me.CARISKYUZ.StyleController = Me.LayoutControl1
        Me.CARISKYUZ.TabIndex = 7
        '
        'CAREFATFLAG
        '
        Me.CAREFATFLAG.Location = New System.Drawing.Point(640, 170)
        Me.CAREFATFLAG.Name = "CAREFATFLAG"
        Me.CAREFATFLAG.Properties.Caption = "E-Fatura"
        Me.CAREFATFLAG.Size = New System.Drawing.Size(270, 34)
        Me.CAREFATFLAG.StyleController = Me.LayoutControl1
        Me.CAREFATFLAG.TabIndex = 22
        '
        'CARKREDILIMIT
        '
        Me.CARKREDILIMIT.EnterMoveNextControl = True
        Me.CARKREDILIMIT.Location = New System.Drawing.Point(108, 325)
        Me.CARKREDILIMIT.Name = "CARKREDILIMIT"
        Me.CARKREDILIMIT.Properties.Appearance.Options.UseTextOptions = True
        Me.CARKREDILIMIT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CARKREDILIMIT.Properties.DisplayFormat.FormatString = "N2"
        Me.CARKREDILIMIT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CARKREDILIMIT.Properties.EditFormat.FormatString = "n2"
        Me.CARKREDILIMIT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CARKREDILIMIT.Properties.Mask.EditMask = "n2"
        Me.CARKREDILIMIT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CARKREDILIMIT.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CARKREDILIMIT.Properties.NullText = "0,00"
        Me.CARKREDILIMIT.Size = New System.Drawing.Size(156, 32)
        Me.CARKREDILIMIT.StyleController = Me.LayoutControl1
        Me.CARKREDILIMIT.TabIndex = 9
        '
        'CARLISFIYNO
        '
        Me.CARLISFIYNO.Location = New System.Drawing.Point(548, 289)
        Me.CARLISFIYNO.MaximumSize = New System.Drawing.Size(0, 32)
        Me.CARLISFIYNO.MenuManager = Me.BarManager1
        Me.CARLISFIYNO.Name = "CARLISFIYNO"
        Me.CARLISFIYNO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CARLISFIYNO.Size = New System.Drawing.Size(83, 32)
        Me.CARLISFIYNO.StyleController = Me.LayoutControl1
        Me.CARLISFIYNO.TabIndex = 8
        '
        'CARBORCTOP
        '
        Me.CARBORCTOP.Location = New System.Drawing.Point(964, 243)
        Me.CARBORCTOP.MenuManager = Me.BarManager1
        Me.CARBORCTOP.Name = "CARBORCTOP"
        Me.CARBORCTOP.Properties.Appearance.Options.UseTextOptions = True
        Me.CARBORCTOP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CARBORCTOP.Size = New System.Drawing.Size(161, 32)
        Me.CARBORCTOP.StyleController = Me.LayoutControl1
        Me.CARBORCTOP.TabIndex = 25
        '
        'CARALACAKTOP
        '
        Me.CARALACAKTOP.Location = New System.Drawing.Point(964, 279)
        Me.CARALACAKTOP.MenuManager = Me.BarManager1
        Me.CARALACAKTOP.Name = "CARALACAKTOP"
        Me.CARALACAKTOP.Properties.Appearance.Options.UseTextOptions = True
        Me.CARALACAKTOP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CARALACAKTOP.Size = New System.Drawing.Size(161, 32)
        Me.CARALACAKTOP.StyleController = Me.LayoutControl1
        Me.CARALACAKTOP.TabIndex = 26
        '
        'CARBAKIYE
        '
        Me.CARBAKIYE.Location = New System.Drawing.Point(964, 315)
        Me.CARBAKIYE.MenuManager = Me.BarManager1
        Me.CARBAKIYE.Name = "CARBAKIYE"
        Me.CARBAKIYE.Properties.Appearance.Options.UseTextOptions = True
        Me.CARBAKIYE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CARBAKIYE.Size = New System.Drawing.Size(161, 32)
        Me.CARBAKIYE.StyleController = Me.LayoutControl1
        Me.CARBAKIYE.TabIndex = 27
        '
        'CARMUHKODU
        '
        Me.CARMUHKODU.Location = New System.Drawing.Point(108, 181)
        Me.CARMUHKODU.MaximumSize = New System.Drawing.Size(0, 32)
        Me.CARMUHKODU.MenuManager = Me.BarManager1
        Me.CARMUHKODU.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CARMUHKODU.Name = "CARMUHKODU"
        Me.CARMUHKODU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CARMUHKODU.Size = New System.Drawing.Size(337, 32)
        Me.CARMUHKODU.StyleController = Me.LayoutControl1
        Me.CARMUHKODU.TabIndex = 4
        '
        'CARACIK1
        '
        Me.CARACIK1.Location = New System.Drawing.Point(108, 37)
        Me.CARACIK1.MenuManager = Me.BarManager1
        Me.CARACIK1.Name = "CARACIK1"
        Me.CARACIK1.Size = New System.Drawing.Size(1017, 32)
        Me.CARACIK1.StyleController = Me.LayoutControl1
        Me.CARACIK1.TabIndex = 28
        '
        'CARACIK2
        '
        Me.CARACIK2.Location = New System.Drawing.Point(108, 73)
        Me.CARACIK2.MenuManager = Me.BarManager1
        Me.CARACIK2.Name = "CARACIK2"
        Me.CARACIK2.Size = New System.Drawing.Size(1017, 32)
        Me.CARACIK2.StyleController = Me.LayoutControl1
        Me.CARACIK2.TabIndex = 29
        '
        'CARACIK3
        '
        Me.CARACIK3.Location = New System.Drawing.Point(108, 109)
        Me.CARACIK3.MenuManager = Me.BarManager1
        Me.CARACIK3.Name = "CARACIK3"
        Me.CARACIK3.Size = New System.Drawing.Size(1017, 32)
        Me.CARACIK3.StyleController = Me.LayoutControl1
        Me.CARACIK3.TabIndex = 30
        '
        'CARACIK4
        '
        Me.CARACIK4.Location = New System.Drawing.Point(108, 145)
        Me.CARACIK4.MenuManager = Me.BarManager1
        Me.CARACIK4.Name = "CARACIK4"
        Me.CARACIK4.Size = New System.Drawing.Size(1017, 32)
        Me.CARACIK4.StyleController = Me.LayoutControl1
        Me.CARACIK4.TabIndex = 31
        '
        'CARACIK5
        '
        Me.CARACIK5.Location = New System.Drawing.Point(108, 181)
        Me.CARACIK5.MenuManager = Me.BarManager1
        Me.CARACIK5.Name = "CARACIK5"
        Me.CARACIK5.Size = New System.Drawing.Size(1017, 32)
        Me.CARACIK5.StyleController = Me.LayoutControl1
        Me.CARACIK5.TabIndex = 32
        '
        'CARSTKALISFIYNO
        '
        Me.CARSTKALISFIYNO.Location = New System.Drawing.Point(108, 289)
        Me.CARSTKALISFIYNO.MaximumSize = New System.Drawing.Size(0, 32)
        Me.CARSTKALISFIYNO.MenuManager = Me.BarManager1
        Me.CARSTKALISFIYNO.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CARSTKALISFIYNO.Name = "CARSTKALISFIYNO"
        Me.CARSTKALISFIYNO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CARSTKALISFIYNO.Size = New System.Drawing.Size(156, 32)
        Me.CARSTKALISFIYNO.StyleController = Me.LayoutControl1
        Me.CARSTKALISFIYNO.TabIndex = 33
        '
        'CARSTKSATISFIYNO
        '
        Me.CARSTKSATISFIYNO.Location = New System.Drawing.Point(339, 289)
        Me.CARSTKSATISFIYNO.MaximumSize = New System.Drawing.Size(0, 32)
        Me.CARSTKSATISFIYNO.MenuManager = Me.BarManager1
        Me.CARSTKSATISFIYNO.MinimumSize = New System.Drawing.Size(0, 32)
        Me.CARSTKSATISFIYNO.Name = "CARSTKSATISFIYNO"
        Me.CARSTKSATISFIYNO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.CARSTKSATISFIYNO.Size = New System.Drawing.Size(106, 32)
        Me.CARSTKSATISFIYNO.StyleController = Me.LayoutControl1
        Me.CARSTKSATISFIYNO.TabIndex = 34
        '
        'CARMUAFGUN
        '
        Me.CARMUAFGUN.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CARMUAFGUN.Location = New System.Drawing.Point(365, 217)
        Me.CARMUAFGUN.Name = "CARMUAFGUN"
        Me.CARMUAFGUN.Properties.Appearance.Options.UseTextOptions = True
        Me.CARMUAFGUN.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CARMUAFGUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CARMUAFGUN.Properties.DisplayFormat.FormatString = "n0"
        Me.CARMUAFGUN.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CARMUAFGUN.Properties.EditFormat.FormatString = "n0"
        Me.CARMUAFGUN.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CARMUAFGUN.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.CARMUAFGUN.Properties.Mask.EditMask = "n0"
        Me.CARMUAFGUN.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CARMUAFGUN.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.CARMUAFGUN.Properties.NullText = "0"
        Me.CARMUAFGUN.Size = New System.Drawing.Size(80, 32)
        Me.CARMUAFGUN.StyleController = Me.LayoutControl1
        Me.CARMUAFGUN.TabIndex = 6
        '
        'CAROZELKARTNO
        '
        Me.CAROZELKARTNO.Location = New System.Drawing.Point(108, 217)
        Me.CAROZELKARTNO.MenuManager = Me.BarManager1
        Me.CAROZELKARTNO.Name = "CAROZELKARTNO"
        Me.CAROZELKARTNO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CAROZELKARTNO.Size = New System.Drawing.Size(1017, 32)
        Me.CAROZELKARTNO.StyleController = Me.LayoutControl1
        Me.CAROZELKARTNO.TabIndex = 35
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1134, 596)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[False]
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1130, 592)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroup6})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem12, Me.LayoutControlItem27, Me.LayoutControlItem17, Me.LayoutControlGroup5, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem22, Me.LayoutControlItem20, Me.LayoutControlItem18, Me.LayoutControlItem35, Me.EmptySpaceItem4, Me.LayoutControlItem34, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.LayoutControlItem11, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.EmptySpaceItem1, Me.LayoutControlItem16})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1120, 554)
        Me.LayoutControlGroup2.Text = "Genel Bilgiler"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CARKOD
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(440, 36)
        Me.LayoutControlItem1.Text = "Cari Kod"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(440, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(186, 36)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LBLOZKOD2, Me.LBLOZKOD3, Me.LBLOZKOD4, Me.LBLOZKOD5, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.LBLOZKOD1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1120, 338)
        Me.LayoutControlGroup3.Text = "Özel Kodlar"
        '
        'LBLOZKOD1
        '
        Me.LBLOZKOD1.Control = Me.CAROZKOD1
        Me.LBLOZKOD1.Location = New System.Drawing.Point(0, 0)
        Me.LBLOZKOD1.MaxSize = New System.Drawing.Size(0, 36)
        Me.LBLOZKOD1.MinSize = New System.Drawing.Size(153, 36)
        Me.LBLOZKOD1.Name = "LBLOZKOD1"
        Me.LBLOZKOD1.Size = New System.Drawing.Size(284, 36)
        Me.LBLOZKOD1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LBLOZKOD1.Text = "Özel Kod 1"
        Me.LBLOZKOD1.TextSize = New System.Drawing.Size(96, 13)
        '
        'LBLOZKOD2
        '
        Me.LBLOZKOD2.Control = Me.CAROZKOD2
        Me.LBLOZKOD2.Location = New System.Drawing.Point(0, 36)
        Me.LBLOZKOD2.MaxSize = New System.Drawing.Size(0, 36)
        Me.LBLOZKOD2.MinSize = New System.Drawing.Size(153, 36)
        Me.LBLOZKOD2.Name = "LBLOZKOD2"
        Me.LBLOZKOD2.Size = New System.Drawing.Size(284, 36)
        Me.LBLOZKOD2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LBLOZKOD2.Text = "Özel Kod 2"
        Me.LBLOZKOD2.TextSize = New System.Drawing.Size(96, 13)
        '
        'LBLOZKOD3
        '
        Me.LBLOZKOD3.Control = Me.CAROZKOD3
        Me.LBLOZKOD3.Location = New System.Drawing.Point(0, 72)
        Me.LBLOZKOD3.MaxSize = New System.Drawing.Size(0, 36)
        Me.LBLOZKOD3.MinSize = New System.Drawing.Size(153, 36)
        Me.LBLOZKOD3.Name = "LBLOZKOD3"
        Me.LBLOZKOD3.Size = New System.Drawing.Size(284, 36)
        Me.LBLOZKOD3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LBLOZKOD3.Text = "Özel Kod 3"
        Me.LBLOZKOD3.TextSize = New System.Drawing.Size(96, 13)
        '
        'LBLOZKOD4
        '
        Me.LBLOZKOD4.Control = Me.CAROZKOD4
        Me.LBLOZKOD4.Location = New System.Drawing.Point(0, 108)
        Me.LBLOZKOD4.MaxSize = New System.Drawing.Size(0, 36)
        Me.LBLOZKOD4.MinSize = New System.Drawing.Size(153, 36)
        Me.LBLOZKOD4.Name = "LBLOZKOD4"
        Me.LBLOZKOD4.Size = New System.Drawing.Size(284, 36)
        Me.LBLOZKOD4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LBLOZKOD4.Text = "Özel Kod 4"
        Me.LBLOZKOD4.TextSize = New System.Drawing.Size(96, 13)
        '
        'LBLOZKOD5
        '
        Me.LBLOZKOD5.Control = Me.CAROZKOD5
        Me.LBLOZKOD5.Location = New System.Drawing.Point(0, 144)
        Me.LBLOZKOD5.MaxSize = New System.Drawing.Size(0, 36)
        Me.LBLOZKOD5.MinSize = New System.Drawing.Size(153, 36)
        Me.LBLOZKOD5.Name = "LBLOZKOD5"
        Me.LBLOZKOD5.Size = New System.Drawing.Size(284, 36)
        Me.LBLOZKOD5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LBLOZKOD5.Text = "Özel Kod 5"
        Me.LBLOZKOD5.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.CARUNVAN
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(626, 36)
        Me.LayoutControlItem2.Text = "Cari Ünvan"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CARYETKILI
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(626, 36)
        Me.LayoutControlItem3.Text = "Yetkili"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.CARGRUPKOD
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(153, 36)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(440, 36)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Grup Kodu"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.CARMUHKODU
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(153, 36)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(440, 36)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Muhasebe Kodu"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.CARTAHSILACK
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(257, 36)
        Me.LayoutControlItem17.Text = "Ödeme Şekli"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem23, Me.LayoutControlItem14})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(626, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(284, 554)
        Me.LayoutControlGroup5.Text = "Vergi"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CARVERDAIRE
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(153, 36)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(274, 36)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Vergi Dairesi"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.CARVERHESNO
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(274, 36)
        Me.LayoutControlItem5.Text = "Vergi Hesap No"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.KIMMERNISNO
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(274, 36)
        Me.LayoutControlItem23.Text = "T.C. Kimlik No"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CAREFATFLAG
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(274, 416)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.CARISKYUZ
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(257, 36)
        Me.LayoutControlItem13.Text = "İskonto (%)"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.CARKREDILIMIT
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(259, 36)
        Me.LayoutControlItem15.Text = "Kredi Limiti"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.CARMUTABAKATTAR
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 324)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(259, 36)
        Me.LayoutControlItem22.Text = "Mutabakat Tarihi"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.CARUYARI
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 434)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(626, 120)
        Me.LayoutControlItem20.Text = "Uyarı Mesajı"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.CARMUAFGUN
        Me.LayoutControlItem18.Location = New System.Drawing.Point(257, 180)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(183, 36)
        Me.LayoutControlItem18.Text = "Ödeme Süresi (Gün)"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.CARSTKSATISFIYNO
        Me.LayoutControlItem35.Location = New System.Drawing.Point(259, 252)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(0, 54)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(125, 36)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(181, 36)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.Text = "Satış Fiyat No"
        Me.LayoutControlItem35.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(66, 13)
        Me.LayoutControlItem35.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(259, 288)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(367, 146)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.CARSTKALISFIYNO
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem34.MaxSize = New System.Drawing.Size(0, 36)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(153, 36)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(259, 36)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.Text = "Alış Fiyat No"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.CARCALFLAG
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 360)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(259, 36)
        Me.LayoutControlItem19.Text = "Çalışma Durumu"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.CARKARALISTEFLAG
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 396)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(259, 38)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(257, 216)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(183, 36)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(440, 108)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(186, 144)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.PictureEdit1
        Me.LayoutControlItem11.Location = New System.Drawing.Point(910, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(210, 206)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.CARBORCTOP
        Me.LayoutControlItem24.Location = New System.Drawing.Point(910, 206)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(210, 36)
        Me.LayoutControlItem24.Text = "Borç"
        Me.LayoutControlItem24.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem24.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.CARALACAKTOP
        Me.LayoutControlItem25.Location = New System.Drawing.Point(910, 242)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(210, 36)
        Me.LayoutControlItem25.Text = "Alacak"
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.CARBAKIYE
        Me.LayoutControlItem26.Location = New System.Drawing.Point(910, 278)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(210, 36)
        Me.LayoutControlItem26.Text = "Bakiye"
        Me.LayoutControlItem26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem26.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(910, 314)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(210, 240)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.CARLISFIYNO
        Me.LayoutControlItem16.Location = New System.Drawing.Point(440, 252)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(0, 54)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(153, 36)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(186, 36)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Fiyat Grup Listesi"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1120, 554)
        Me.LayoutControlGroup4.Text = "Adres Bilgileri"
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.GridControl1
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(1120, 554)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlGroup3, Me.LayoutControlItem6})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1120, 554)
        Me.LayoutControlGroup6.Text = "Diğer Bilgiler"
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.CARACIK1
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(1120, 36)
        Me.LayoutControlItem29.Text = "Açıklama 1"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.CARACIK2
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(1120, 36)
        Me.LayoutControlItem30.Text = "Açıklama 2"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.CARACIK3
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(1120, 36)
        Me.LayoutControlItem31.Text = "Açıklama 3"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.CARACIK4
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(1120, 36)
        Me.LayoutControlItem32.Text = "Açıklama 4"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.CARACIK5
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(1120, 36)
        Me.LayoutControlItem33.Text = "Açıklama 5"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CAROZELKARTNO
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1120, 36)
        Me.LayoutControlItem6.Text = "Bağlı Cari Kodu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(284, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(826, 308)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(284, 128)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'FrmCarKart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1134, 665)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCarKart"
        Me.ShowMdiChildCaptionInParentTitle = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cari Kart"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARCALFLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARKOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARUNVAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARYETKILI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARVERDAIRE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARVERHESNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAROZKOD1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAROZKOD2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAROZKOD3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAROZKOD4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAROZKOD5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARGRUPKOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARTAHSILACK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARUYARI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARKARALISTEFLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARMUTABAKATTAR.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARMUTABAKATTAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KIMMERNISNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARISKYUZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAREFATFLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARKREDILIMIT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARLISFIYNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARBORCTOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARALACAKTOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARBAKIYE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARMUHKODU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARACIK1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARACIK2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARACIK3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARACIK4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARACIK5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARSTKALISFIYNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARSTKSATISFIYNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CARMUAFGUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAROZELKARTNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBLOZKOD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBLOZKOD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBLOZKOD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBLOZKOD4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBLOZKOD5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
