''' <summary>
''' The program's start: reads the settings file, sets the shared connection and user state,
''' makes the fiscal register bridge and opens the sale screen with a new receipt, or the form
''' named on the command line.
''' </summary>
Module Baslat
    ''' <summary>Folder of the fiscal register's journal and memory files: OKCPATH, else LAYOUTPATH, else the program's folder.</summary>
    Public OkcKlasoru As String

    ''' <summary>Settings file: SYVATO_AYAR if set, else SyvaTo.ini beside the program.</summary>
    Function AyarDosyasi() As String
        Dim yol = Environment.GetEnvironmentVariable("SYVATO_AYAR")
        If String.IsNullOrEmpty(yol) Then yol = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SyvaTo.ini")
        Return yol
    End Function

    ''' <summary>Reads "KEY=value" lines; blank lines and lines starting with ; or # are skipped.</summary>
    Function AyarOku(dosya As String) As Dictionary(Of String, String)
        Dim ayar As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each satir In File.ReadAllLines(dosya)
            Dim s = satir.Trim
            If s = "" OrElse s.StartsWith(";") OrElse s.StartsWith("#") OrElse Not s.Contains("=") Then Continue For
            ayar(s.Substring(0, s.IndexOf("=")).Trim) = s.Substring(s.IndexOf("=") + 1).Trim
        Next
        Return ayar
    End Function

    ''' <summary>Sets Program and Islemler from the settings.</summary>
    Sub Hazirla(ayar As Dictionary(Of String, String))
        Dim deger = Function(ad As String) If(ayar.ContainsKey(ad), ayar(ad), "")
        Islemler.ApplicationName = "SyvaTo"
        Program.baglan = New SqlConnection(deger("BAGLANTI"))
        Program.ObredexName = If(deger("OBREDEXNAME") = "", Program.baglan.Database, deger("OBREDEXNAME"))
        Program.AnaServerName = deger("ANASERVERNAME")
        Program.AnaSqlUser = deger("ANASQLUSER")
        Program.AnaSqlPassword = deger("ANASQLPASSWORD")
        Program.SirketName = deger("SIRKETNAME")
        Program.AnaObredexName = deger("ANAOBREDEXNAME")
        Program.KULKOD = deger("KULKOD")
        Islemler.KulKod = Program.KULKOD
        Islemler.LayoutPath = Islemler.LayoutFolder(deger("LAYOUTPATH"))
        Directory.CreateDirectory(Islemler.LayoutPath)
        OkcKlasoru = If(deger("OKCPATH") <> "", deger("OKCPATH"), If(deger("LAYOUTPATH") <> "", Islemler.LayoutPath, AppDomain.CurrentDomain.BaseDirectory))
        Directory.CreateDirectory(OkcKlasoru)
        Islemler.Command = New SqlCommand With {.Connection = Program.baglan}
    End Sub

    ''' <summary>
    ''' The user and the POS parameters from the database: TKULDETAY for KULKOD, the user's TANIM row,
    ''' ISLEMTIP, BARKODBOY and the next FATFISREFNO.
    ''' </summary>
    Sub ParametreYukle()
        Dim oku = Function(sql As String) As DataTable
                      Dim cmd As New SqlCommand(sql, Program.baglan)
                      cmd.Parameters.AddWithValue("@KULKOD", Program.KULKOD)
                      Dim dt As New DataTable
                      Dim sadp As New SqlDataAdapter(cmd)
                      sadp.Fill(dt)
                      Return dt
                  End Function
        Dim kul = oku("select TOP 1 KULADI,KULDEPARTMAN from TKULDETAY WITH(NOLOCK) WHERE KULKOD=@KULKOD")
        Dim tanim = oku("select TOP 1 * from TANIM WITH(NOLOCK) WHERE TANKULKOD=@KULKOD")
        If kul.Rows.Count = 0 Or tanim.Rows.Count = 0 Then Throw New Exception("Kullanıcı veya tanımları bulunamadı: " & Program.KULKOD)
        Program.KULADI = kul(0)("KULADI").ToString.Trim
        Program.KULDEPARTMAN = kul(0)("KULDEPARTMAN").ToString.Trim
        Dim t = tanim.Rows(0)
        Dim metin = Function(ad As String) t(ad).ToString.Trim
        Dim sayi = Function(ad As String) If(IsDBNull(t(ad)), 0, CInt(t(ad)))
        Program.ParamCarKod = metin("TANCARKOD")
        Program.ParamSatisFiyNo = metin("TANSATISFIYNO")
        Program.ParamDepkod = metin("TANDEPKOD")
        Program.ParamKasKod = metin("TANKASKOD")
        Program.ParamKasAdi = metin("TANKASADI")
        Program.ParamKasKartKod = metin("TANKASKARTKOD")
        Program.ParamPosKod = metin("TANPOSKOD")
        Program.ParamPosAdi = metin("TANPOSADI")
        Program.ParamPosKartKod = metin("TANPOSKARTKOD")
        Program.ParamFatFisTip = sayi("TANFATFISTIP")
        Program.ParamFisTip = sayi("TANFISTIP")
        Program.ParamIadeFatFisTip = sayi("TANIADEFATFISTIP")
        Program.ParamHediyeFisTip = sayi("TANHEDIYEFISTIP")
        Program.ParamStkFisRefNo = sayi("TANSTKFISREFNO")
        Program.ParamCarFisRefNo = sayi("TANCARFISREFNO")
        Program.ParamBanFisRefNo = sayi("TANBANFISREFNO")
        Program.ParamEvrOnTaki = metin("TANFATONTAKI")
        Program.ParamEvrHaneBoy = sayi("TANFATHANEBOY")
        Program.ParamEvrNo = sayi("TANFATNO")
        Program.ParamEEvrOnTaki = metin("TANEFATONTAKI")
        Program.ParamEEvrHaneBoy = sayi("TANEFATHANEBOY")
        Program.ParamEEvrNo = sayi("TANEFATNO")
        Program.ParamTeraziPort = metin("TANTERAZIPORT")
        Program.ParamAcikHesCalFlag = sayi("TANACIKHESCALFLAG") = 1
        Program.ParamHediyeCekCalFlag = sayi("TANHEDIYECEKCALFLAG") = 1
        Program.ParamFiyatDegFlag = sayi("TANFIYATDEGFLAG") = 1
        Program.EFatura = sayi("TANEFATFLAG") = 1
        Program.EArsiv = sayi("TANEARSIVFLAG") = 1
        Program.ParamTblIslemtip = oku("select * from ISLEMTIP WITH(NOLOCK) WHERE ISLEMNO IN (1,2,4,6) ORDER BY ISLEMNO")
        Program.ParamTartiTable = oku("select * from BARKODBOY WITH(NOLOCK) ORDER BY BARBOYNO")
        Program.ParamFatFisRefNo = CInt(oku("select ISNULL(MAX(FATFISREFNO),0)+1 from FATFIS WITH(NOLOCK)").Rows(0)(0))
    End Sub

    ''' <summary>The bridge with the fiscal register (its roll okc-rulo.txt and memory okc-bellek.json) and the log.</summary>
    Function KopruYap() As Kopru
        Return New Kopru(New Hugin.POS.CompactPrinter.FP300.CompactPrinter(Path.Combine(OkcKlasoru, "okc-rulo.txt"), Path.Combine(OkcKlasoru, "okc-bellek.json")),
                         Path.Combine(Islemler.LayoutPath, "okc.log"))
    End Function

    ''' <summary>The form named on the command line, made with the bridge where it takes one.</summary>
    Function FormAc(ad As String, kopru As IBridge) As Form
        Dim tip = GetType(Baslat).Assembly.GetTypes().FirstOrDefault(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso String.Equals(t.Name, ad, StringComparison.OrdinalIgnoreCase))
        If tip Is Nothing Then Throw New ArgumentException("Form bulunamadı: " & ad)
        If tip.GetConstructor({GetType(IBridge)}) IsNot Nothing Then Return Activator.CreateInstance(tip, kopru)
        Return Activator.CreateInstance(tip)
    End Function

    Sub Main(args As String())
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Try
            Hazirla(AyarOku(AyarDosyasi()))
            ParametreYukle()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SyvaTo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        Dim kopru = KopruYap()
        If args.Length > 0 Then
            ' A form may close itself in its constructor (FrmIadeFatura with no return type, FrmGuncelle when its connection dialog is cancelled): nothing is run then.
            Dim frm = FormAc(args(0), kopru)
            If Not frm.IsDisposed Then Application.Run(frm)
            Return
        End If
        Application.Run(SatisEkrani(kopru))
    End Sub

    ''' <summary>The sale screen with a new receipt; the layout's focus order gives the barcode box the first focus.</summary>
    Function SatisEkrani(kopru As IBridge) As FrmHizliSatis
        Dim frm As New FrmHizliSatis(kopru)
        frm.yenifis()
        frm.WindowState = FormWindowState.Maximized
        Return frm
    End Function
End Module
