<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOkcBilgileri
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPLUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtPluAddress = New System.Windows.Forms.TextBox()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cbxAffectDrawerZ = New System.Windows.Forms.CheckBox()
        Me.numerAmountReturnDocZ = New System.Windows.Forms.NumericUpDown()
        Me.numerCountReturnDocZ = New System.Windows.Forms.NumericUpDown()
        Me.lblAmountReturnDocZ = New System.Windows.Forms.Label()
        Me.lblCountReturnDocZ = New System.Windows.Forms.Label()
        Me.rbtnEndDay = New System.Windows.Forms.RadioButton()
        Me.rbtnZReport = New System.Windows.Forms.RadioButton()
        Me.cbxSoft = New System.Windows.Forms.CheckBox()
        Me.cbxHard = New System.Windows.Forms.CheckBox()
        Me.txtResult = New System.Windows.Forms.RichTextBox()
        Me.btnReportContentZ = New System.Windows.Forms.Button()
        Me.btnPrintZReport = New System.Windows.Forms.Button()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.numerAmountReturnDocZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numerCountReturnDocZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1179, 500)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Controls.Add(Me.txtPluAddress)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton2)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1177, 470)
        Me.XtraTabPage1.Text = "XtraTabPage1"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(11, 3)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(628, 448)
        Me.GridControl1.TabIndex = 21
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPLUID, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn10})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'colPLUID
        '
        Me.colPLUID.FieldName = "PLUID"
        Me.colPLUID.Name = "colPLUID"
        Me.colPLUID.Visible = True
        Me.colPLUID.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "PLUNAME"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "DEPID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "PRICE"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "BARCODE"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        '
        'GridColumn6
        '
        Me.GridColumn6.FieldName = "SUBCATEGORY"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        '
        'GridColumn7
        '
        Me.GridColumn7.FieldName = "WEIGHABLE"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn10
        '
        Me.GridColumn10.FieldName = "COMMIT"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 7
        '
        'txtPluAddress
        '
        Me.txtPluAddress.AccessibleDescription = ""
        Me.txtPluAddress.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtPluAddress.Location = New System.Drawing.Point(706, 17)
        Me.txtPluAddress.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPluAddress.Name = "txtPluAddress"
        Me.txtPluAddress.Size = New System.Drawing.Size(75, 21)
        Me.txtPluAddress.TabIndex = 20
        Me.txtPluAddress.Tag = "Enter comma to between PLUs to call more than one PLU. For calling range put  '-'" &
    " between two values."
        Me.txtPluAddress.Text = "1-10"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(706, 72)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 14
        Me.SimpleButton2.Text = "Yaz"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(706, 43)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 14
        Me.SimpleButton1.Text = "Oku"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.btnReportContentZ)
        Me.XtraTabPage2.Controls.Add(Me.btnPrintZReport)
        Me.XtraTabPage2.Controls.Add(Me.txtResult)
        Me.XtraTabPage2.Controls.Add(Me.cbxSoft)
        Me.XtraTabPage2.Controls.Add(Me.cbxHard)
        Me.XtraTabPage2.Controls.Add(Me.cbxAffectDrawerZ)
        Me.XtraTabPage2.Controls.Add(Me.numerAmountReturnDocZ)
        Me.XtraTabPage2.Controls.Add(Me.numerCountReturnDocZ)
        Me.XtraTabPage2.Controls.Add(Me.lblAmountReturnDocZ)
        Me.XtraTabPage2.Controls.Add(Me.lblCountReturnDocZ)
        Me.XtraTabPage2.Controls.Add(Me.rbtnEndDay)
        Me.XtraTabPage2.Controls.Add(Me.rbtnZReport)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1177, 470)
        Me.XtraTabPage2.Text = "Kdv Kısım Tanımları"
        '
        'GridColumn1
        '
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn8
        '
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 0
        '
        'GridColumn9
        '
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 1
        '
        'cbxAffectDrawerZ
        '
        Me.cbxAffectDrawerZ.AutoSize = True
        Me.cbxAffectDrawerZ.Location = New System.Drawing.Point(159, 139)
        Me.cbxAffectDrawerZ.Name = "cbxAffectDrawerZ"
        Me.cbxAffectDrawerZ.Size = New System.Drawing.Size(94, 17)
        Me.cbxAffectDrawerZ.TabIndex = 38
        Me.cbxAffectDrawerZ.Text = "Affect Drawer"
        Me.cbxAffectDrawerZ.UseVisualStyleBackColor = True
        '
        'numerAmountReturnDocZ
        '
        Me.numerAmountReturnDocZ.DecimalPlaces = 2
        Me.numerAmountReturnDocZ.Location = New System.Drawing.Point(158, 108)
        Me.numerAmountReturnDocZ.Name = "numerAmountReturnDocZ"
        Me.numerAmountReturnDocZ.Size = New System.Drawing.Size(80, 21)
        Me.numerAmountReturnDocZ.TabIndex = 37
        Me.numerAmountReturnDocZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numerCountReturnDocZ
        '
        Me.numerCountReturnDocZ.Location = New System.Drawing.Point(185, 86)
        Me.numerCountReturnDocZ.Name = "numerCountReturnDocZ"
        Me.numerCountReturnDocZ.Size = New System.Drawing.Size(53, 21)
        Me.numerCountReturnDocZ.TabIndex = 36
        Me.numerCountReturnDocZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAmountReturnDocZ
        '
        Me.lblAmountReturnDocZ.AutoSize = True
        Me.lblAmountReturnDocZ.Location = New System.Drawing.Point(39, 108)
        Me.lblAmountReturnDocZ.Name = "lblAmountReturnDocZ"
        Me.lblAmountReturnDocZ.Size = New System.Drawing.Size(97, 13)
        Me.lblAmountReturnDocZ.TabIndex = 35
        Me.lblAmountReturnDocZ.Text = "AMOUNT RETURN:"
        '
        'lblCountReturnDocZ
        '
        Me.lblCountReturnDocZ.AutoSize = True
        Me.lblCountReturnDocZ.Location = New System.Drawing.Point(39, 86)
        Me.lblCountReturnDocZ.Name = "lblCountReturnDocZ"
        Me.lblCountReturnDocZ.Size = New System.Drawing.Size(89, 13)
        Me.lblCountReturnDocZ.TabIndex = 34
        Me.lblCountReturnDocZ.Text = "COUNT RETURN:"
        '
        'rbtnEndDay
        '
        Me.rbtnEndDay.AutoSize = True
        Me.rbtnEndDay.Checked = True
        Me.rbtnEndDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rbtnEndDay.Location = New System.Drawing.Point(38, 193)
        Me.rbtnEndDay.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnEndDay.Name = "rbtnEndDay"
        Me.rbtnEndDay.Size = New System.Drawing.Size(135, 17)
        Me.rbtnEndDay.TabIndex = 33
        Me.rbtnEndDay.TabStop = True
        Me.rbtnEndDay.Text = "END DAY REPORT"
        Me.rbtnEndDay.UseVisualStyleBackColor = True
        '
        'rbtnZReport
        '
        Me.rbtnZReport.AutoSize = True
        Me.rbtnZReport.Checked = True
        Me.rbtnZReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.rbtnZReport.Location = New System.Drawing.Point(38, 58)
        Me.rbtnZReport.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtnZReport.Name = "rbtnZReport"
        Me.rbtnZReport.Size = New System.Drawing.Size(88, 17)
        Me.rbtnZReport.TabIndex = 32
        Me.rbtnZReport.TabStop = True
        Me.rbtnZReport.Text = "Z REPORT"
        Me.rbtnZReport.UseVisualStyleBackColor = True
        '
        'cbxSoft
        '
        Me.cbxSoft.AutoSize = True
        Me.cbxSoft.Checked = True
        Me.cbxSoft.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxSoft.Location = New System.Drawing.Point(42, 22)
        Me.cbxSoft.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxSoft.Name = "cbxSoft"
        Me.cbxSoft.Size = New System.Drawing.Size(60, 17)
        Me.cbxSoft.TabIndex = 39
        Me.cbxSoft.Text = "İÇERİK"
        Me.cbxSoft.UseVisualStyleBackColor = True
        '
        'cbxHard
        '
        Me.cbxHard.AutoSize = True
        Me.cbxHard.Checked = True
        Me.cbxHard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxHard.Location = New System.Drawing.Point(106, 22)
        Me.cbxHard.Margin = New System.Windows.Forms.Padding(2)
        Me.cbxHard.Name = "cbxHard"
        Me.cbxHard.Size = New System.Drawing.Size(56, 17)
        Me.cbxHard.TabIndex = 40
        Me.cbxHard.Text = "PRINT"
        Me.cbxHard.UseVisualStyleBackColor = True
        '
        'txtResult
        '
        Me.txtResult.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtResult.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtResult.Location = New System.Drawing.Point(392, 20)
        Me.txtResult.Margin = New System.Windows.Forms.Padding(2)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.Size = New System.Drawing.Size(292, 423)
        Me.txtResult.TabIndex = 41
        Me.txtResult.Text = ""
        '
        'btnReportContentZ
        '
        Me.btnReportContentZ.Location = New System.Drawing.Point(177, 226)
        Me.btnReportContentZ.Margin = New System.Windows.Forms.Padding(2)
        Me.btnReportContentZ.Name = "btnReportContentZ"
        Me.btnReportContentZ.Size = New System.Drawing.Size(125, 52)
        Me.btnReportContentZ.TabIndex = 43
        Me.btnReportContentZ.Text = "CONTENT"
        Me.btnReportContentZ.UseVisualStyleBackColor = True
        '
        'btnPrintZReport
        '
        Me.btnPrintZReport.Location = New System.Drawing.Point(42, 226)
        Me.btnPrintZReport.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrintZReport.Name = "btnPrintZReport"
        Me.btnPrintZReport.Size = New System.Drawing.Size(125, 52)
        Me.btnPrintZReport.TabIndex = 42
        Me.btnPrintZReport.Text = "RAPOR AL"
        Me.btnPrintZReport.UseVisualStyleBackColor = True
        '
        'FrmOkcBilgileri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1179, 500)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "FrmOkcBilgileri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÖKC İşlemleri"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        CType(Me.numerAmountReturnDocZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numerCountReturnDocZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents txtPluAddress As TextBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPLUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents btnReportContentZ As Button
    Private WithEvents btnPrintZReport As Button
    Private WithEvents txtResult As RichTextBox
    Private WithEvents cbxSoft As CheckBox
    Private WithEvents cbxHard As CheckBox
    Private WithEvents cbxAffectDrawerZ As CheckBox
    Private WithEvents numerAmountReturnDocZ As NumericUpDown
    Private WithEvents numerCountReturnDocZ As NumericUpDown
    Private WithEvents lblAmountReturnDocZ As Label
    Private WithEvents lblCountReturnDocZ As Label
    Private WithEvents rbtnEndDay As RadioButton
    Private WithEvents rbtnZReport As RadioButton
End Class
