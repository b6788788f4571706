Imports SyvaTo

''' <summary>The definition screens the command line opens: quick buttons and general definitions.</summary>
Public Class TanimTest
    <Fact>
    Public Sub HizliMenuButonEklerVeSiler()
        Ortam.Hazirla()
        Dim frm As New FrmTanimHizliMenu
        frm.Show()
        Ortam.Bekle()
        frm.txtBarkod.Text = "10003"
        frm.txtAdi.Text = "ÇAY"
        frm.btnEkle.PerformClick()
        Assert.Equal(3, frm.GridView1.DataRowCount)
        Assert.Equal("10003", frm.GridView1.GetRowCellValue(2, "HIZBTNBARKOD").ToString.Trim)
        frm.GridView1.FocusedRowHandle = 2
        frm.btnSil.PerformClick()
        Assert.Equal(2, frm.GridView1.DataRowCount)
        frm.Close()
        Assert.Empty(Ortam.Kutular)
    End Sub

    <Fact>
    Public Sub GenelTanimlarKaydedilipParametrelereYuklenir()
        Ortam.Hazirla()
        Dim frm As New FrmTanimlar
        frm.Show()
        Ortam.Bekle()
        Assert.Equal("MARKET", frm.txtKasKod.Text)
        frm.txtKasKod.Text = "MARKET2"
        frm.btnKaydet.PerformClick()
        Assert.Equal("MARKET2", Program.ParamKasKartKod)
        frm.txtKasKod.Text = "MARKET"
        frm.btnKaydet.PerformClick()
        frm.Close()
    End Sub
End Class
