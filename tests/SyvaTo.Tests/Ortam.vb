''' <summary>
''' The tests' database: a new catalog on the SQL Server stand-in, made by the program's own POS
''' script and the sample data of tests/Data, with the start's settings pointed at it. Message
''' boxes are closed and counted, so a test that raises one fails instead of waiting.
''' </summary>
Public Module Ortam
    Public ReadOnly Kutular As New List(Of String)
    ''' <summary>When set, a question box is answered OK instead of being closed.</summary>
    Public Onay As Boolean
    ''' <summary>The settings the tests run with, BAGLANTI on the test catalog.</summary>
    Public Ayar As Dictionary(Of String, String)
    Private hazir As Boolean
    Private WithEvents Bekci As New Timer With {.Interval = 300}

    Public Function Kok() As String
        Dim dizin = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(dizin, "SyvaTo.slnx"))
            dizin = Path.GetDirectoryName(dizin.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Return dizin
    End Function

    Public Sub BetikCalistir(baglanti As String, dosya As String)
        Using con As New SqlClient.SqlConnection(baglanti)
            con.Open()
            For Each parca In Text.RegularExpressions.Regex.Split(File.ReadAllText(dosya), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If parca.Trim <> "" Then
                    Dim cmd As New SqlClient.SqlCommand(parca, con)
                    cmd.ExecuteNonQuery()
                End If
            Next
        End Using
    End Sub

    ''' <summary>Makes a new catalog on the tests' server from scripts (paths from the checkout); returns its connection string.</summary>
    Public Function KatalogYap(katalog As String, ParamArray betikler As String()) As String
        Dim sb As New SqlClient.SqlConnectionStringBuilder(Ayar("BAGLANTI"))
        sb.InitialCatalog = "master"
        Using con As New SqlClient.SqlConnection(sb.ConnectionString)
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("CREATE DATABASE " & katalog, con)
            cmd.ExecuteNonQuery()
        End Using
        sb.InitialCatalog = katalog
        For Each betik In betikler
            BetikCalistir(sb.ConnectionString, Path.Combine(Kok(), betik))
        Next
        Return sb.ConnectionString
    End Function

    ''' <summary>Makes the database once per run, then reloads the user and the parameters.</summary>
    Public Sub Hazirla()
        If Not hazir Then
            Ayar = SyvaTo.Baslat.AyarOku(Path.Combine(Kok(), "src", "SyvaTo.ini"))
            Dim katalog = "TEST" & Now.ToString("HHmmssfff")
            Ayar("BAGLANTI") = KatalogYap(katalog, "src/Database/Pos.sql", "tests/Data/Ornek.sql")
            Ayar("OBREDEXNAME") = katalog
            Ayar("LAYOUTPATH") = Path.Combine(Path.GetTempPath(), katalog)
            SyvaTo.Baslat.Hazirla(Ayar)
            hazir = True
        End If
        SyvaTo.Baslat.ParametreYukle()
        Kutular.Clear()
        Onay = False
        Bekci.Start()
    End Sub

    Private Sub Bekci_Tick(sender As Object, e As EventArgs) Handles Bekci.Tick
        For Each frm In Application.OpenForms.Cast(Of Form).ToList()
            If frm.GetType.Namespace = "System.Windows.Forms" Then
                ' Mono's message box draws its text (msgbox_text) instead of holding it in a control.
                Dim metin = frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Kutular.Add(If(metin IsNot Nothing, CStr(metin.GetValue(frm)), String.Join(" ", frm.Controls.Cast(Of Control).Select(Function(c) c.Text))))
                If Onay Then frm.DialogResult = DialogResult.OK Else frm.Close()
            End If
        Next
    End Sub

    ''' <summary>Raises a control's event as the user's key or click would (its protected OnXxx).</summary>
    Public Sub Olay(ctl As Object, ad As String, e As EventArgs)
        ctl.GetType().GetMethod(ad, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(ctl, {e})
    End Sub

    Public Sub Tus(ctl As Control, tus As Keys)
        Olay(ctl, "OnKeyDown", New KeyEventArgs(tus))
    End Sub

    ''' <summary>Runs yap on the first open T once the program shows it (modal dialogs included).</summary>
    Public Sub AcilincaYap(Of T As Form)(yap As Action(Of T))
        Dim zaman As New Timer With {.Interval = 200}
        AddHandler zaman.Tick, Sub()
                                   Dim frm = Application.OpenForms.OfType(Of T).FirstOrDefault()
                                   If frm Is Nothing OrElse Not frm.Visible Then Return
                                   zaman.Stop()
                                   yap(frm)
                               End Sub
        zaman.Start()
    End Sub

    ''' <summary>The PDF files cups-pdf has written for the default printer "PDF" (to ~/PDF).</summary>
    Public Function Pdfler() As String()
        Dim klasor = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Return If(Directory.Exists(klasor), Directory.GetFiles(klasor, "*.pdf"), {})
    End Function

    ''' <summary>A PDF's text by pdftotext, waiting while cups-pdf is still writing it ("" if it never reads).</summary>
    Public Function PdfMetni(dosya As String) As String
        For deneme = 1 To 20
            Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & dosya & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim metin = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode = 0 AndAlso metin.Trim <> "" Then Return metin
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    ''' <summary>The rows a query reads on the program's POS connection.</summary>
    Public Function Sorgu(sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New SqlClient.SqlDataAdapter(sql, Program.baglan.ConnectionString)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>Lets the form handle its pending events.</summary>
    Public Sub Bekle(Optional ms As Integer = 200)
        Dim son = Now.AddMilliseconds(ms)
        While Now < son
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Module
