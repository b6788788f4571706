Partial Class FrmCarKart
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CARCALFLAG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CARKOD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CARUNVAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CARYETKILI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CARVERDAIRE As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CARVERHESNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CAROZKOD1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CAROZKOD2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CAROZKOD3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CAROZKOD4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CAROZKOD5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CARGRUPKOD As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CARTAHSILACK As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CARUYARI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CARKARALISTEFLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CARMUTABAKATTAR As DevExpress.XtraEditors.DateEdit
    Friend WithEvents KIMMERNISNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CARISKYUZ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CAREFATFLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CARKREDILIMIT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CARLISFIYNO As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarLargeButtonItem2 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarLargeButtonItem3 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BtnSil As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarLargeButtonItem5 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BtnIlk As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BtnOnceki As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BtnSonraki As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BtnSon As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BtnKapat As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
End Class
