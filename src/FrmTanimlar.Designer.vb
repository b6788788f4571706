<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTanimlar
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        GridControl1 = New DevExpress.XtraGrid.GridControl()
        GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtKasKod = New DevExpress.XtraEditors.ButtonEdit()
        btnKaydet = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        ' txtKasKod
        txtKasKod.Location = New Point(12, 12)
        txtKasKod.Name = "txtKasKod"
        txtKasKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        txtKasKod.Size = New Size(300, 28)
        txtKasKod.TabIndex = 0
        ' btnKaydet
        btnKaydet.Location = New Point(630, 12)
        btnKaydet.Name = "btnKaydet"
        btnKaydet.Size = New Size(100, 28)
        btnKaydet.TabIndex = 1
        btnKaydet.Text = "Kaydet"
        ' GridControl1
        GridControl1.Location = New Point(12, 50)
        GridControl1.MainView = GridView1
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New Size(718, 400)
        GridControl1.TabIndex = 2
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' GridView1
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsView.ColumnAutoWidth = False
        ' FrmTanimlar
        ClientSize = New Size(742, 462)
        Controls.Add(GridControl1)
        Controls.Add(btnKaydet)
        Controls.Add(txtKasKod)
        Name = "FrmTanimlar"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Genel Tanımlar"
        ResumeLayout(False)
    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtKasKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnKaydet As DevExpress.XtraEditors.SimpleButton
End Class
