<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RprKoliEtiket
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EAN128Generator2 As DevExpress.XtraPrinting.BarCode.EAN128Generator = New DevExpress.XtraPrinting.BarCode.EAN128Generator()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RprKoliEtiket))
        Dim FieldInfo6 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo7 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo8 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo9 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo10 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo11 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo12 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo13 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo14 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo15 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo16 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo17 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo18 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo19 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim FieldInfo20 As DevExpress.DataAccess.Excel.FieldInfo = New DevExpress.DataAccess.Excel.FieldInfo()
        Dim ExcelWorksheetSettings5 As DevExpress.DataAccess.Excel.ExcelWorksheetSettings = New DevExpress.DataAccess.Excel.ExcelWorksheetSettings()
        Dim ExcelSourceOptions4 As DevExpress.DataAccess.Excel.ExcelSourceOptions = New DevExpress.DataAccess.Excel.ExcelSourceOptions(ExcelWorksheetSettings5)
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
        Me.txtKoliAdedi = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtKoliAdedi, Me.txtbarkod, Me.XrLabel2, Me.XrLabel1, Me.txtmensei, Me.txtfiyat, Me.txturuncinsi, Me.XrLabel3, Me.txtbirim, Me.txtresim, Me.XrLabel5})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 1049.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtbarkod
        '
        Me.txtbarkod.AutoModule = True
        Me.txtbarkod.Dpi = 254.0!
        Me.txtbarkod.Font = New DevExpress.Drawing.DXFont("Times New Roman", 6.25!)
        Me.txtbarkod.LocationFloat = New DevExpress.Utils.PointFloat(198.3975!, 629.5566!)
        Me.txtbarkod.Module = 5.08!
        Me.txtbarkod.Name = "txtbarkod"
        Me.txtbarkod.Padding = New DevExpress.XtraPrinting.PaddingInfo(26, 26, 0, 0, 254.0!)
        Me.txtbarkod.SizeF = New System.Drawing.SizeF(487.0747!, 160.5247!)
        Me.txtbarkod.StylePriority.UseFont = False
        Me.txtbarkod.StylePriority.UseTextAlignment = False
        Me.txtbarkod.Symbology = EAN128Generator2
        Me.txtbarkod.Text = "86940672"
        Me.txtbarkod.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        Me.txtbarkod.TextFormatString = "869"
        '
        'XrLabel2
        '
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Now()")})
        Me.XrLabel2.Font = New DevExpress.Drawing.DXFont("Times New Roman", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(198.3975!, 844.7042!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(602.3839!, 55.11987!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.TextFormatString = "{0:dd.MM.yyyy -  HH:mm}"
        Me.XrLabel2.WordWrap = False
        '
        'XrLabel1
        '
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New DevExpress.Drawing.DXFont("Times New Roman", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(198.3975!, 791.3696!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(227.2521!, 53.33466!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Üretim Yeri  :"
        Me.XrLabel1.WordWrap = False
        '
        'txtmensei
        '
        Me.txtmensei.CanGrow = False
        Me.txtmensei.Dpi = 254.0!
        Me.txtmensei.Font = New DevExpress.Drawing.DXFont("Times New Roman", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.txtmensei.LocationFloat = New DevExpress.Utils.PointFloat(425.6495!, 791.3696!)
        Me.txtmensei.Name = "txtmensei"
        Me.txtmensei.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtmensei.SizeF = New System.Drawing.SizeF(375.1318!, 50.98065!)
        Me.txtmensei.StylePriority.UseFont = False
        Me.txtmensei.Text = "txtmensei"
        Me.txtmensei.WordWrap = False
        '
        'txtfiyat
        '
        Me.txtfiyat.CanGrow = False
        Me.txtfiyat.Dpi = 254.0!
        Me.txtfiyat.Font = New DevExpress.Drawing.DXFont("Calibri", 70.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.txtfiyat.LocationFloat = New DevExpress.Utils.PointFloat(54.24342!, 388.4562!)
        Me.txtfiyat.Name = "txtfiyat"
        Me.txtfiyat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtfiyat.SizeF = New System.Drawing.SizeF(1347.898!, 241.1004!)
        Me.txtfiyat.StylePriority.UseFont = False
        Me.txtfiyat.StylePriority.UseTextAlignment = False
        Me.txtfiyat.Text = "txtfiyat"
        Me.txtfiyat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomRight
        Me.txtfiyat.WordWrap = False
        '
        'txturuncinsi
        '
        Me.txturuncinsi.Dpi = 254.0!
        Me.txturuncinsi.Font = New DevExpress.Drawing.DXFont("Times New Roman", 33.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.txturuncinsi.LocationFloat = New DevExpress.Utils.PointFloat(54.24342!, 64.82676!)
        Me.txturuncinsi.Multiline = True
        Me.txturuncinsi.Name = "txturuncinsi"
        Me.txturuncinsi.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txturuncinsi.SizeF = New System.Drawing.SizeF(1347.898!, 243.5725!)
        Me.txturuncinsi.StylePriority.UseFont = False
        Me.txturuncinsi.StylePriority.UseTextAlignment = False
        Me.txturuncinsi.Text = "jlkasd"
        Me.txturuncinsi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.Font = New DevExpress.Drawing.DXFont("Times New Roman", 20.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(701.4727!, 629.5566!)
        Me.XrLabel3.Multiline = True
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(700.6691!, 80.26233!)
        Me.XrLabel3.StylePriority.UseBorders = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Birim Fiyat"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtbirim
        '
        Me.txtbirim.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.txtbirim.CanGrow = False
        Me.txtbirim.Dpi = 254.0!
        Me.txtbirim.Font = New DevExpress.Drawing.DXFont("Times New Roman", 20.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.txtbirim.LocationFloat = New DevExpress.Utils.PointFloat(701.4727!, 709.8189!)
        Me.txtbirim.Name = "txtbirim"
        Me.txtbirim.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtbirim.SizeF = New System.Drawing.SizeF(700.6691!, 80.26233!)
        Me.txtbirim.StylePriority.UseBorders = False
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
        Me.txtresim.ImageSource = New DevExpress.XtraPrinting.Drawing.ImageSource("img", resources.GetString("txtresim.ImageSource"))
        Me.txtresim.LocationFloat = New DevExpress.Utils.PointFloat(83.48683!, 629.5566!)
        Me.txtresim.Name = "txtresim"
        Me.txtresim.SizeF = New System.Drawing.SizeF(114.9106!, 270.2675!)
        Me.txtresim.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'XrLabel5
        '
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New DevExpress.Drawing.DXFont("Times New Roman", 10.0!, DevExpress.Drawing.DXFontStyle.Bold)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(701.4727!, 790.0812!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(700.6691!, 52.26898!)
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
        Me.BottomMargin.HeightF = 12.0!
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
        Me.CalculatedField3.Expression = "ToDecimal(replace(iif(StartsWith([Column7], '/')=True,Replace([Column7], '/',''),i" &
    "if(StartsWith([Column7], '*')=True,Replace([Column7], '*',''),'1')),',','.'))"
        Me.CalculatedField3.Name = "CalculatedField3"
        '
        'CalculatedField4
        '
        Me.CalculatedField4.DisplayName = "Birim Fiyat"
        Me.CalculatedField4.Expression = "iif(StartsWith([Column7], '/')=True,ToDecimal([Column11])/[CalculatedField3],ToD" &
    "ecimal([Column11])*[CalculatedField3])"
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
        Me.ExcelDataSource1.FileName = "C:\Users\kullanici\Desktop\B3515E10.xls"
        Me.ExcelDataSource1.Name = "ExcelDataSource1"
        Me.ExcelDataSource1.ResultSchemaSerializable = resources.GetString("ExcelDataSource1.ResultSchemaSerializable")
        FieldInfo6.Name = "FÝYAT LÝSTESÝ"
        FieldInfo6.Type = GetType(String)
        FieldInfo7.Name = "Column2"
        FieldInfo7.Type = GetType(String)
        FieldInfo8.Name = "Column3"
        FieldInfo8.Type = GetType(String)
        FieldInfo9.Name = "Column4"
        FieldInfo9.Type = GetType(String)
        FieldInfo10.Name = "Column5"
        FieldInfo10.Type = GetType(String)
        FieldInfo11.Name = "Column6"
        FieldInfo11.Type = GetType(String)
        FieldInfo12.Name = "Column7"
        FieldInfo12.Type = GetType(String)
        FieldInfo13.Name = "Column8"
        FieldInfo13.Type = GetType(String)
        FieldInfo14.Name = "Column9"
        FieldInfo14.Type = GetType(String)
        FieldInfo15.Name = "Column10"
        FieldInfo15.Type = GetType(String)
        FieldInfo16.Name = "Column11"
        FieldInfo16.Type = GetType(String)
        FieldInfo17.Name = "Column12"
        FieldInfo17.Type = GetType(String)
        FieldInfo18.Name = "Column13"
        FieldInfo18.Type = GetType(String)
        FieldInfo19.Name = "Column14"
        FieldInfo19.Type = GetType(String)
        FieldInfo20.Name = "Column15"
        FieldInfo20.Type = GetType(String)
        Me.ExcelDataSource1.Schema.AddRange(New DevExpress.DataAccess.Excel.FieldInfo() {FieldInfo6, FieldInfo7, FieldInfo8, FieldInfo9, FieldInfo10, FieldInfo11, FieldInfo12, FieldInfo13, FieldInfo14, FieldInfo15, FieldInfo16, FieldInfo17, FieldInfo18, FieldInfo19, FieldInfo20})
        ExcelWorksheetSettings5.CellRange = Nothing
        ExcelWorksheetSettings5.WorksheetIndex = Nothing
        ExcelWorksheetSettings5.WorksheetName = "FIYATLIS"
        ExcelSourceOptions4.ImportSettings = ExcelWorksheetSettings5
        Me.ExcelDataSource1.SourceOptions = ExcelSourceOptions4
        '
        'txtKoliAdedi
        '
        Me.txtKoliAdedi.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtKoliAdedi.Dpi = 254.0!
        Me.txtKoliAdedi.Font = New DevExpress.Drawing.DXFont("Times New Roman", 20.0!, CType((DevExpress.Drawing.DXFontStyle.Bold Or DevExpress.Drawing.DXFontStyle.Underline), DevExpress.Drawing.DXFontStyle))
        Me.txtKoliAdedi.LocationFloat = New DevExpress.Utils.PointFloat(475.8802!, 308.3992!)
        Me.txtKoliAdedi.Multiline = True
        Me.txtKoliAdedi.Name = "txtKoliAdedi"
        Me.txtKoliAdedi.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtKoliAdedi.SizeF = New System.Drawing.SizeF(926.2612!, 79.2623!)
        Me.txtKoliAdedi.StylePriority.UseBorders = False
        Me.txtKoliAdedi.StylePriority.UseFont = False
        Me.txtKoliAdedi.StylePriority.UseTextAlignment = False
        Me.txtKoliAdedi.Text = "Koli Adedi"
        Me.txtKoliAdedi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'RprKoliEtiket
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField1, Me.CalculatedField2, Me.CalculatedField3, Me.CalculatedField4, Me.CalculatedField5})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.ExcelDataSource1})
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New DevExpress.Drawing.DXMargins(5.0!, 0.0!, 0.0!, 12.0!)
        Me.PageHeight = 1049
        Me.PageWidth = 1481
        Me.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Custom
        Me.PaperName = "A6"
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ShowPrintMarginsWarning = False
        Me.ShowPrintStatusDialog = False
        Me.SnapGridSize = 25.0!
        Me.Version = "21.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents txtbarkod As DevExpress.XtraReports.UI.XRBarCode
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
    Friend WithEvents ExcelDataSource1 As DevExpress.DataAccess.Excel.ExcelDataSource
    Friend WithEvents txtKoliAdedi As DevExpress.XtraReports.UI.XRLabel
End Class
