<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCarList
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
        txtara = New DevExpress.XtraEditors.ButtonEdit()
        SuspendLayout()
        ' txtara
        txtara.Location = New Point(12, 12)
        txtara.Name = "txtara"
        txtara.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        txtara.Size = New Size(849, 28)
        txtara.TabIndex = 0
        ' GridControl1
        GridControl1.Location = New Point(12, 50)
        GridControl1.MainView = GridView1
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New Size(849, 463)
        GridControl1.TabIndex = 1
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' GridView1
        GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn1, GridColumn2})
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsBehavior.Editable = False
        ' GridColumn1
        GridColumn1.Caption = "Cari Kodu"
        GridColumn1.FieldName = "CARKOD"
        GridColumn1.Name = "GridColumn1"
        GridColumn1.Visible = True
        GridColumn1.VisibleIndex = 0
        GridColumn1.Width = 200
        ' GridColumn2
        GridColumn2.Caption = "Ünvanı"
        GridColumn2.FieldName = "CARUNVAN"
        GridColumn2.Name = "GridColumn2"
        GridColumn2.Visible = True
        GridColumn2.VisibleIndex = 1
        GridColumn2.Width = 600
        ' FrmCarList
        ClientSize = New Size(873, 525)
        Controls.Add(GridControl1)
        Controls.Add(txtara)
        KeyPreview = True
        Name = "FrmCarList"
        StartPosition = FormStartPosition.CenterParent
        Text = "Cari Listesi"
        ResumeLayout(False)
    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtara As DevExpress.XtraEditors.ButtonEdit
End Class
