<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFaturaNoGiris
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtevrakno = New DevExpress.XtraEditors.TextEdit()
        Me.btntamam = New DevExpress.XtraEditors.SimpleButton()
        Me.btniptal = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtyazici = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.txtevrakno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtyazici.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 66)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(98, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Fatura No Giriniz ...."
        '
        'txtevrakno
        '
        Me.txtevrakno.EditValue = ""
        Me.txtevrakno.Location = New System.Drawing.Point(6, 86)
        Me.txtevrakno.Name = "txtevrakno"
        Me.txtevrakno.Properties.Appearance.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtevrakno.Properties.Appearance.Options.UseFont = True
        Me.txtevrakno.Size = New System.Drawing.Size(441, 24)
        Me.txtevrakno.TabIndex = 1
        '
        'btntamam
        '
        Me.btntamam.Location = New System.Drawing.Point(259, 157)
        Me.btntamam.Name = "btntamam"
        Me.btntamam.Size = New System.Drawing.Size(91, 37)
        Me.btntamam.TabIndex = 2
        Me.btntamam.Text = "Yazdır"
        '
        'btniptal
        '
        Me.btniptal.Location = New System.Drawing.Point(356, 157)
        Me.btniptal.Name = "btniptal"
        Me.btniptal.Size = New System.Drawing.Size(91, 37)
        Me.btniptal.TabIndex = 2
        Me.btniptal.Text = "İptal"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(5, 181)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(124, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "* Faturayı Hazırlayınız ...."
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(5, 6)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Yazıcı Seçiniz ..."
        '
        'txtyazici
        '
        Me.txtyazici.Location = New System.Drawing.Point(5, 26)
        Me.txtyazici.Name = "txtyazici"
        Me.txtyazici.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtyazici.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtyazici.Size = New System.Drawing.Size(442, 20)
        Me.txtyazici.TabIndex = 3
        '
        'FrmFaturaNoGiris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 200)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtyazici)
        Me.Controls.Add(Me.btniptal)
        Me.Controls.Add(Me.btntamam)
        Me.Controls.Add(Me.txtevrakno)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFaturaNoGiris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fatura Bilgi Girişi"
        CType(Me.txtevrakno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyazici.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtevrakno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btntamam As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btniptal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtyazici As DevExpress.XtraEditors.ComboBoxEdit
End Class
