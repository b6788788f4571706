' Collects products into two label lists and prints them: shelf labels from GridView1 and pack
' labels from GridView2. A product is found by typing search text or picking it from FrmStkList.
' Either way Getir fills the card fields, the first barcode and a price type, and setting the
' price type makes TxtFiyatTip_EditValueChanged fetch the price. The add buttons copy the current
' fields into dt or dtKoli and then clear them. The print buttons ask for a printer and print one
' report per grid row, using the row's CARPAN to derive the unit price line. All database work
' goes through the one shared connection field.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraEditors.Controls
Imports ObredexForms
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Public Class FrmEtiketYazdir

    ''' <summary>
    ''' The single connection shared by every lookup. Most methods close it if open and then reopen
    ''' it. The price lookup only opens it when it is closed, and never closes it.
    ''' </summary>
    Dim baglan As New SqlConnection(ObredexHizliSatisLibrary.Program.baglan.ConnectionString)
    ''' <summary>
    ''' dt holds the shelf-label rows bound to GridControl1. dtKoli holds the pack-label rows bound
    ''' to GridControl2. Both get their columns in FrmEtiketYazdir_Load.
    ''' </summary>
    Dim dt As New DataTable
    Dim dtKoli As New DataTable
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages

    Sub New()

        InitializeComponent()

        If baglan.State = ConnectionState.Open Then baglan.Close()
        baglan.Open()

        Dim fytTip As New SqlCommand
        fytTip.Connection = baglan
        ' Builds display names such as "3-" followed by the type name, so the type number is
        ' visible in both lookups.
        fytTip.CommandText = "select STKFTFIYNO AS id,cast(STKFTFIYNO as varchar) +'-'+ STKFTFIYADI as name from STKFIYTIP ORDER BY STKFTFIYNO"
        Dim adapter As New SqlDataAdapter(fytTip)

        Dim table As New DataTable
        adapter.Fill(table)

        If baglan.State = ConnectionState.Open Then baglan.Close()

        Me.txtFiyatTip.Properties.DataSource = table
        Me.txtFiyatTip.Properties.ValueMember = "id"
        Me.txtFiyatTip.Properties.DisplayMember = "name"

        ' The same table feeds txtAnaFiyTip, whose value is the default price type that Getir
        ' falls back on when a barcode carries no type.
        Me.txtAnaFiyTip.Properties.DataSource = table
        Me.txtAnaFiyTip.Properties.ValueMember = "id"
        Me.txtAnaFiyTip.Properties.DisplayMember = "name"
    End Sub

    ''' <summary>
    ''' Loads a stock card by exact code. FrmStkList receives this method as its callback, and the
    ''' Enter search calls it directly. Any exception is swallowed, so a failed load leaves the
    ''' fields as they were.
    ''' </summary>
    Sub Getir(stkkod As String)
        Try
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()

            Dim enfytTip As New SqlCommand
            enfytTip.Connection = baglan
            enfytTip.Parameters.AddWithValue("@stkkod", stkkod)

            enfytTip.CommandText = "select top 1 *
/*(SELECT TOP 1 STKFIYTUTAR FROM STKFIYAT WHERE STKFIYSTKKOD=STKKOD AND STKFIYNO=1) AS STKFIYTUTAR */
from STKKART WITH(NOLOCK) WHERE STKKOD=@stkkod"
            Dim oku As SqlDataReader = enfytTip.ExecuteReader
            If oku.Read Then
                Me.txtAra.Text = oku("STKKOD").ToString.Trim
                txtStkKod.Text = oku("STKKOD").ToString.Trim
                txtCinsi.Text = oku("STKCINSI").ToString.Trim
                txtBirim.Text = oku("STKBIRIM").ToString.Trim
                txtMensei.Text = oku("STKOZKOD1").ToString.Trim
                ' STKOZKOD2 is the multiplier only until a barcode row is found, which then
                ' overwrites it with STKBARKATSAYI.
                txtcarpan.Text = oku("STKOZKOD2").ToString.Trim
                txtBarKod.Text = ""
                ' The reader is closed before the same command runs again on this connection.
                oku.Close()
                Dim ftip As Integer = 0
                ' Reuses the @stkkod parameter. Only the first barcode row returned is used.
                enfytTip.CommandText = "SELECT STKBARKOD,STKBARFIYTIP,STKBARKATSAYI FROM STKBARKOD WITH(NOLOCK) WHERE STKBARSTKKOD=@stkkod"
                oku = enfytTip.ExecuteReader
                If oku.Read Then
                    ' An empty price type becomes 0, which below means "use the default type".
                    ftip = If(oku("STKBARFIYTIP").ToString.Trim = "", 0, CInt(oku("STKBARFIYTIP").ToString))
                    txtcarpan.Text = oku("STKBARKATSAYI").ToString.Trim
                    txtBarKod.Text = oku("STKBARKOD").ToString.Trim
                    oku.Close()
                Else
                    oku.Close()
                    txtBarKod.Text = ""
                    ftip = 0
                End If
                ' Clearing the type first resets the price to 0 through
                ' TxtFiyatTip_EditValueChanged. It also turns the next assignment into a change,
                ' so the price is fetched again even when the type is the same.
                txtFiyatTip.EditValue = Nothing
                ' The type is chosen in this order: the barcode's type, then txtAnaFiyTip, then
                ' none, in which case the price stays 0.
                If ftip = 0 Then
                    If txtAnaFiyTip.EditValue Is Nothing Then
                    Else
                        txtFiyatTip.EditValue = txtAnaFiyTip.EditValue
                    End If
                Else
                    txtFiyatTip.EditValue = ftip
                End If
            Else
                oku.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            If e.KeyCode = 13 Then
                If txtAra.Text.Trim <> "" Then
                    If baglan.State = ConnectionState.Open Then baglan.Close()
                    baglan.Open()
                    Dim komut As New SqlCommand
                    komut.Connection = baglan
                    ' A typed "*" becomes a SQL wildcard, so "ab*cd" matches anything containing
                    ' "ab" followed later by "cd".
                    komut.Parameters.AddWithValue("@ara", Replace(txtAra.Text.Trim, "*", "%"))

                    komut.CommandText = "select count(*) from STKKART WITH(NOLOCK) WHERE STKKOD + ' ' + STKCINSI LIKE '%' + @ara + '%'"
                    Dim sayi As Integer = komut.ExecuteScalar
                    ' No match or several matches open the list form. Exactly one match is loaded
                    ' directly. The connection is closed before the dialog opens.
                    If sayi = 0 Or sayi > 1 Then
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                        Dim frm As New FrmStkList(AddressOf Getir)
                        frm.ShowDialog()
                    Else
                        komut.CommandText = "select TOP 1 STKKOD from STKKART WITH(NOLOCK) WHERE STKKOD + ' ' + STKCINSI LIKE '%' + @ara + '%'"
                        Dim sStokKod As String = komut.ExecuteScalar
                        If baglan.State = ConnectionState.Open Then baglan.Close()
                        Getir(sStokKod)
                    End If
                End If

            End If
        Catch ex As Exception
            If baglan.State = ConnectionState.Open Then baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            Dim frm As New FrmStkList(AddressOf Getir)
            frm.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        Try

            Dim frmPrinter As New FrmYaziciSecim
            frmPrinter.ShowDialog()

            Dim sPrinterName As String = frmPrinter.yazici

            ' An empty printer name stops the method before any label is printed.
            If sPrinterName = "" Then Exit Sub

            Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView
            ' GridView2 is chosen only when the sender is named btnKoliYazdir. This handler is
            ' wired to SimpleButton1, so it prints the shelf grid.
            GridView = If(TryCast(sender, DevExpress.XtraEditors.SimpleButton).Name = "btnKoliYazdir", GridView2, GridView1)
            For i = 0 To GridView.DataRowCount - 1
                Dim prnt As New RprReyonEtiket
                prnt.txtbarkod.Text = GridView.GetRowCellValue(i, "STKKOD").ToString.Trim
                prnt.txtfiyat.Text = CDec(GridView.GetRowCellValue(i, "FIYAT")).ToString("n2") & "₺"
                prnt.txtmensei.Text = GridView.GetRowCellValue(i, "MENSEI").ToString.Trim
                ' The origin image is shown when MENSEI is "TÜRKİYE" or empty, and left out
                ' otherwise.
                prnt.txtresim.Image = If(GridView.GetRowCellValue(i, "MENSEI").ToString.Trim = "TÜRKİYE" Or GridView.GetRowCellValue(i, "MENSEI").ToString.Trim = "", My.Resources.Resources.yerli1, Nothing)
                prnt.txturuncinsi.Text = GridView.GetRowCellValue(i, "STKCINSI").ToString.Trim
                Dim carpan As String = GridView.GetRowCellValue(i, "CARPAN").ToString.Trim

                Dim dFiyat As Decimal = If(GridView.GetRowCellValue(i, "FIYAT").ToString.Trim = "", 0, CDec(GridView.GetRowCellValue(i, "FIYAT").ToString))
                ' The CARPAN prefix picks the conversion. "/4" divides, so FIYAT 10 becomes 2.50,
                ' and "*4" multiplies. Anything else leaves the price unchanged. A non-numeric or
                ' zero divisor throws to Msg.Hata, and the remaining rows are not printed.
                If carpan.StartsWith("/") Then
                    dFiyat = CDec(dFiyat.ToString.Trim) / CDec(Replace(carpan, "/", "").ToString.Trim)
                Else
                    If carpan.StartsWith("*") Then
                        dFiyat = CDec(dFiyat.ToString.Trim) * CDec(Replace(carpan, "*", "").ToString.Trim)
                    Else
                        dFiyat = CDec(dFiyat.ToString.Trim) * 1
                    End If
                End If
                ' Prints the converted price with two decimals, followed by " TRY/" and the row's
                ' unit.
                prnt.txtbirim.Text = "₺" & dFiyat.ToString("n2") & " TRY/" & GridView.GetRowCellValue(i, "STKBRM").ToString.Trim

                prnt.PrinterName = sPrinterName
                ' Each row is sent as its own print job on the chosen printer.
                prnt.Print("")
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub btnKoliYazdir_Click(sender As Object, e As EventArgs) Handles btnKoliYazdir.Click

        Try

            Dim frmPrinter As New FrmYaziciSecim
            frmPrinter.ShowDialog()

            Dim sPrinterName As String = frmPrinter.yazici

            If sPrinterName = "" Then Exit Sub

            Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView
            ' The sender here is btnKoliYazdir, so the pack grid GridView2 is printed.
            GridView = If(TryCast(sender, DevExpress.XtraEditors.SimpleButton).Name = "btnKoliYazdir", GridView2, GridView1)
            For i = 0 To GridView.DataRowCount - 1
                Dim prnt As New RprKoliEtiket
                prnt.txtbarkod.Text = GridView.GetRowCellValue(i, "STKKOD").ToString.Trim
                prnt.txtfiyat.Text = CDec(GridView.GetRowCellValue(i, "FIYAT")).ToString("n2") & "₺"
                prnt.txtmensei.Text = GridView.GetRowCellValue(i, "MENSEI").ToString.Trim
                prnt.txtresim.Image = If(GridView.GetRowCellValue(i, "MENSEI").ToString.Trim = "TÜRKİYE" Or GridView.GetRowCellValue(i, "MENSEI").ToString.Trim = "", My.Resources.Resources.yerli1, Nothing)
                prnt.txturuncinsi.Text = GridView.GetRowCellValue(i, "STKCINSI").ToString.Trim
                Dim carpan As String = GridView.GetRowCellValue(i, "CARPAN").ToString.Trim

                Dim dFiyat As Decimal = If(GridView.GetRowCellValue(i, "FIYAT").ToString.Trim = "", 0, CDec(GridView.GetRowCellValue(i, "FIYAT").ToString))
                ' This turns the stored pack total back into a unit price, so 74.10 / 6 prints
                ' 12.35 per unit. An empty CARPAN counts as 1, as when the row was added. Any other
                ' CARPAN must parse as a nonzero decimal. Otherwise the exception goes to Msg.Hata
                ' and the remaining labels are not printed.
                If carpan = "" Then carpan = "1"
                dFiyat = dFiyat / CDec(carpan)
                ' The pack count is shown rounded to a whole number, so "6" prints "Koli Adedi:6".
                prnt.txtKoliAdedi.Text = "Koli Adedi:" & CDec(carpan).ToString("n0")
                prnt.txtbirim.Text = "₺" & dFiyat.ToString("n2") & " TRY/" & GridView.GetRowCellValue(i, "STKBRM").ToString.Trim

                prnt.PrinterName = sPrinterName
                prnt.Print("")
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmEtiketYazdir_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The column order must match the argument order of Rows.Add in SimpleButton3_Click.
            dt.Columns.Add("STKKOD", GetType(String))
            dt.Columns.Add("STKCINSI", GetType(String))
            dt.Columns.Add("STKBRM", GetType(String))
            dt.Columns.Add("CARPAN", GetType(String))
            dt.Columns.Add("FIYAT", GetType(Decimal))
            dt.Columns.Add("MENSEI", GetType(String))
            Me.GridControl1.DataSource = dt
            ' dt is still empty at this point, so the copy gives dtKoli the same columns but its
            ' own rows. Adding to one grid never shows up in the other.
            dtKoli = dt.Copy
            Me.GridControl2.DataSource = dtKoli

        Catch ex As Exception

        End Try
    End Sub

    Private Sub secSil_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secSil.ButtonClick
        Try
            ' AcceptChanges removes the deleted row from dt at once, rather than keeping it in the
            ' Deleted state.
            Me.GridView1.DeleteRow(GridView1.FocusedRowHandle)
            dt.AcceptChanges()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fetches the highest STKFIYTUTAR for the chosen type and the current stock code. A cleared
    ''' type sets the price to 0 without querying.
    ''' </summary>
    Private Sub TxtFiyatTip_EditValueChanged(sender As Object, e As EventArgs) Handles txtFiyatTip.EditValueChanged
        Try
            If txtFiyatTip.EditValue Is Nothing Then
                txtFiyat.EditValue = 0D
            Else
                If baglan.State = ConnectionState.Closed Then baglan.Open()
                Dim komut As New SqlCommand
                komut.Connection = baglan

                komut.CommandText = "SELECT TOP 1 STKFIYTUTAR FROM STKFIYAT WHERE STKFIYNO=@fiyno and STKFIYSTKKOD=@stkkod order by STKFIYTUTAR DESC"
                ' The type number is sent as text taken from the lookup's EditValue.
                komut.Parameters.AddWithValue("@fiyno", txtFiyatTip.EditValue.ToString)
                komut.Parameters.AddWithValue("@stkkod", txtStkKod.Text.Trim)
                Dim oku As SqlDataReader = komut.ExecuteReader
                If oku.Read Then
                    txtFiyat.EditValue = CDec(oku("STKFIYTUTAR").ToString.Trim)
                    oku.Close()
                Else
                    oku.Close()
                    ' When no price exists, txtFiyat keeps its previous value and only a message
                    ' is shown.
                    Msg.Mesaj("Ürüne Ait Fiyat Bulunamadı ...", True)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub SecSil2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles secSil2.ButtonClick
        Try
            Me.GridView2.DeleteRow(GridView2.FocusedRowHandle)
            dtKoli.AcceptChanges()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pack rows need a barcode, so the pack add button is enabled only while txtBarKod has text.
    ''' </summary>
    Private Sub TxtBarKod_TextChanged(sender As Object, e As EventArgs) Handles txtBarKod.TextChanged
        Try
            If txtBarKod.Text.Trim = "" Then
                btnKoliEkle.Enabled = False
            Else
                btnKoliEkle.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both add buttons land here, and the sender's name chooses the target table. Nothing is added
    ''' unless a stock code is loaded.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles btnKoliEkle.Click, SimpleButton3.Click
        Try
            If txtStkKod.Text.Trim = "" Then Exit Sub
            Dim dt1 As DataTable
            Dim dFiyat As Decimal = 0
            Dim barkod As String = ""
            If TryCast(sender, DevExpress.XtraEditors.SimpleButton).Name = "SimpleButton3" Then
                dt1 = dt
                dFiyat = CDec(txtFiyat.EditValue)
                ' Shelf rows store the stock code in the STKKOD column, and the print loop shows
                ' it as the barcode text.
                barkod = txtStkKod.Text.Trim
            Else
                dt1 = dtKoli
                ' The pack price is the unit price rounded to two decimals times the multiplier.
                ' For example, 12.35 * 6 = 74.10, which the pack print divides back. Here
                ' txtcarpan must be a plain number: a prefixed value such as "/6" fails CDec and
                ' adds no row.
                dFiyat = Math.Round(CDec(txtFiyat.EditValue), 2) * If(txtcarpan.Text.Trim = "", 1, CDec(txtcarpan.Text.Trim))
                barkod = txtBarKod.Text.Trim
            End If
            ' The arguments follow the column order set in FrmEtiketYazdir_Load: code, name, unit,
            ' multiplier, price, origin.
            dt1.Rows.Add(
                                barkod,
                                txtCinsi.Text.Trim,
                                txtBirim.Text,
                                txtcarpan.Text,
                                dFiyat,
                                txtMensei.Text)

            txtBarKod.Text = ""
            txtStkKod.Text = ""
            txtcarpan.Text = ""
            txtCinsi.Text = ""
            txtFiyat.EditValue = 0
            txtMensei.Text = ""
            txtBirim.Text = ""
            txtAra.Text = ""
            ' Clearing the type triggers TxtFiyatTip_EditValueChanged, which sets the price back
            ' to 0 for the next item.
            txtFiyatTip.EditValue = Nothing
            txtAra.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl3_Paint(sender As Object, e As PaintEventArgs) Handles GroupControl3.Paint

    End Sub
End Class
