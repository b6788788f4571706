<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTanimHizliMenu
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
        GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        txtBarkod = New DevExpress.XtraEditors.ButtonEdit()
        txtAdi = New DevExpress.XtraEditors.TextEdit()
        btnEkle = New DevExpress.XtraEditors.SimpleButton()
        btnSil = New DevExpress.XtraEditors.SimpleButton()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        SuspendLayout()
        ' LabelControl1
        LabelControl1.Location = New Point(12, 12)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Text = "Stok Kodu"
        ' LabelControl2
        LabelControl2.Location = New Point(218, 12)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Text = "Buton Adı"
        ' txtBarkod
        txtBarkod.Location = New Point(12, 32)
        txtBarkod.Name = "txtBarkod"
        txtBarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        txtBarkod.Size = New Size(200, 28)
        txtBarkod.TabIndex = 0
        ' txtAdi
        txtAdi.Location = New Point(218, 32)
        txtAdi.Name = "txtAdi"
        txtAdi.Size = New Size(300, 28)
        txtAdi.TabIndex = 1
        ' btnEkle
        btnEkle.Location = New Point(524, 32)
        btnEkle.Name = "btnEkle"
        btnEkle.Size = New Size(100, 28)
        btnEkle.TabIndex = 2
        btnEkle.Text = "Ekle"
        ' btnSil
        btnSil.Location = New Point(630, 32)
        btnSil.Name = "btnSil"
        btnSil.Size = New Size(100, 28)
        btnSil.TabIndex = 3
        btnSil.Text = "Sil"
        ' GridControl1
        GridControl1.Location = New Point(12, 70)
        GridControl1.MainView = GridView1
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New Size(718, 400)
        GridControl1.TabIndex = 4
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' GridView1
        GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn1, GridColumn2})
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsBehavior.Editable = False
        ' GridColumn1
        GridColumn1.Caption = "Stok Kodu"
        GridColumn1.FieldName = "HIZBTNBARKOD"
        GridColumn1.Name = "GridColumn1"
        GridColumn1.Visible = True
        GridColumn1.VisibleIndex = 0
        ' GridColumn2
        GridColumn2.Caption = "Buton Adı"
        GridColumn2.FieldName = "HIZBTNNAME"
        GridColumn2.Name = "GridColumn2"
        GridColumn2.Visible = True
        GridColumn2.VisibleIndex = 1
        ' FrmTanimHizliMenu
        ClientSize = New Size(742, 482)
        Controls.Add(GridControl1)
        Controls.Add(btnSil)
        Controls.Add(btnEkle)
        Controls.Add(txtAdi)
        Controls.Add(txtBarkod)
        Controls.Add(LabelControl1)
        Controls.Add(LabelControl2)
        Name = "FrmTanimHizliMenu"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Hızlı Menü Tanımları"
        ResumeLayout(False)
    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtBarkod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtAdi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSil As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
