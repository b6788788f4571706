Imports DevExpress.DataAccess
Imports DevExpress.DataAccess.Excel
Imports DevExpress.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RprReyonEtiket
    Inherits DevExpress.XtraReports.UI.XtraReport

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
  Dim EAN128Generator1 As EAN128Generator = New EAN128Generator()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RprReyonEtiket))
            Dim FieldInfo1 As FieldInfo = New FieldInfo()
            Dim FieldInfo2 As FieldInfo = New FieldInfo()
            Dim FieldInfo3 As FieldInfo = New FieldInfo()
            Dim FieldInfo4 As New FieldInfo()
            Dim FieldInfo5 As FieldInfo = New FieldInfo()
            Dim FieldInfo6 As FieldInfo = New FieldInfo()
            Dim FieldInfo7 As FieldInfo = New FieldInfo()
            Dim FieldInfo8 As FieldInfo = New FieldInfo()
            Dim FieldInfo9 As FieldInfo = New FieldInfo()
            Dim FieldInfo10 As FieldInfo = New FieldInfo()
            Dim FieldInfo11 As FieldInfo = New FieldInfo()
            Dim FieldInfo12 As FieldInfo = New FieldInfo()
            Dim FieldInfo13 As FieldInfo = New FieldInfo()
            Dim FieldInfo14 As FieldInfo = New FieldInfo()
            Dim FieldInfo15 As FieldInfo = New FieldInfo()
            Dim ExcelWorksheetSettings1 As ExcelWorksheetSettings = New ExcelWorksheetSettings()
            Dim ExcelSourceOptions1 As ExcelSourceOptions = New ExcelSourceOptions(ExcelWorksheetSettings1)
            Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
            Me.txtbarkod = New DevExpress.XtraReports.UI.XRBarCode()
            Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
            Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
            Me.txtmensei = New DevExpress.XtraReports.UI.XRLabel()
            Me.txtfiyat = New DevExpress.XtraReports.UI.XRLabel()
            Me.txturuncinsi = New DevExpress.XtraReports.UI.XRLabel()
            Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
            Me.txtbirim = New DevExpress.XtraReports.UI.XRLabel()
            Me.txtresim = New DevExpress.XtraReports.UI.XRPictureBox()
            Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
            Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
            Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
            Me.CalculatedField1 = New DevExpress.XtraReports.UI.CalculatedField()
            Me.CalculatedField2 = New DevExpress.XtraReports.UI.CalculatedField()
            Me.CalculatedField3 = New DevExpress.XtraReports.UI.CalculatedField()
            Me.CalculatedField4 = New DevExpress.XtraReports.UI.CalculatedField()
            Me.CalculatedField5 = New DevExpress.XtraReports.UI.CalculatedField()
            Me.ExcelDataSource1 = New DevExpress.DataAccess.Excel.ExcelDataSource()
            CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'Detail
            '
            Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtbarkod, Me.XrLabel2, Me.XrLabel1, Me.txtmensei, Me.txtfiyat, Me.txturuncinsi, Me.XrLabel3, Me.txtbirim, Me.txtresim, Me.XrLabel5})
            Me.Detail.Dpi = 254.0!
            Me.Detail.HeightF = 360.0!
            Me.Detail.Name = "Detail"
            Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
            Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'txtbarkod
            '
            Me.txtbarkod.AutoModule = True
            Me.txtbarkod.Dpi = 254.0!
            Me.txtbarkod.Font = New DevExpress.Drawing.DXFont("Times New Roman", 6.25!)
            Me.txtbarkod.LocationFloat = New DevExpress.Utils.PointFloat(102.612!, 71.17569!)
            Me.txtbarkod.Module = 5.08!
            Me.txtbarkod.Name = "txtbarkod"
            Me.txtbarkod.Padding = New DevExpress.XtraPrinting.PaddingInfo(26, 26, 0, 0, 254.0!)
            Me.txtbarkod.SizeF = New System.Drawing.SizeF(306.369!, 138.9061!)
            Me.txtbarkod.StylePriority.UseFont = False
            Me.txtbarkod.StylePriority.UseTextAlignment = False
            Me.txtbarkod.Symbology = EAN128Generator1
            Me.txtbarkod.Text = "86940672"
            Me.txtbarkod.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
            Me.txtbarkod.TextFormatString = "869"
            '
            'XrLabel2
            '
            Me.XrLabel2.CanGrow = False
            Me.XrLabel2.Dpi = 254.0!
            Me.XrLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Now()")})
            Me.XrLabel2.Font = New DevExpress.Drawing.DXFont("Times New Roman", 6.25!, DevExpress.Drawing.DXFontStyle.Bold)
            Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(44.00001!, 238.3508!)
            Me.XrLabel2.Name = "XrLabel2"
            Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.XrLabel2.SizeF = New System.Drawing.SizeF(364.981!, 22.26897!)
            Me.XrLabel2.StylePriority.UseFont = False
            Me.XrLabel2.TextFormatString = "{0:dd.MM.yyyy -  HH:mm}"
            Me.XrLabel2.WordWrap = False
            '
            'XrLabel1
            '
            Me.XrLabel1.CanGrow = False
            Me.XrLabel1.Dpi = 254.0!
            Me.XrLabel1.Font = New DevExpress.Drawing.DXFont("Times New Roman", 7.25!, DevExpress.Drawing.DXFontStyle.Bold)
            Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(44.00001!, 210.0818!)
            Me.XrLabel1.Name = "XrLabel1"
            Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.XrLabel1.SizeF = New System.Drawing.SizeF(170.8797!, 28.26894!)
            Me.XrLabel1.StylePriority.UseFont = False
            Me.XrLabel1.Text = "Üretim Yeri  :"
            Me.XrLabel1.Visible = False
            Me.XrLabel1.WordWrap = False
            '
            'txtmensei
            '
            Me.txtmensei.CanGrow = False
            Me.txtmensei.Dpi = 254.0!
            Me.txtmensei.Font = New DevExpress.Drawing.DXFont("Times New Roman", 7.25!, DevExpress.Drawing.DXFontStyle.Bold)
            Me.txtmensei.LocationFloat = New DevExpress.Utils.PointFloat(214.8797!, 210.0818!)
            Me.txtmensei.Name = "txtmensei"
            Me.txtmensei.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.txtmensei.SizeF = New System.Drawing.SizeF(194.1012!, 28.26892!)
            Me.txtmensei.StylePriority.UseFont = False
            Me.txtmensei.Text = "txtmensei"
            Me.txtmensei.Visible = False
            Me.txtmensei.WordWrap = False
            '
            'txtfiyat
            '
            Me.txtfiyat.CanGrow = False
            Me.txtfiyat.Dpi = 254.0!
            Me.txtfiyat.Font = New DevExpress.Drawing.DXFont("Tahoma", 22.0!, DevExpress.Drawing.DXFontStyle.Bold)
            Me.txtfiyat.LocationFloat = New DevExpress.Utils.PointFloat(408.981!, 71.17564!)
            Me.txtfiyat.Name = "txtfiyat"
            Me.txtfiyat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.txtfiyat.SizeF = New System.Drawing.SizeF(366.019!, 110.6373!)
            Me.txtfiyat.StylePriority.UseFont = False
            Me.txtfiyat.StylePriority.UseTextAlignment = False
            Me.txtfiyat.Text = "txtfiyat"
            Me.txtfiyat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
            Me.txtfiyat.WordWrap = False
            '
            'txturuncinsi
            '
            Me.txturuncinsi.CanGrow = False
            Me.txturuncinsi.Dpi = 254.0!
            Me.txturuncinsi.LocationFloat = New DevExpress.Utils.PointFloat(44.00001!, 14.91668!)
            Me.txturuncinsi.Name = "txturuncinsi"
            Me.txturuncinsi.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.txturuncinsi.SizeF = New System.Drawing.SizeF(731.0!, 56.25895!)
            Me.txturuncinsi.Text = "XrLabel1"
            Me.txturuncinsi.WordWrap = False
            '
            'XrLabel3
            '
            Me.XrLabel3.Dpi = 254.0!
            Me.XrLabel3.Font = New DevExpress.Drawing.DXFont("Times New Roman", 6.25!, DevExpress.Drawing.DXFontStyle.Bold)
            Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(444.3676!, 181.8129!)
            Me.XrLabel3.Multiline = True
            Me.XrLabel3.Name = "XrLabel3"
            Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.XrLabel3.SizeF = New System.Drawing.SizeF(129.4966!, 28.26895!)
            Me.XrLabel3.StylePriority.UseFont = False
            Me.XrLabel3.Text = "Birim Fiyat:"
            '
            'txtbirim
            '
            Me.txtbirim.CanGrow = False
            Me.txtbirim.Dpi = 254.0!
            Me.txtbirim.Font = New DevExpress.Drawing.DXFont("Times New Roman", 6.25!, DevExpress.Drawing.DXFontStyle.Bold)
            Me.txtbirim.LocationFloat = New DevExpress.Utils.PointFloat(573.8642!, 181.8129!)
            Me.txtbirim.Name = "txtbirim"
            Me.txtbirim.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.txtbirim.SizeF = New System.Drawing.SizeF(201.136!, 28.26894!)
            Me.txtbirim.StylePriority.UseFont = False
            Me.txtbirim.StylePriority.UseTextAlignment = False
            Me.txtbirim.Text = "70,00 TL/ADET"
            Me.txtbirim.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
            Me.txtbirim.WordWrap = False
            '
            'txtresim
            '
            Me.txtresim.Dpi = 254.0!
            Me.txtresim.ImageAlignment = DevExpress.XtraPrinting.ImageAlignment.MiddleLeft
            Me.txtresim.ImageSource = New DevExpress.XtraPrinting.Drawing.ImageSource(My.Resources.Resources.yerli1, True)
            Me.txtresim.LocationFloat = New DevExpress.Utils.PointFloat(30.00001!, 62.17569!)
            Me.txtresim.Name = "txtresim"
            Me.txtresim.SizeF = New System.Drawing.SizeF(98.6236!, 153.9061!)
            Me.txtresim.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
            '
            'XrLabel5
            '
            Me.XrLabel5.CanGrow = False
            Me.XrLabel5.Dpi = 254.0!
            Me.XrLabel5.Font = New DevExpress.Drawing.DXFont("Times New Roman", 6.25!, DevExpress.Drawing.DXFontStyle.Bold)
            Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(408.981!, 216.0818!)
            Me.XrLabel5.Name = "XrLabel5"
            Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
            Me.XrLabel5.SizeF = New System.Drawing.SizeF(366.0192!, 22.26895!)
            Me.XrLabel5.StylePriority.UseFont = False
            Me.XrLabel5.StylePriority.UseTextAlignment = False
            Me.XrLabel5.Text = "Fiyatlara KDV Dahildir."
            Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
            Me.XrLabel5.WordWrap = False
            '
            'TopMargin
            '
            Me.TopMargin.Dpi = 254.0!
            Me.TopMargin.HeightF = 0.0!
            Me.TopMargin.Name = "TopMargin"
            Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
            Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'BottomMargin
            '
            Me.BottomMargin.Dpi = 254.0!
            Me.BottomMargin.HeightF = 5.0!
            Me.BottomMargin.Name = "BottomMargin"
            Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
            Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
            '
            'CalculatedField1
            '
            Me.CalculatedField1.DisplayName = "Ürün Cinsi"
            Me.CalculatedField1.Expression = "Replace(Replace(Replace([Column2], 'Ý', 'İ'), 'Þ', 'Ş'), 'Ð', 'Ğ')"
            Me.CalculatedField1.Name = "CalculatedField1"
            '
            'CalculatedField2
            '
            Me.CalculatedField2.DisplayName = "Birim"
            Me.CalculatedField2.Expression = "Replace(Replace(Replace([Column3], 'Ý', 'İ'), 'Þ', 'Ş'), 'Ð', 'Ğ')"
            Me.CalculatedField2.Name = "CalculatedField2"
            '
            'CalculatedField3
            '
            Me.CalculatedField3.DisplayName = "Çarpan"
            Me.CalculatedField3.Expression = "ToDecimal(replace(iif(StartsWith([Column7], '/')=True,Replace([Column7], '/',''),i" & _
    "if(StartsWith([Column7], '*')=True,Replace([Column7], '*',''),'1')),',','.'))"
            Me.CalculatedField3.Name = "CalculatedField3"
            '
            'CalculatedField4
            '
            Me.CalculatedField4.DisplayName = "Birim Fiyat"
            Me.CalculatedField4.Expression = "iif(StartsWith([Column7], '/')=True,ToDecimal([Column11])/[CalculatedField3],ToDe" & _
    "cimal([Column11])*[CalculatedField3])"
            Me.CalculatedField4.Name = "CalculatedField4"
            '
            'CalculatedField5
            '
            Me.CalculatedField5.DisplayName = "Menşei"
            Me.CalculatedField5.Expression = "Replace(Replace(Replace([Column6], 'Ý', 'İ'), 'Þ', 'Ş'), 'Ð', 'Ğ')"
            Me.CalculatedField5.Name = "CalculatedField5"
            '
            'ExcelDataSource1
            '
            Me.ExcelDataSource1.FileName = "C:\Users\user1\Desktop\B3515E10.xls"
            Me.ExcelDataSource1.Name = "ExcelDataSource1"
            Me.ExcelDataSource1.ResultSchemaSerializable = resources.GetString("ExcelDataSource1.ResultSchemaSerializable")
            FieldInfo1.Name = "FÝYAT LÝSTESÝ"
            FieldInfo1.Type = GetType(String)
            FieldInfo2.Name = "Column2"
            FieldInfo2.Type = GetType(String)
            FieldInfo3.Name = "Column3"
            FieldInfo3.Type = GetType(String)
            FieldInfo4.Name = "Column4"
            FieldInfo4.Type = GetType(String)
            FieldInfo5.Name = "Column5"
            FieldInfo5.Type = GetType(String)
            FieldInfo6.Name = "Column6"
            FieldInfo6.Type = GetType(String)
            FieldInfo7.Name = "Column7"
            FieldInfo7.Type = GetType(String)
            FieldInfo8.Name = "Column8"
            FieldInfo8.Type = GetType(String)
            FieldInfo9.Name = "Column9"
            FieldInfo9.Type = GetType(String)
            FieldInfo10.Name = "Column10"
            FieldInfo10.Type = GetType(String)
            FieldInfo11.Name = "Column11"
            FieldInfo11.Type = GetType(String)
            FieldInfo12.Name = "Column12"
            FieldInfo12.Type = GetType(String)
            FieldInfo13.Name = "Column13"
            FieldInfo13.Type = GetType(String)
            FieldInfo14.Name = "Column14"
            FieldInfo14.Type = GetType(String)
            FieldInfo15.Name = "Column15"
            FieldInfo15.Type = GetType(String)
            Me.ExcelDataSource1.Schema.AddRange(New DevExpress.DataAccess.Excel.FieldInfo() {FieldInfo1, FieldInfo2, FieldInfo3, FieldInfo4, FieldInfo5, FieldInfo6, FieldInfo7, FieldInfo8, FieldInfo9, FieldInfo10, FieldInfo11, FieldInfo12, FieldInfo13, FieldInfo14, FieldInfo15})
            ExcelWorksheetSettings1.CellRange = Nothing
            ExcelWorksheetSettings1.WorksheetIndex = Nothing
            ExcelWorksheetSettings1.WorksheetName = "FIYATLIS"
            ExcelSourceOptions1.ImportSettings = ExcelWorksheetSettings1
            Me.ExcelDataSource1.SourceOptions = ExcelSourceOptions1
            '
            'RprReyonEtiket
            '
            Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
            Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField1, Me.CalculatedField2, Me.CalculatedField3, Me.CalculatedField4, Me.CalculatedField5})
            Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.ExcelDataSource1})
            Me.Dpi = 254.0!
            Me.Margins = New DevExpress.Drawing.DXMargins(0.0!, 12.0!, 0.0!, 5.0!)
            Me.PageHeight = 360
            Me.PageWidth = 800
            Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Custom
            Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
            Me.ShowPrintMarginsWarning = False
            Me.ShowPrintStatusDialog = False
            Me.SnapGridSize = 25.0!
            Me.Version = "21.1"
            CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtmensei As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtfiyat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txturuncinsi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtbirim As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtresim As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents CalculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedField2 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedField3 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedField4 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedField5 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ExcelDataSource1 As ExcelDataSource
    Friend WithEvents txtbarkod As XRBarCode
End Class
