''' <summary>
''' Tests three ways screens start after Ortam.Hazirla prepares the shared environment: the
''' quick-sale form built directly, a form opened from its name string through Baslat.FormAc, and
''' the connection form listing the server's databases. Where a test closes its form, it then checks
''' that Ortam.Kutular is still empty, so no message was raised on the way.
''' </summary>
Public Class BaslatTest
    <Fact>
    Public Sub SatisEkraniKullanicininButonlariVeVarsayilanCariyleAcilir()
        Ortam.Hazirla()
        Assert.Equal("AHMET YILMAZ", Program.KULADI)
        Dim frm As New SyvaTo.FrmHizliSatis(New SyvaTo.Kopru(Nothing, Path.GetTempFileName()))
        frm.yenifis()
        frm.Show()
        Ortam.Bekle()
        Assert.Equal("PERAKENDE", frm.txtcarkod.Text)
        Assert.Equal("PERAKENDE MÜŞTERİ", frm.txtcarunvan.Text)
        Dim butonlar = CType(frm.GridControl2.DataSource, DataTable)
        ' The expected order, 10002 before 10001, is the row order of the grid's DataTable, so any
        ' change in how the buttons are ordered fails this line.
        Assert.Equal({"10002", "10001"}, butonlar.AsEnumerable().Select(Function(r) r("HIZBTNBARKOD").ToString.Trim).ToArray())
        frm.Close()
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub KomutSatirindakiFormAcilir()
        Ortam.Hazirla()
        Dim frm = SyvaTo.Baslat.FormAc("frmkullaniciinfo", New SyvaTo.Kopru(Nothing, Path.GetTempFileName()))
        Assert.IsType(Of SyvaTo.FrmKullaniciInfo)(frm)
        Assert.Equal("AHMET YILMAZ", CType(frm, SyvaTo.FrmKullaniciInfo).txtkuladi.Text)
        ' A name that matches no form must throw ArgumentException rather than return Nothing.
        Assert.Throws(Of ArgumentException)(Function() SyvaTo.Baslat.FormAc("FrmYok", Nothing))
    End Sub

    <Fact>
    Public Sub BaglantiFormuSunucununVeritabanlariniListeler()
        Ortam.Hazirla()
        Dim sb As New SqlClient.SqlConnectionStringBuilder(Program.baglan.ConnectionString)
        Dim frm As New SyvaTo.FrmConnection
        frm.Show()
        frm.txtserver.Text = sb.DataSource
        frm.txtsqlname.Text = sb.UserID
        frm.txtsqlsifre.Text = "syvato"
        ' Leaving the password box is what lists the databases, so server, user and password are
        ' all filled before OnLeave is raised.
        Ortam.Olay(frm.txtsqlsifre, "OnLeave", EventArgs.Empty)
        Assert.Contains(Program.ObredexName, frm.txtdatabase.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString))
        frm.Close()
        Assert.Empty(Ortam.Kutular)
    End Sub
End Class
