''' <summary>
''' The program's start: reads the settings file, sets the shared connection and user state,
''' makes the fiscal register bridge and opens the sale screen with a new receipt, or the form
''' named on the command line.
''' </summary>
Module Baslat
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
        Islemler.LayoutPath = If(deger("LAYOUTPATH") = "", Path.Combine(Path.GetTempPath(), "SyvaTo"), deger("LAYOUTPATH"))
        Directory.CreateDirectory(Islemler.LayoutPath)
        Islemler.Command = New SqlCommand With {.Connection = Program.baglan}
    End Sub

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
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SyvaTo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        Dim kopru As New Kopru(Nothing, Path.Combine(Islemler.LayoutPath, "okc.log"))
        If args.Length > 0 Then
            Application.Run(FormAc(args(0), kopru))
            Return
        End If
        Dim frm As New FrmHizliSatis(kopru)
        frm.yenifis()
        frm.WindowState = FormWindowState.Maximized
        Application.Run(frm)
    End Sub
End Module
