<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYaziciSecim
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmYaziciSecim))
        Me.txtyazici = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btniptal = New DevExpress.XtraEditors.SimpleButton()
        Me.btntamam = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtyazici.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtyazici
        '
        Me.txtyazici.Location = New System.Drawing.Point(16, 32)
        Me.txtyazici.Name = "txtyazici"
        Me.txtyazici.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtyazici.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtyazici.Size = New System.Drawing.Size(442, 20)
        Me.txtyazici.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(16, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Yazıcı Seçiniz ..."
        '
        'btniptal
        '
        Me.btniptal.ImageOptions.Image = CType(resources.GetObject("btniptal.ImageOptions.Image"), System.Drawing.Image)
        Me.btniptal.Location = New System.Drawing.Point(367, 58)
        Me.btniptal.Name = "btniptal"
        Me.btniptal.Size = New System.Drawing.Size(91, 37)
        Me.btniptal.TabIndex = 6
        Me.btniptal.Text = "İptal"
        '
        'btntamam
        '
        Me.btntamam.ImageOptions.Image = CType(resources.GetObject("btntamam.ImageOptions.Image"), System.Drawing.Image)
        Me.btntamam.Location = New System.Drawing.Point(270, 58)
        Me.btntamam.Name = "btntamam"
        Me.btntamam.Size = New System.Drawing.Size(91, 37)
        Me.btntamam.TabIndex = 7
        Me.btntamam.Text = "Yazdır"
        '
        'FrmYaziciSecim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 107)
        Me.Controls.Add(Me.btniptal)
        Me.Controls.Add(Me.btntamam)
        Me.Controls.Add(Me.txtyazici)
        Me.Controls.Add(Me.LabelControl3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmYaziciSecim"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yazıcı Seçiniz ..."
        CType(Me.txtyazici.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtyazici As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btniptal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btntamam As DevExpress.XtraEditors.SimpleButton
End Class
