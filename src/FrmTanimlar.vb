Public Class FrmTanimlar
    Inherits DevExpress.XtraEditors.XtraForm
    Friend WithEvents txtKasKod As New DevExpress.XtraEditors.ButtonEdit
End Class
