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
        Assert.Throws(Of ArgumentException)(Function() SyvaTo.Baslat.FormAc("FrmYok", Nothing))
    End Sub
End Class
