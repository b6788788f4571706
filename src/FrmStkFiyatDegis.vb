' Lists the products whose price for a chosen price type (1, 2 or 3) differs from the same price
' type in a second database, records the selected products as changed, and prints shelf or case
' labels for them. The constructor fills the price-type lookup. Changing that lookup calls liste,
' which rebuilds the grid. The update and print buttons then read the selected grid rows by column
' name. All database work shares the connection baglan: each method closes it if it is open,
' reopens it, and closes it again on success or in its Catch block.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexHizliSatisLibrary.Program
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI

Public Class FrmStkFiyatDegis
    ''' <summary>
    ''' Every message, confirmation and error on the form goes through Msg, under the application
    ''' name.
    ''' </summary>
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Public Sub New()

        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra bir başlatma kodu ekleyin.
        If baglan.State = ConnectionState.Open Then baglan.Close()
        baglan.Open()
        Dim komut As New SqlCommand
        komut.Connection = baglan
        ' Only price types 1, 2 and 3 are offered. id holds the number and name shows it as the
        ' number, a dash and the type's name.
        komut.CommandText = "select STKFTFIYNO AS id,cast(STKFTFIYNO as varchar) +'-'+ STKFTFIYADI as name
from STKFIYTIP WHERE STKFTFIYNO IN (1,2,3) ORDER BY STKFTFIYNO"
        Dim da As New SqlDataAdapter(komut)
        Dim dt As New DataTable
        da.Fill(dt)
        If baglan.State = ConnectionState.Open Then baglan.Close()
        ' The DataTable already holds the rows, so the lookup is bound after the connection is
        ' closed.
        txtAnaFiyTip.Properties.DataSource = dt
        txtAnaFiyTip.Properties.ValueMember = "id"
        txtAnaFiyTip.Properties.DisplayMember = "name"
    End Sub
    ''' <summary>
    ''' For each selected row this inserts one TRNKART record, keyed by the trimmed product code
    ''' with TRKKONU 2 and TRNMODUL 1, then reruns liste. No price value is written here.
    ''' </summary>
    Private Sub BarLargeButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        Try
            If GridView1.SelectedRowsCount = 0 Then
                Msg.Mesaj("Fiyat Değiştirilecek Ürün Seçimi Yapılmamış ...", True)
                Exit Sub
            End If
            ' Only OK continues; any other answer leaves before the database is touched.
            If Msg.Sor("Seçili Ürünlerin Fiyatlarını Güncellemek İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()
            Dim komut2 As New SqlCommand
            komut2.Connection = baglan
            ' Handles 0 to DataRowCount-1 are the data rows, so group rows are never visited.
            For i = 0 To GridView1.DataRowCount - 1
                If Me.GridView1.IsRowSelected(i) = True Then
                    ' The target database name is joined into the text from SirketName, while the
                    ' product code goes in as a parameter. Parameters are cleared on each pass so
                    ' @TRNKOD is added only once per execution.
                    komut2.CommandText = "INSERT INTO " & SirketName & "..TRNKART(TRNKOD, TRKKONU, TRNMODUL)
values(@TRNKOD,2,1)"
                    komut2.Parameters.Clear()
                    komut2.Parameters.AddWithValue("@TRNKOD", CType(GridView1.GetRowCellValue(i, "STKFIYSTKKOD"), Object).ToString.Trim)
                    ''değer 2 ürün kartı ve fiyatta değişen kod için eklenen işlemden kaynaklı .."
                    komut2.ExecuteNonQuery()
                End If
            Next
            ' The connection is closed before the success dialog, so it isn't held open while the
            ' dialog waits.
            If baglan.State = ConnectionState.Open Then baglan.Close()
            Msg.Mesaj("Ürün Fiyatları Başarıyla Güncellendi ...", False)
            liste()
        Catch ex As Exception
            If baglan.State = ConnectionState.Open Then baglan.Close()
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    Private Sub FrmStkFiyatDegis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds the comparison query for the selected price type and binds its result to
    ''' GridControl1. Both the constructor's lookup and the update button depend on this being the
    ''' only loader of the grid.
    ''' </summary>
    Sub liste()
        Try
            ' Without a price type no query can be built, so the user is warned and the grid keeps
            ' its old rows.
            If txtAnaFiyTip.EditValue Is Nothing Then
                Msg.Mesaj("Lütfen Fiyat Tipi Seçiniz ...", True)
                Exit Sub
            End If
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = baglan
            Dim deger As Integer = CInt(txtAnaFiyTip.EditValue)
            ' Price type 1 compares against the SirketName database and types 2 and 3 against a
            ' fixed database name, both on the same server as the POS database.
            Dim FiyatSirket As String = SirketName
            If deger = 1 Then
            Else
                FiyatSirket = "CABA_POS_2021"
            End If
            ' Type 3 also joins STKBARKOD, so each product appears once per matching barcode row
            ' and that table's columns join the result.
            If deger = 3 Then
                ' EXCEPT keeps the local (code, price) pairs of this type that have no identical
                ' pair in the other database, after both prices are rounded to two decimals.
                ' Example: local A at 12.50 and other A at 12.00 lists A with STKFIYTUTAR 12.50
                ' and ESKIFIYAT 12.00. Other A at 12.50 drops A. A code missing in the other
                ' database is listed with ESKIFIYAT NULL.
                komut.CommandText = "SELECT *,
(select top 1 STKFIYTUTAR from " & FiyatSirket & ".dbo.STKFIYAT F WHERE F.STKFIYNO='" & deger & "' AND SS.STKFIYSTKKOD=F.STKFIYSTKKOD) AS ESKIFIYAT FROM (
select STKFIYSTKKOD,cast(STKFIYTUTAR as numeric(28,2)) as STKFIYTUTAR from STKFIYAT WITH(NOLOCK) WHERE STKFIYNO='" & deger & "'
EXCEPT
select STKFIYSTKKOD,cast(STKFIYTUTAR as numeric(28,2)) as STKFIYTUTAR from " & FiyatSirket & ".dbo.STKFIYAT  WITH(NOLOCK) WHERE STKFIYNO='" & deger & "')SS
INNER JOIN STKKART WITH(NOLOCK)  ON STKKOD=SS.STKFIYSTKKOD INNER JOIN STKBARKOD ON STKBARSTKKOD=STKKOD"


            Else
                komut.CommandText = "SELECT *,
(select top 1 STKFIYTUTAR from " & FiyatSirket & ".dbo.STKFIYAT F WHERE F.STKFIYNO='" & deger & "' AND SS.STKFIYSTKKOD=F.STKFIYSTKKOD) AS ESKIFIYAT FROM (
select STKFIYSTKKOD,cast(STKFIYTUTAR as numeric(28,2)) as STKFIYTUTAR from STKFIYAT WITH(NOLOCK) WHERE STKFIYNO='" & deger & "'
EXCEPT
select STKFIYSTKKOD,cast(STKFIYTUTAR as numeric(28,2)) as STKFIYTUTAR from " & FiyatSirket & ".dbo.STKFIYAT  WITH(NOLOCK) WHERE STKFIYNO='" & deger & "')SS
INNER JOIN STKKART WITH(NOLOCK) ON STKKOD=SS.STKFIYSTKKOD"
            End If
            Dim da As New SqlDataAdapter(komut)
            Dim dt As New DataTable
            da.Fill(dt)
            ' Binding the new table replaces the previous rows and selection.
            GridControl1.DataSource = dt
            If baglan.State = ConnectionState.Open Then baglan.Close()
        Catch ex As Exception
            If baglan.State = ConnectionState.Open Then baglan.Close()
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without any further checks.
    ''' </summary>
    Private Sub BarLargeButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem3.ItemClick
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarLargeButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem2.ItemClick
        Try
            If GridView1.SelectedRowsCount = 0 Then
                Msg.Mesaj("Yazdıralacak Ürün Seçimi Yapılmamış ...", True)
                Exit Sub
            End If
            If Msg.Sor("Seçili Ürünlerin Etiketlerini Yazdırmak İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then
            Else
                Exit Sub
            End If
            ' The printer chosen in the dialog is used as PrinterName for every label printed in
            ' this run.
            Dim frmyazici As New FrmYaziciSecim
            frmyazici.ShowDialog()
            Dim yazici As String = frmyazici.yazici.ToString.Trim

            For i = 0 To GridView1.DataRowCount - 1
                If Me.GridView1.IsRowSelected(i) = True Then
                    Dim rpryeni As New RprReyonEtiket
                    rpryeni.txtbarkod.Text = CType(GridView1.GetRowCellValue(i, "STKFIYSTKKOD"), Object).ToString.Trim
                    ' The cell text is parsed to Decimal and formatted with two decimals plus the
                    ' lira sign. For example 12.5 becomes 12.50₺, with the separator following the
                    ' current culture.
                    rpryeni.txtfiyat.Text = CType(CType(GridView1.GetRowCellValue(i, "STKFIYTUTAR"), Object).ToString.Trim, Decimal).ToString("n2") & "₺"
                    rpryeni.txtmensei.Text = CType(GridView1.GetRowCellValue(i, "STKOZKOD1"), Object).ToString.Trim
                    ' The image is set only when the origin is TÜRKİYE or empty; otherwise it is
                    ' cleared.
                    rpryeni.txtresim.Image = If(CType(GridView1.GetRowCellValue(i, "STKOZKOD1"), Object).ToString.Trim = "TÜRKİYE" Or CType(GridView1.GetRowCellValue(i, "STKOZKOD1"), Object).ToString.Trim = "", My.Resources.Resources.yerli1, Nothing)

                    rpryeni.txturuncinsi.Text = CType(GridView1.GetRowCellValue(i, "STKCINSI"), Object).ToString.Trim

                    ' STKOZKOD2 acts as a unit factor: "/4" divides the price by 4, "*3"
                    ' multiplies it by 3, and anything else leaves it unchanged. For example,
                    ' price 20 with "/4" gives a unit text of ₺5.00 TRY/ followed by STKBIRIM.
                    Dim fimtan As String = CType(GridView1.GetRowCellValue(i, "STKOZKOD2"), Object).ToString.Trim
                    ' An empty price cell counts as 0.
                    Dim fiyat As Decimal = If(CType(GridView1.GetRowCellValue(i, "STKFIYTUTAR"), Object).ToString.Trim = "", 0, CType(CType(GridView1.GetRowCellValue(i, "STKFIYTUTAR"), Object).ToString.Trim, Decimal))
                    If fimtan.StartsWith("/") = True Then
                        fiyat = CType(fiyat.ToString.Trim, Decimal) / CType(Replace(fimtan, "/", "").ToString.Trim, Decimal)

                    Else
                        If fimtan.StartsWith("*") = True Then
                            fiyat = CType(fiyat.ToString.Trim, Decimal) * CType(Replace(fimtan, "*", "").ToString.Trim, Decimal)

                        Else
                            fiyat = CType(fiyat.ToString.Trim, Decimal) * 1

                        End If

                    End If

                    rpryeni.txtbirim.Text = "₺" & fiyat.ToString("n2") & " TRY" & "/" & CType(GridView1.GetRowCellValue(i, "STKBIRIM"), Object).ToString.Trim
                    rpryeni.PrinterName = yazici
                    ' Each selected row prints as its own report job.
                    rpryeni.Print("")
                End If
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Colours only STKFIYTUTAR cells of data rows: green for values above zero, red for values
    ''' below zero, and no change for zero. A negative RowHandle marks group or other non-data rows,
    ''' which are skipped. Errors while comparing are ignored.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Try
            If e.RowHandle >= 0 Then
                If e.Column.FieldName.ToString = "STKFIYTUTAR" Then
                    If e.CellValue > 0 Then
                        e.Appearance.BackColor = Color.Green
                        e.Appearance.ForeColor = Color.White
                    ElseIf e.CellValue < 0 Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each change of the price type reloads the grid through liste.
    ''' </summary>
    Private Sub txtAnaFiyTip_EditValueChanged(sender As Object, e As EventArgs) Handles txtAnaFiyTip.EditValueChanged
        Try
            liste()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints case labels for the selected rows with no confirmation; an empty printer name
    ''' cancels. The unit price is STKFIYTUTAR divided by STKBARKATSAYI, so 120 with 12 prints
    ''' ₺10.00 and "Koli Adedi:12". It reads the columns STKKOD and STKBRM.
    ''' </summary>
    Private Sub BarLargeButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem4.ItemClick
        Try
            Dim frmyazici As New FrmYaziciSecim
            frmyazici.ShowDialog()
            Dim yazici As String = frmyazici.yazici
            If yazici = "" Then Exit Sub

            With GridView1
                For i = 0 To .DataRowCount - 1
                    If Me.GridView1.IsRowSelected(i) = True Then
                        Dim rpryeni As New RprKoliEtiket
                        rpryeni.txtbarkod.Text = CType(.GetRowCellValue(i, "STKKOD"), Object).ToString.Trim
                        rpryeni.txtfiyat.Text = CType(.GetRowCellValue(i, "STKFIYTUTAR"), Decimal).ToString("n2") & "₺"
                        rpryeni.txtmensei.Text = CType(.GetRowCellValue(i, "STKOZKOD1"), Object).ToString.Trim
                        rpryeni.txtresim.Image = If(CType(.GetRowCellValue(i, "STKOZKOD1"), Object).ToString.Trim = "TÜRKİYE" Or CType(.GetRowCellValue(i, "STKOZKOD1"), Object).ToString.Trim = "", My.Resources.Resources.yerli1, Nothing)

                        rpryeni.txturuncinsi.Text = CType(.GetRowCellValue(i, "STKCINSI"), Object).ToString.Trim

                        Dim KoliAdeti As String = CType(.GetRowCellValue(i, "STKBARKATSAYI"), Object).ToString.Trim
                        Dim fiyat As Decimal = If(CType(.GetRowCellValue(i, "STKFIYTUTAR"), Object).ToString.Trim = "", 0, CType(CType(.GetRowCellValue(i, "STKFIYTUTAR"), Object).ToString, Decimal))
                        fiyat = fiyat / CType(KoliAdeti, Decimal)
                        rpryeni.txtbirim.Text = "₺" & fiyat.ToString("n2") & " TRY" & "/" & CType(.GetRowCellValue(i, "STKBRM"), Object).ToString.Trim
                        rpryeni.txtKoliAdedi.Text = "Koli Adedi:" & CType(KoliAdeti, Decimal).ToString("n0")
                        rpryeni.PrinterName = yazici
                        rpryeni.Print("")
                    End If
                Next
            End With
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
