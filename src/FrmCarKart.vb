' Edits one customer card from CARKART, together with its identity number from KIMLIKLER and its
' address rows from ADRESLER. Goster fills every editor whose name matches a column, and the save
' handler reads the same editors back into an UPDATE, or an INSERT when no row was updated. Change
' events set the Bekle, TcGuncelle and GridGuncelle flags. Those flags decide which tables are
' written and whether Birak must ask before the card is replaced or the form closes. The New, List
' and navigation buttons all end in Goster.
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Imports ObredexCommon.Obredex.Editors
Imports ObredexHizliSatisLibrary.IslCari
Imports ObredexHizliSatisLibrary.DbContext.IslContext.IslContext
Imports ObredexHizliSatisLibrary.WsIslServer.IslServerService

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmCarKart
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents CARMUAFGUN As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CAROZELKARTNO As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Used only to read the address grid's layout at load and to store it when columns are resized
    ''' or moved, under the form's Name.
    ''' </summary>
    Dim isl As New ObredexHizliSatisLibrary.Program
    Dim Msg As New Messages

    ''' <summary>
    ''' Bekle marks unsaved edits of the card, TcGuncelle an edited identity number (KIMLIKLER) and
    ''' GridGuncelle edited address rows (ADRESLER). The fields' change events set them; showing or
    ''' saving a card clears them.
    ''' </summary>
    Dim Bekle As Boolean
    Dim GridGuncelle As Boolean
    Dim TcGuncelle As Boolean

    ''' <summary>The special codes offered by CAROZKOD1-5's button.</summary>
    Friend OzKodMenu As New ContextMenuStrip

    ''' <summary>The rows of sql, whose one parameter @kod is deger.</summary>
    Function Tablo(sql As String, deger As Object) As DataTable
        Dim dt As New DataTable
        Dim komut As New SqlCommand(sql, ObredexHizliSatisLibrary.Program.baglan)
        ' Added even when the sql has no @kod, as in the First and Last queries; SQL Server
        ' ignores a parameter the statement does not use.
        komut.Parameters.AddWithValue("@kod", deger)
        Dim sadp As New SqlDataAdapter(komut)
        ' Fill opens the shared connection if it is closed and leaves it in the state it found it.
        sadp.Fill(dt)
        Return dt
    End Function

    ''' <summary>Loads customer carkod; an unknown code leaves the card as it is.</summary>
    Public Sub EskiCari(carkod As String)
        Dim dt = Tablo("select TOP 1 * from CARKART WITH(NOLOCK) WHERE CARKOD=@kod", carkod)
        If dt.Rows.Count = 0 Then Return
        Goster(dt.Rows(0))
    End Sub

    ''' <summary>
    ''' Shows a CARKART row: each column goes into the editor of the same name, the identity number
    ''' comes from KIMLIKLER and the addresses (ADRMODUL 2, customers) from ADRESLER.
    ''' </summary>
    Sub Goster(satir As DataRow)
        Dim kod = satir("CARKOD").ToString.Trim
        For Each kolon As DataColumn In satir.Table.Columns
            Dim deger = satir(kolon)
            ' Controls.Find searches nested containers as well, so an editor inside a layout group
            ' still matches; columns with no editor are skipped.
            For Each edit In Controls.Find(kolon.ColumnName, True).OfType(Of BaseEdit)()
                If TypeOf edit Is CheckEdit Then
                    CType(edit, CheckEdit).Checked = deger.ToString.Trim = "1"
                Else
                    ' DBNull becomes Nothing so the editor shows empty; strings are trimmed, and
                    ' numbers or dates pass unchanged.
                    edit.EditValue = If(IsDBNull(deger), Nothing, If(TypeOf deger Is String, deger.ToString.Trim, deger))
                End If
            Next
        Next
        Dim kimlik = Tablo("select TOP 1 KIMMERNISNO from KIMLIKLER WITH(NOLOCK) WHERE KIMKOD=@kod", kod)
        ' Setting this text raises KIMMERNISNO_TextChanged, which is why TcGuncelle is cleared
        ' below.
        KIMMERNISNO.Text = If(kimlik.Rows.Count = 0, "", kimlik.Rows(0)(0).ToString.Trim)
        ' Ordered by ADRITEMNO, the numbering that AdresYaz writes.
        Dim adres = Tablo("select * from ADRESLER WITH(NOLOCK) WHERE ADRMODUL=2 AND ADRKOD1=@kod ORDER BY ADRITEMNO", kod)
        ' Hooked after the fill, so loading does not mark the grid; a later edit, added row or
        ' deleted row sets both flags.
        AddHandler adres.RowChanged, AddressOf Adres_Degisti
        AddHandler adres.RowDeleted, AddressOf Adres_Degisti
        GridControl1.DataSource = adres
        ' Filling the editors fired their change events, so the flags are cleared last.
        Bekle = False
        TcGuncelle = False
        GridGuncelle = False
    End Sub

    Private Sub Adres_Degisti(sender As Object, e As DataRowChangeEventArgs)
        GridGuncelle = True
        Bekle = True
    End Sub

    ''' <summary>True when nothing is unsaved, or the user agrees to drop it.</summary>
    Function Birak(soru As String) As Boolean
        ' OrElse skips the question when nothing is unsaved; only an OK answer lets the caller go
        ' on.
        Return Not Bekle OrElse Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbCrLf & soru, False) = DialogResult.OK
    End Function

    Private Sub FrmCarKart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        isl.grid_oku(Name, GridControl1)
    End Sub

    ''' <summary>
    ''' The sender is the grid view, whose widths and column order are stored.
    ''' </summary>
    Private Sub GridView1_ColumnWidthChanged(sender As Object, e As EventArgs) Handles GridView1.ColumnWidthChanged, GridView1.ColumnPositionChanged
        isl.grid_yaz(Name, sender)
    End Sub

    ''' <summary>
    ''' One handler marks the card dirty for every CARKART field; check boxes report through
    ''' CheckedChanged instead of TextChanged.
    ''' </summary>
    Private Sub CARKOD_TextChanged(sender As Object, e As EventArgs) Handles CARKOD.TextChanged, CARUNVAN.TextChanged, CARCALFLAG.TextChanged, CAREFATFLAG.CheckedChanged,
            CARGRUPKOD.TextChanged, CARISKYUZ.TextChanged, CARKARALISTEFLAG.CheckedChanged, CARKREDILIMIT.TextChanged, CARLISFIYNO.TextChanged, CARMUHKODU.TextChanged,
            CARMUTABAKATTAR.TextChanged, CAROZKOD1.TextChanged, CAROZKOD2.TextChanged, CAROZKOD3.TextChanged, CAROZKOD4.TextChanged, CAROZKOD5.TextChanged,
            CARSTKALISFIYNO.TextChanged, CARSTKSATISFIYNO.TextChanged, CARTAHSILACK.TextChanged, CARUYARI.TextChanged, CARVERDAIRE.TextChanged, CARVERHESNO.TextChanged,
            CARYETKILI.TextChanged
        Bekle = True
    End Sub

    ''' <summary>
    ''' Kept apart because the identity number is saved to KIMLIKLER only when this flag is set.
    ''' </summary>
    Private Sub KIMMERNISNO_TextChanged(sender As Object, e As EventArgs) Handles KIMMERNISNO.TextChanged
        Bekle = True
        TcGuncelle = True
    End Sub

    ''' <summary>Kaydet.</summary>
    Private Sub BarLargeButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        Try
            Dim kod = CARKOD.Text.Trim
            If kod = "" Then
                Msg.Mesaj("Lütfen Cari Kodu Giriniz ...", True)
                CARKOD.Focus()
                Exit Sub
            End If
            ' Every CARKART column with an editor of its name is written, but for the debit, credit
            ' and balance totals, which the card only shows. An empty amount is 0.
            Dim kart = Tablo("select TOP 0 * from CARKART WITH(NOLOCK) WHERE CARKOD=@kod", kod)
            Dim satir = kart.Rows.Add()
            Dim komut As New SqlCommand("", ObredexHizliSatisLibrary.Program.baglan)
            Dim kolonlar As New List(Of String)
            For Each kolon As DataColumn In kart.Columns
                ' Only the first editor of a name is read.
                Dim edit = Controls.Find(kolon.ColumnName, True).OfType(Of BaseEdit)().FirstOrDefault()
                If edit Is Nothing OrElse {"CARBORCTOP", "CARALACAKTOP", "CARBAKIYE"}.Contains(kolon.ColumnName) Then Continue For
                ' Check boxes are written as 1 or 0, the values Goster reads as checked and
                ' unchecked.
                Dim deger = If(TypeOf edit Is CheckEdit, If(CType(edit, CheckEdit).Checked, 1, 0), edit.EditValue)
                If deger Is Nothing OrElse deger.ToString.Trim = "" Then
                    satir(kolon) = If(kolon.DataType Is GetType(Decimal), 0D, DBNull.Value)
                Else
                    ' Assigning through the DataRow converts to the column's type, so text that
                    ' cannot convert raises here, before the connection is opened and before
                    ' anything is written.
                    satir(kolon) = If(TypeOf deger Is String, deger.ToString.Trim, deger)
                End If
                kolonlar.Add(kolon.ColumnName)
                ' Each parameter carries the converted value under the column's name; CARKOD is
                ' included, which the UPDATE's WHERE needs.
                komut.Parameters.AddWithValue("@" & kolon.ColumnName, satir(kolon))
            Next
            ' Closing first keeps Open from failing on a connection left open.
            If komut.Connection.State = ConnectionState.Open Then komut.Connection.Close()
            komut.Connection.Open()
            Try
                ' For a code that is not yet in CARKART, the UPDATE affects 0 rows and the INSERT
                ' runs; for an existing code only the UPDATE runs.
                GuncelleYaEkle(komut, "UPDATE CARKART SET " & String.Join(",", kolonlar.Select(Function(k) k & "=@" & k)) & " WHERE CARKOD=@CARKOD",
                               "INSERT INTO CARKART (" & String.Join(",", kolonlar) & ") VALUES (@" & String.Join(",@", kolonlar) & ")")
                ' Cleared because the KIMLIKLER and ADRESLER statements reuse this command and its
                ' open connection with other parameter names.
                komut.Parameters.Clear()
                komut.Parameters.AddWithValue("@kod", kod)
                If TcGuncelle Then
                    komut.Parameters.AddWithValue("@no", KIMMERNISNO.Text.Trim)
                    ' A new identity row is written as module 2, item 1.
                    GuncelleYaEkle(komut, "UPDATE KIMLIKLER SET KIMMERNISNO=@no WHERE KIMKOD=@kod",
                                   "INSERT INTO KIMLIKLER (KIMMODUL, KIMKOD, KIMITEMNO, KIMMERNISNO) VALUES (2, @kod, 1, @no)")
                End If
                If GridGuncelle Then AdresYaz(komut, kod)
            Finally
                ' No transaction wraps these statements, so the ones already run stay written when
                ' a later one fails; the flags then stay set, and the card still counts as
                ' unsaved.
                komut.Connection.Close()
            End Try
            ' Cleared only after AdresYaz, whose row edits and AcceptChanges raise RowChanged and
            ' would set the flags again.
            Bekle = False
            TcGuncelle = False
            GridGuncelle = False
            Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Runs guncelle, and ekle when guncelle found no row.</summary>
    Sub GuncelleYaEkle(komut As SqlCommand, guncelle As String, ekle As String)
        komut.CommandText = guncelle
        ' The rows-affected count decides; any count above 0 counts as found.
        If komut.ExecuteNonQuery() > 0 Then Return
        komut.CommandText = ekle
        komut.ExecuteNonQuery()
    End Sub

    ''' <summary>Writes the grid's address rows anew, numbered from 1 in grid order (1 is the one the sale screen reads).</summary>
    Sub AdresYaz(komut As SqlCommand, kod As String)
        ' Every address row of this customer is deleted first, so the grid's content replaces it
        ' whole.
        komut.CommandText = "DELETE FROM ADRESLER WHERE ADRMODUL=2 AND ADRKOD1=@kod"
        komut.ExecuteNonQuery()
        Dim adres = CType(GridControl1.DataSource, DataTable)
        Dim kolonlar = adres.Columns.Cast(Of DataColumn).Select(Function(k) k.ColumnName).ToList()
        komut.CommandText = "INSERT INTO ADRESLER (" & String.Join(",", kolonlar) & ") VALUES (@" & String.Join(",@", kolonlar) & ")"
        Dim sira = 0
        ' Deleted rows are skipped; their values can no longer be read.
        For Each satir In adres.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
            sira += 1
            satir("ADRMODUL") = 2
            satir("ADRKOD1") = kod
            ' The owner fields are forced on every row, so added rows get module 2 and this code.
            ' After deleting the second of three rows, the remaining two are numbered 1 and 2.
            satir("ADRITEMNO") = sira
            komut.Parameters.Clear()
            For Each kolon In kolonlar
                komut.Parameters.AddWithValue("@" & kolon, satir(kolon))
            Next
            komut.ExecuteNonQuery()
        Next
        ' Drops the deleted rows and marks the rest unchanged, matching what was just written.
        adres.AcceptChanges()
    End Sub

    ''' <summary>Yeni: an empty card, in use (CARCALFLAG 1).</summary>
    Private Sub BarLargeButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem3.ItemClick
        Try
            If Not Birak("Yinede Yeni Kayıt Açmak İstediğinizden Emin misiniz ...") Then Exit Sub
            ' The added row has no values, so every matched editor is emptied and the grid is
            ' bound to a fresh address table.
            Goster(Tablo("select TOP 0 * from CARKART WITH(NOLOCK) WHERE CARKOD=@kod", "").Rows.Add())
            CARCALFLAG.EditValue = 1
            ' Setting CARCALFLAG fired a change event, so Bekle is reset and an untouched new card
            ' does not ask before being left.
            Bekle = False
            CARKOD.Focus()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>Liste: the customer picked in FrmCarList is shown.</summary>
    Private Sub BarLargeButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        Try
            If Not Birak("Yinede Başka Kart Açmak İstediğinizden Emin misiniz ...") Then Exit Sub
            ' EskiCari is passed in, so whatever code FrmCarList hands back is loaded through the
            ' same path as navigation.
            Dim frm As New FrmCarList(AddressOf EskiCari)
            frm.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>İlk, Önceki, Sonraki, Son: the customers in code order; past either end the card stays.</summary>
    Private Sub BtnIlk_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnIlk.ItemClick, BtnOnceki.ItemClick, BtnSonraki.ItemClick, BtnSon.ItemClick
        Try
            If Not Birak("Yinede Başka Kart Açmak İstediğinizden Emin misiniz ...") Then Exit Sub
            Dim sql = "select TOP 1 CARKOD from CARKART WITH(NOLOCK) "
            If e.Item Is BtnIlk Then sql &= "ORDER BY CARKOD"
            ' Codes compare in SQL Server string order: with A01, A02 and B01, Previous from A02
            ' gives A01 and Next gives B01.
            If e.Item Is BtnOnceki Then sql &= "WHERE CARKOD<@kod ORDER BY CARKOD DESC"
            If e.Item Is BtnSonraki Then sql &= "WHERE CARKOD>@kod ORDER BY CARKOD"
            If e.Item Is BtnSon Then sql &= "ORDER BY CARKOD DESC"
            Dim dt = Tablo(sql, CARKOD.Text.Trim)
            ' Only the code is fetched here; EskiCari reloads the whole row.
            If dt.Rows.Count > 0 Then EskiCari(dt.Rows(0)(0).ToString)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BtnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BtnKapat.ItemClick
        ' Closing goes through FormClosing, so unsaved edits are asked about here too.
        Me.Close()
    End Sub

    Private Sub FrmCarKart_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancelling keeps the form open when the user declines to drop the edits.
        e.Cancel = Not Birak("Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...")
    End Sub

    ''' <summary>
    ''' Offers the special codes of this field (OZELKOD of module 2, customers, whose item number is
    ''' the field's Tag); the one clicked goes into the field.
    ''' </summary>
    Private Sub CAROZKOD1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles CAROZKOD1.ButtonClick, CAROZKOD2.ButtonClick, CAROZKOD3.ButtonClick, CAROZKOD4.ButtonClick, CAROZKOD5.ButtonClick
        Try
            Dim edit = CType(sender, ButtonEdit)
            ' One menu serves all five fields and is rebuilt on each click, so it always holds the
            ' clicked field's codes.
            OzKodMenu.Items.Clear()
            ' The field's Tag must convert to an integer; otherwise CInt raises and the error is
            ' shown.
            For Each satir As DataRow In Tablo("select OZKODKODU,OZKODACIKLAMA from OZELKOD WITH(NOLOCK) WHERE OZKODMODUL=2 AND OZKODITEMNO=@kod ORDER BY OZKODKODU", CInt(edit.Tag)).Rows
                Dim kod = satir("OZKODKODU").ToString.Trim
                ' Each item captures its own kod. Setting the text raises TextChanged, which marks
                ' the card unsaved.
                OzKodMenu.Items.Add(kod & "   " & satir("OZKODACIKLAMA").ToString.Trim, Nothing, Sub() edit.Text = kod)
            Next
            ' The menu opens just below the field.
            OzKodMenu.Show(edit, 0, edit.Height)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
