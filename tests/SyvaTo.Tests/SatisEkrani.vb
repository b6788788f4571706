Imports SyvaTo

''' <summary>
''' A sale screen opened as the start opens it (a new receipt, then shown), for the test classes of
''' its jobs; closed after each test.
''' </summary>
Public MustInherit Class SatisEkrani
    Implements IDisposable
    Protected ReadOnly frm As FrmHizliSatis

    Protected Sub New()
        Ortam.Hazirla()
        frm = Baslat.SatisEkrani(New Kopru(Nothing, Path.GetTempFileName()))
        frm.Show()
        Ortam.Bekle()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.OfType(Of FrmHizliSatis).ToList()
            f.Close()
        Next
    End Sub

    Protected Sub Okut(kod As String)
        frm.txtbarkod.Text = kod
        Ortam.Tus(frm.txtbarkod, Keys.Enter)
    End Sub

    ''' <summary>The lines as "code=quantity/amount".</summary>
    Protected Function Satirlar() As String()
        Return Enumerable.Range(0, frm.TileView2.DataRowCount).Select(Function(i) frm.TileView2.GetRowCellValue(i, "FATHARSTKKOD").ToString & "=" & CDec(frm.TileView2.GetRowCellValue(i, "FATHARMIKTAR")).ToString("0.###") & "/" & CDec(frm.TileView2.GetRowCellValue(i, "FATHARTUTAR")).ToString("0.00")).ToArray()
    End Function
End Class
