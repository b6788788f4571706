<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKasaList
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmKasaList))
        GridControl1 = New DevExpress.XtraGrid.GridControl()
        GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        txtara = New DevExpress.XtraEditors.ButtonEdit()
        LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(GridControl1, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        LayoutControl1.SuspendLayout()
        CType(txtara.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' GridControl1
        GridControl1.Cursor = Cursors.Hand
        GridControl1.Location = New Point(12, 73)
        GridControl1.MainView = GridView1
        GridControl1.Name = "GridControl1"
        GridControl1.Size = New Size(849, 440)
        GridControl1.TabIndex = 0
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridView1})
        ' GridView1
        GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridView1.ColumnPanelRowHeight = 35
        GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn1, GridColumn2, GridColumn3})
        GridView1.GridControl = GridControl1
        GridView1.Name = "GridView1"
        GridView1.OptionsBehavior.Editable = False
        GridView1.OptionsView.ColumnAutoWidth = False
        GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        GridView1.OptionsView.ShowFooter = True
        GridView1.OptionsView.ShowGroupPanel = False
        GridView1.OptionsView.ShowIndicator = False
        GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        ' GridColumn1
        GridColumn1.Caption = "Kasa Kodu"
        GridColumn1.FieldName = "KASKOD"
        GridColumn1.Name = "GridColumn1"
        GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "KASKOD", "{0}")})
        GridColumn1.Visible = True
        GridColumn1.VisibleIndex = 0
        GridColumn1.Width = 138
        ' GridColumn2
        GridColumn2.Caption = "Kasa Adı"
        GridColumn2.FieldName = "KASADI"
        GridColumn2.Name = "GridColumn2"
        GridColumn2.Visible = True
        GridColumn2.VisibleIndex = 1
        GridColumn2.Width = 327
        ' GridColumn3
        GridColumn3.Caption = "Yetkili"
        GridColumn3.FieldName = "KASYETKILI"
        GridColumn3.Name = "GridColumn3"
        GridColumn3.Visible = True
        GridColumn3.VisibleIndex = 2
        GridColumn3.Width = 167
        ' LayoutControl1
        LayoutControl1.Controls.Add(GridControl1)
        LayoutControl1.Controls.Add(txtara)
        LayoutControl1.Dock = DockStyle.Fill
        LayoutControl1.Location = New Point(0, 0)
        LayoutControl1.Name = "LayoutControl1"
        LayoutControl1.Root = LayoutControlGroup1
        LayoutControl1.Size = New Size(873, 525)
        LayoutControl1.TabIndex = 1
        LayoutControl1.Text = "LayoutControl1"
        ' txtara
        txtara.Location = New Point(5, 5)
        txtara.Name = "txtara"
        txtara.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 25, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        txtara.Size = New Size(489, 36)
        txtara.StyleController = LayoutControl1
        txtara.TabIndex = 4
        ' LayoutControlGroup1
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup2, LayoutControlItem2, EmptySpaceItem1})
        LayoutControlGroup1.Name = "LayoutControlGroup1"
        LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        LayoutControlGroup1.Size = New Size(873, 525)
        LayoutControlGroup1.TextVisible = False
        ' LayoutControlGroup2
        LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem1})
        LayoutControlGroup2.Location = New Point(0, 40)
        LayoutControlGroup2.Name = "LayoutControlGroup2"
        LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        LayoutControlGroup2.Size = New Size(867, 479)
        LayoutControlGroup2.Text = "Liste"
        ' LayoutControlItem1
        LayoutControlItem1.Control = GridControl1
        LayoutControlItem1.Location = New Point(0, 0)
        LayoutControlItem1.Name = "LayoutControlItem1"
        LayoutControlItem1.Size = New Size(853, 444)
        LayoutControlItem1.TextSize = New Size(0, 0)
        LayoutControlItem1.TextVisible = False
        ' LayoutControlItem2
        LayoutControlItem2.Control = txtara
        LayoutControlItem2.Location = New Point(0, 0)
        LayoutControlItem2.Name = "LayoutControlItem2"
        LayoutControlItem2.Size = New Size(493, 40)
        LayoutControlItem2.TextSize = New Size(0, 0)
        LayoutControlItem2.TextVisible = False
        ' EmptySpaceItem1
        EmptySpaceItem1.AllowHotTrack = False
        EmptySpaceItem1.Location = New Point(493, 0)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(374, 40)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' FrmKasaList
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(873, 525)
        Controls.Add(LayoutControl1)
        IconOptions.Icon = CType(resources.GetObject("FrmKasaList.IconOptions.Icon"), Icon)
        Name = "FrmKasaList"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Kasa Listesi"
        WindowState = FormWindowState.Maximized
        CType(GridControl1, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        LayoutControl1.ResumeLayout(False)
        CType(txtara.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup2, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtara As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
