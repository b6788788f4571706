<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGuncelle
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
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGuncelle))
        Me.txttoplamsayi = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.chkCarKart = New DevExpress.XtraEditors.CheckEdit()
        Me.chkStkKart = New DevExpress.XtraEditors.CheckEdit()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ChkHediye = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBankaKart = New DevExpress.XtraEditors.CheckEdit()
        Me.chkKasaKart = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.chkIslemTipleri = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGramaj = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOzelKod = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOdemeTip = New DevExpress.XtraEditors.CheckEdit()
        Me.chkStkBirim = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDepo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkKulKart = New DevExpress.XtraEditors.CheckEdit()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GösterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.btnguncelle = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkStkResim = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCarKart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStkKart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ChkHediye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBankaKart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKasaKart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.chkIslemTipleri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGramaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOzelKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOdemeTip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStkBirim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDepo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKulKart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStkResim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txttoplamsayi
        '
        Me.txttoplamsayi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txttoplamsayi.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txttoplamsayi.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.txttoplamsayi.Appearance.Options.UseFont = True
        Me.txttoplamsayi.Appearance.Options.UseForeColor = True
        Me.txttoplamsayi.Appearance.Options.UseTextOptions = True
        Me.txttoplamsayi.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttoplamsayi.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.txttoplamsayi.Enabled = False
        Me.txttoplamsayi.Location = New System.Drawing.Point(584, 279)
        Me.txttoplamsayi.Name = "txttoplamsayi"
        Me.txttoplamsayi.Size = New System.Drawing.Size(159, 13)
        Me.txttoplamsayi.TabIndex = 9
        Me.txttoplamsayi.Text = "LabelControl1"
        '
        'txtaciklama
        '
        Me.txtaciklama.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtaciklama.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtaciklama.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.txtaciklama.Appearance.Options.UseFont = True
        Me.txtaciklama.Appearance.Options.UseForeColor = True
        Me.txtaciklama.Enabled = False
        Me.txtaciklama.Location = New System.Drawing.Point(22, 278)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Size = New System.Drawing.Size(77, 15)
        Me.txtaciklama.TabIndex = 10
        Me.txtaciklama.Text = "LabelControl1"
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl1.Location = New System.Drawing.Point(21, 300)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Properties.AllowFocused = False
        Me.ProgressBarControl1.Properties.ReadOnly = True
        Me.ProgressBarControl1.Properties.ShowTitle = True
        Me.ProgressBarControl1.Size = New System.Drawing.Size(722, 17)
        Me.ProgressBarControl1.TabIndex = 8
        '
        'chkCarKart
        '
        Me.chkCarKart.Location = New System.Drawing.Point(17, 68)
        Me.chkCarKart.Name = "chkCarKart"
        Me.chkCarKart.Properties.Caption = "Cari Kart"
        Me.chkCarKart.Size = New System.Drawing.Size(130, 44)
        Me.chkCarKart.TabIndex = 1
        '
        'chkStkKart
        '
        Me.chkStkKart.Location = New System.Drawing.Point(17, 33)
        Me.chkStkKart.Name = "chkStkKart"
        Me.chkStkKart.Properties.Caption = "Ürün Kartı"
        Me.chkStkKart.Size = New System.Drawing.Size(130, 44)
        Me.chkStkKart.TabIndex = 0
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'GroupControl1
        '
        Me.GroupControl1.AllowBorderColorBlending = True
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl1.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl1.Controls.Add(Me.chkStkKart)
        Me.GroupControl1.Controls.Add(Me.ChkHediye)
        Me.GroupControl1.Controls.Add(Me.chkBankaKart)
        Me.GroupControl1.Controls.Add(Me.chkKasaKart)
        Me.GroupControl1.Controls.Add(Me.chkCarKart)
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl1.Location = New System.Drawing.Point(10, 49)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(166, 210)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "İşlem"
        '
        'ChkHediye
        '
        Me.ChkHediye.Location = New System.Drawing.Point(17, 170)
        Me.ChkHediye.Name = "ChkHediye"
        Me.ChkHediye.Properties.Caption = "Hediye Çekleri"
        Me.ChkHediye.Size = New System.Drawing.Size(130, 44)
        Me.ChkHediye.TabIndex = 3
        '
        'chkBankaKart
        '
        Me.chkBankaKart.Location = New System.Drawing.Point(17, 137)
        Me.chkBankaKart.Name = "chkBankaKart"
        Me.chkBankaKart.Properties.Caption = "Banka Kart"
        Me.chkBankaKart.Size = New System.Drawing.Size(130, 44)
        Me.chkBankaKart.TabIndex = 3
        '
        'chkKasaKart
        '
        Me.chkKasaKart.Location = New System.Drawing.Point(17, 102)
        Me.chkKasaKart.Name = "chkKasaKart"
        Me.chkKasaKart.Properties.Caption = "Kasa Kart"
        Me.chkKasaKart.Size = New System.Drawing.Size(130, 44)
        Me.chkKasaKart.TabIndex = 2
        '
        'GroupControl2
        '
        Me.GroupControl2.AllowBorderColorBlending = True
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.AppearanceCaption.Options.UseTextOptions = True
        Me.GroupControl2.AppearanceCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl2.Controls.Add(Me.chkStkResim)
        Me.GroupControl2.Controls.Add(Me.chkIslemTipleri)
        Me.GroupControl2.Controls.Add(Me.chkGramaj)
        Me.GroupControl2.Controls.Add(Me.chkOzelKod)
        Me.GroupControl2.Controls.Add(Me.chkOdemeTip)
        Me.GroupControl2.Controls.Add(Me.chkStkBirim)
        Me.GroupControl2.Controls.Add(Me.chkDepo)
        Me.GroupControl2.Controls.Add(Me.chkKulKart)
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl2.Location = New System.Drawing.Point(209, 49)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(292, 210)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Sistem"
        '
        'chkIslemTipleri
        '
        Me.chkIslemTipleri.Location = New System.Drawing.Point(153, 68)
        Me.chkIslemTipleri.Name = "chkIslemTipleri"
        Me.chkIslemTipleri.Properties.Caption = "İşlem Tipleri"
        Me.chkIslemTipleri.Size = New System.Drawing.Size(130, 44)
        Me.chkIslemTipleri.TabIndex = 6
        '
        'chkGramaj
        '
        Me.chkGramaj.Location = New System.Drawing.Point(153, 33)
        Me.chkGramaj.Name = "chkGramaj"
        Me.chkGramaj.Properties.Caption = "Gramaj Bilgileri"
        Me.chkGramaj.Size = New System.Drawing.Size(130, 44)
        Me.chkGramaj.TabIndex = 5
        '
        'chkOzelKod
        '
        Me.chkOzelKod.Location = New System.Drawing.Point(17, 172)
        Me.chkOzelKod.Name = "chkOzelKod"
        Me.chkOzelKod.Properties.Caption = "Özel Kodlar"
        Me.chkOzelKod.Size = New System.Drawing.Size(130, 44)
        Me.chkOzelKod.TabIndex = 4
        '
        'chkOdemeTip
        '
        Me.chkOdemeTip.Location = New System.Drawing.Point(17, 137)
        Me.chkOdemeTip.Name = "chkOdemeTip"
        Me.chkOdemeTip.Properties.Caption = "Ödeme Tipleri"
        Me.chkOdemeTip.Size = New System.Drawing.Size(130, 44)
        Me.chkOdemeTip.TabIndex = 3
        '
        'chkStkBirim
        '
        Me.chkStkBirim.Location = New System.Drawing.Point(17, 102)
        Me.chkStkBirim.Name = "chkStkBirim"
        Me.chkStkBirim.Properties.Caption = "Ürün Birim"
        Me.chkStkBirim.Size = New System.Drawing.Size(130, 44)
        Me.chkStkBirim.TabIndex = 2
        '
        'chkDepo
        '
        Me.chkDepo.Location = New System.Drawing.Point(17, 68)
        Me.chkDepo.Name = "chkDepo"
        Me.chkDepo.Properties.Caption = "Depo Bilgileri"
        Me.chkDepo.Size = New System.Drawing.Size(130, 44)
        Me.chkDepo.TabIndex = 1
        '
        'chkKulKart
        '
        Me.chkKulKart.Location = New System.Drawing.Point(17, 33)
        Me.chkKulKart.Name = "chkKulKart"
        Me.chkKulKart.Properties.Caption = "Kullanıcı Bilgileri"
        Me.chkKulKart.Size = New System.Drawing.Size(130, 44)
        Me.chkKulKart.TabIndex = 0
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GösterToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(109, 26)
        '
        'GösterToolStripMenuItem
        '
        Me.GösterToolStripMenuItem.Name = "GösterToolStripMenuItem"
        Me.GösterToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.GösterToolStripMenuItem.Text = "Göster"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureEdit1.EditValue = Global.SyvaTo.My.Resources.Resources.backup72
        Me.PictureEdit1.Location = New System.Drawing.Point(622, 22)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.AllowFocused = False
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ReadOnly = True
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.ShowMenu = False
        Me.PictureEdit1.Size = New System.Drawing.Size(121, 120)
        Me.PictureEdit1.TabIndex = 13
        '
        'btnguncelle
        '
        Me.btnguncelle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnguncelle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnguncelle.ImageOptions.Image = CType(resources.GetObject("btnguncelle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnguncelle.Location = New System.Drawing.Point(622, 234)
        Me.btnguncelle.Name = "btnguncelle"
        Me.btnguncelle.Size = New System.Drawing.Size(121, 34)
        Me.btnguncelle.TabIndex = 2
        Me.btnguncelle.Text = "&Güncelle"
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(58, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Enabled = False
        Me.LabelControl1.Location = New System.Drawing.Point(598, 129)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(165, 33)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "Lütfen Pencereyi Kapatmayınız ..."
        Me.LabelControl1.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 5)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(124, 28)
        Me.SimpleButton1.TabIndex = 14
        Me.SimpleButton1.Text = "Tümünü &Seç"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Critical
        Me.SimpleButton2.Appearance.Options.UseBackColor = True
        Me.SimpleButton2.Location = New System.Drawing.Point(140, 5)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(124, 28)
        Me.SimpleButton2.TabIndex = 14
        Me.SimpleButton2.Text = "Tümünü &Kaldır"
        '
        'chkStkResim
        '
        Me.chkStkResim.Location = New System.Drawing.Point(153, 102)
        Me.chkStkResim.Name = "chkStkResim"
        Me.chkStkResim.Properties.Caption = "Ürün Resimleri"
        Me.chkStkResim.Size = New System.Drawing.Size(130, 44)
        Me.chkStkResim.TabIndex = 6
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 335)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.txttoplamsayi)
        Me.Controls.Add(Me.txtaciklama)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.ProgressBarControl1)
        Me.Controls.Add(Me.btnguncelle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("Form1.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Obredex Tech Pos Veri Güncelleme"
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCarKart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStkKart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.ChkHediye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBankaKart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKasaKart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.chkIslemTipleri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGramaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOzelKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOdemeTip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStkBirim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKulKart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStkResim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txttoplamsayi As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents btnguncelle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkCarKart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkStkKart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkOdemeTip As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkStkBirim As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDepo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkKulKart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBankaKart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkKasaKart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOzelKod As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GösterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkGramaj As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIslemTipleri As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChkHediye As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkStkResim As DevExpress.XtraEditors.CheckEdit

End Class
