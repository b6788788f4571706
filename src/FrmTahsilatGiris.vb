<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTahsilatGiris
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach these controls, and lets methods with
    ''' Handles clauses in any part of this partial class receive their events; assigning a new
    ''' instance to a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents lblceknogir As System.Windows.Forms.Label
    Friend WithEvents pnlCekButtons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCekMesaj As System.Windows.Forms.Label
    ''' <summary>
    ''' A DevExpress BarManager shows its docked bars inside BarDockControl areas, which is why the
    ''' four dock controls are declared alongside it.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents txtCarUnvan2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCarKod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOKC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Dim at class level declares a Private field, so frm and tip can be reached from any part of
    ''' this partial class but not from outside it.
    ''' </summary>
    Dim frm As FrmHizliSatis
    Dim tip As SatisTipi

    ''' <summary>
    ''' Private here gives the same access as the Dim fields around it.
    ''' </summary>
    Private Belge As ObredexHizliSatisLibrary.Program.EFaturaKontrol.BelgeTipleri
End Class
