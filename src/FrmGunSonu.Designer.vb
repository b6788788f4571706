<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmGunSonu
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGunSonu))
        Me.txtTahsilat = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGider = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTeslim = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDevreden = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPos = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtTahsilat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTeslim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDevreden.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTahsilat
        '
        Me.txtTahsilat.EditValue = "0,00"
        Me.txtTahsilat.Location = New System.Drawing.Point(266, 45)
        Me.txtTahsilat.Name = "txtTahsilat"
        Me.txtTahsilat.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.txtTahsilat.Properties.Appearance.Options.UseFont = True
        Me.txtTahsilat.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTahsilat.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTahsilat.Properties.DisplayFormat.FormatString = "n2"
        Me.txtTahsilat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTahsilat.Properties.EditFormat.FormatString = "n2"
        Me.txtTahsilat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTahsilat.Properties.Mask.EditMask = "n2"
        Me.txtTahsilat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTahsilat.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTahsilat.Properties.NullText = "0"
        Me.txtTahsilat.Size = New System.Drawing.Size(221, 40)
        Me.txtTahsilat.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 49)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(200, 24)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Kasadaki Nakit Hasılat"
        '
        'txtGider
        '
        Me.txtGider.EditValue = "0,00"
        Me.txtGider.Location = New System.Drawing.Point(266, 150)
        Me.txtGider.Name = "txtGider"
        Me.txtGider.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.txtGider.Properties.Appearance.Options.UseFont = True
        Me.txtGider.Properties.Appearance.Options.UseTextOptions = True
        Me.txtGider.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtGider.Properties.DisplayFormat.FormatString = "n2"
        Me.txtGider.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGider.Properties.EditFormat.FormatString = "n2"
        Me.txtGider.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGider.Properties.Mask.EditMask = "n2"
        Me.txtGider.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtGider.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtGider.Properties.NullText = "0"
        Me.txtGider.Size = New System.Drawing.Size(221, 40)
        Me.txtGider.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 154)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(214, 24)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Kasa Ödemeler Toplamı"
        '
        'txtTeslim
        '
        Me.txtTeslim.EditValue = "0,00"
        Me.txtTeslim.Location = New System.Drawing.Point(266, 254)
        Me.txtTeslim.Name = "txtTeslim"
        Me.txtTeslim.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.txtTeslim.Properties.Appearance.Options.UseFont = True
        Me.txtTeslim.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTeslim.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTeslim.Properties.DisplayFormat.FormatString = "n2"
        Me.txtTeslim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTeslim.Properties.EditFormat.FormatString = "n2"
        Me.txtTeslim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTeslim.Properties.Mask.EditMask = "n2"
        Me.txtTeslim.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtTeslim.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtTeslim.Properties.NullText = "0"
        Me.txtTeslim.Size = New System.Drawing.Size(221, 40)
        Me.txtTeslim.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 254)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(236, 24)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Muhasebeye Teslim Edilen"
        '
        'txtDevreden
        '
        Me.txtDevreden.EditValue = "0,00"
        Me.txtDevreden.Location = New System.Drawing.Point(266, 192)
        Me.txtDevreden.Name = "txtDevreden"
        Me.txtDevreden.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.txtDevreden.Properties.Appearance.Options.UseFont = True
        Me.txtDevreden.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDevreden.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDevreden.Properties.DisplayFormat.FormatString = "n2"
        Me.txtDevreden.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDevreden.Properties.EditFormat.FormatString = "n2"
        Me.txtDevreden.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDevreden.Properties.Mask.EditMask = "n2"
        Me.txtDevreden.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDevreden.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDevreden.Properties.NullText = "0"
        Me.txtDevreden.Size = New System.Drawing.Size(221, 40)
        Me.txtDevreden.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(12, 196)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(132, 24)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "Devreden Para"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(266, 89)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(113, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "* Tüm Nakitler Dahil ...."
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(266, 234)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(195, 13)
        Me.LabelControl6.TabIndex = 1
        Me.LabelControl6.Text = "* Sabah İçin Kasada Bırakılan Bozukluklar"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(266, 302)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Text = "* Akşam Teslim Edilen"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(266, 342)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(221, 53)
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.Text = "Kaydet"
        '
        'txtPos
        '
        Me.txtPos.EditValue = "0,00"
        Me.txtPos.Location = New System.Drawing.Point(266, 108)
        Me.txtPos.Name = "txtPos"
        Me.txtPos.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.txtPos.Properties.Appearance.Options.UseFont = True
        Me.txtPos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPos.Properties.DisplayFormat.FormatString = "n2"
        Me.txtPos.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPos.Properties.EditFormat.FormatString = "n2"
        Me.txtPos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPos.Properties.Mask.EditMask = "n2"
        Me.txtPos.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPos.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPos.Properties.NullText = "0"
        Me.txtPos.Size = New System.Drawing.Size(221, 40)
        Me.txtPos.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(12, 112)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(200, 24)
        Me.LabelControl8.TabIndex = 1
        Me.LabelControl8.Text = "Pos Gün Sonu Toplamı"
        '
        'FrmGunSonu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 414)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtDevreden)
        Me.Controls.Add(Me.txtTeslim)
        Me.Controls.Add(Me.txtGider)
        Me.Controls.Add(Me.txtPos)
        Me.Controls.Add(Me.txtTahsilat)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmGunSonu.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmGunSonu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gün Sonu İşlemleri"
        CType(Me.txtTahsilat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTeslim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDevreden.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtTahsilat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGider As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTeslim As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDevreden As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
End Class
