<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConnection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConnection))
        Me.txtserver = New DevExpress.XtraEditors.TextEdit()
        Me.txtsqlname = New DevExpress.XtraEditors.TextEdit()
        Me.txtsqlsifre = New DevExpress.XtraEditors.TextEdit()
        Me.txtdatabase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtanamaster = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtanadatabase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtanaserver = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtanasqlname = New DevExpress.XtraEditors.TextEdit()
        Me.txtanasqlsifre = New DevExpress.XtraEditors.TextEdit()
        Me.btnok = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtserver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsqlname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsqlsifre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdatabase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtanamaster.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtanadatabase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtanaserver.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtanasqlname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtanasqlsifre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtserver
        '
        Me.txtserver.EnterMoveNextControl = True
        Me.txtserver.Location = New System.Drawing.Point(112, 42)
        Me.txtserver.Name = "txtserver"
        Me.txtserver.Size = New System.Drawing.Size(190, 36)
        Me.txtserver.TabIndex = 0
        '
        'txtsqlname
        '
        Me.txtsqlname.EnterMoveNextControl = True
        Me.txtsqlname.Location = New System.Drawing.Point(112, 70)
        Me.txtsqlname.Name = "txtsqlname"
        Me.txtsqlname.Size = New System.Drawing.Size(190, 36)
        Me.txtsqlname.TabIndex = 1
        '
        'txtsqlsifre
        '
        Me.txtsqlsifre.EnterMoveNextControl = True
        Me.txtsqlsifre.Location = New System.Drawing.Point(112, 98)
        Me.txtsqlsifre.Name = "txtsqlsifre"
        Me.txtsqlsifre.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsqlsifre.Size = New System.Drawing.Size(190, 36)
        Me.txtsqlsifre.TabIndex = 2
        '
        'txtdatabase
        '
        Me.txtdatabase.EnterMoveNextControl = True
        Me.txtdatabase.Location = New System.Drawing.Point(112, 126)
        Me.txtdatabase.Name = "txtdatabase"
        Me.txtdatabase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtdatabase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtdatabase.Size = New System.Drawing.Size(190, 36)
        Me.txtdatabase.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 45)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Server Adı"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 73)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "SQL Adı"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(14, 102)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "SQL Şifresi"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(14, 129)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Veritabanı"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtdatabase)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtserver)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtsqlname)
        Me.GroupControl1.Controls.Add(Me.txtsqlsifre)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(316, 177)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Pos Bağlantısı"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.Location = New System.Drawing.Point(14, 16)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(125, 15)
        Me.LabelControl11.TabIndex = 1
        Me.LabelControl11.Text = "Pos Makine Bağlantısı ;"
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl9)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.txtanamaster)
        Me.GroupControl2.Controls.Add(Me.txtanadatabase)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.txtanaserver)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txtanasqlname)
        Me.GroupControl2.Controls.Add(Me.txtanasqlsifre)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 193)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(316, 190)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Ana Makine Bağlantısı"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(14, 15)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(127, 15)
        Me.LabelControl10.TabIndex = 1
        Me.LabelControl10.Text = "Ana Makine Bağlantısı ;"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(14, 45)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Server Adı"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(14, 157)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl9.TabIndex = 1
        Me.LabelControl9.Text = "Master Veritabanı"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(14, 129)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "Veritabanı"
        '
        'txtanamaster
        '
        Me.txtanamaster.EnterMoveNextControl = True
        Me.txtanamaster.Location = New System.Drawing.Point(112, 153)
        Me.txtanamaster.Name = "txtanamaster"
        Me.txtanamaster.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtanamaster.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtanamaster.Size = New System.Drawing.Size(190, 36)
        Me.txtanamaster.TabIndex = 4
        '
        'txtanadatabase
        '
        Me.txtanadatabase.EnterMoveNextControl = True
        Me.txtanadatabase.Location = New System.Drawing.Point(112, 126)
        Me.txtanadatabase.Name = "txtanadatabase"
        Me.txtanadatabase.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtanadatabase.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtanadatabase.Size = New System.Drawing.Size(190, 36)
        Me.txtanadatabase.TabIndex = 3
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(14, 102)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "SQL Şifresi"
        '
        'txtanaserver
        '
        Me.txtanaserver.EnterMoveNextControl = True
        Me.txtanaserver.Location = New System.Drawing.Point(112, 42)
        Me.txtanaserver.Name = "txtanaserver"
        Me.txtanaserver.Size = New System.Drawing.Size(190, 36)
        Me.txtanaserver.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(14, 73)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Text = "SQL Adı"
        '
        'txtanasqlname
        '
        Me.txtanasqlname.EnterMoveNextControl = True
        Me.txtanasqlname.Location = New System.Drawing.Point(112, 70)
        Me.txtanasqlname.Name = "txtanasqlname"
        Me.txtanasqlname.Size = New System.Drawing.Size(190, 36)
        Me.txtanasqlname.TabIndex = 1
        '
        'txtanasqlsifre
        '
        Me.txtanasqlsifre.EnterMoveNextControl = True
        Me.txtanasqlsifre.Location = New System.Drawing.Point(112, 98)
        Me.txtanasqlsifre.Name = "txtanasqlsifre"
        Me.txtanasqlsifre.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtanasqlsifre.Size = New System.Drawing.Size(190, 36)
        Me.txtanasqlsifre.TabIndex = 2
        '
        'btnok
        '
        Me.btnok.Enabled = False
        Me.btnok.Location = New System.Drawing.Point(12, 390)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(316, 24)
        Me.btnok.TabIndex = 2
        Me.btnok.Text = "&Tamam"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(12, 420)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(316, 24)
        Me.SimpleButton2.TabIndex = 3
        Me.SimpleButton2.Text = "&İptal"
        '
        'FrmConnection
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Stretch
        Me.BackgroundImageStore = Global.SyvaTo.My.Resources.Resources.arkaplan
        Me.ClientSize = New System.Drawing.Size(351, 477)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.btnok)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmConnection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Veritabanı Bağlantısı Oluşturma"
        CType(Me.txtserver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsqlname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsqlsifre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdatabase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtanamaster.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtanadatabase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtanaserver.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtanasqlname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtanasqlsifre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtserver As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsqlname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsqlsifre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdatabase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtanadatabase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtanaserver As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtanasqlname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtanasqlsifre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtanamaster As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents btnok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
End Class
