' Collects the payments for a sale handed over from FrmHizliSatis. The constructor copies the sale
' total and customer figures, checks the credit limit, and turns the sale lines into a JSON list
' of fiscal items kept in JsonStr. The cashier enters an amount in txttutar with the keypad or
' banknote buttons, picks a tab (cash, card, open account, gift voucher) and adds it as a row of
' dt, the grid's source. After each row change OdenenToplam runs, then txtParaUstu (paid minus
' total) is read to prefill what is still owed. A blocked sale leaves JsonStr empty, and Load then
' closes the form.
Imports System.Data.SqlClient
Imports System.ServiceModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexHizliSatisLibrary
Imports DevExpress.Data
Imports System.ServiceModel.Description
Imports System.ServiceModel.Channels
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon
Imports System.Data
Imports ObredexCommon.Obredex.CarEngine
Imports ObredexCommon.Obredex.RemoteSoap
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen
Imports System.CodeDom
Imports DevExpress.Utils.DirectXPaint.Svg

Partial Public Class FrmTahsilatGiris
    Inherits DevExpress.XtraEditors.XtraForm

    Dim isl As Program = New Program
    Friend cariunvandr As SqlDataReader
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Payment rows shown in GridControl1. Rows.Add relies on the column order FTISLTIP, FTTUTAR,
    ''' FTISLKOD, FTKARTACIK, FTKARTKOD, and the columns are created only in the constructor, for a
    ''' sale whose txtid is empty or 0.
    ''' </summary>
    Private dt As DataTable = New DataTable
    ''' <summary>
    ''' Stays empty when the credit limit blocks the sale; Load tests this to close the form.
    ''' </summary>
    Dim JsonStr As String = ""
    ''' <summary>
    ''' Set once a cash row is added.
    ''' </summary>
    Dim CekmeceAc As Boolean = False
    Dim baglan As New SqlConnection(Program.baglan.ConnectionString)
    ''' <summary>
    ''' Count and summed FATHARTUTAR of sale lines whose VAT rate matches none of the listed rates;
    ''' both are filled while the JSON is built.
    ''' </summary>
    Dim KdvSifirSay As Integer = 0
    Dim KdvSifirTutar As Decimal = 0
    Dim HediyeCekiVarFlag As Boolean = False
    ''' <summary>
    ''' True right after a banknote button, so the next banknote adds to the amount; digit keys, tab
    ''' changes, Kalan filling and adding a payment set it back to False.
    ''' </summary>
    Dim topla As Boolean = False
    ''' <summary>
    ''' Only Fatura is tested here, where it hides the voucher tab.
    ''' </summary>
    Enum SatisTipi
        EFatura = 0
        Fatura = 1
        BEFatura = 2
        FaturasizFatura = 3
        EArşiv = 4
        Fis = 5
    End Enum
    Public Sub New(ByVal f As FrmHizliSatis, ByVal ftip As SatisTipi)

        InitializeComponent()
        frm = f
        tip = ftip
        Me.SecIslemTip.DataSource = Program.ParamTblIslemtip
        Me.SecIslemTip.ValueMember = "ISLEMNO"
        Me.SecIslemTip.DisplayMember = "ISLEMKOD"
        Me.txtMalTop.EditValue = f.txtGenelTop.EditValue
        Me.txttutar.Text = CDec(f.txtGenelTop.EditValue).ToString("n2")
        ' Only a sale without an id gets the default cash and POS accounts and the payment table
        ' columns.
        If frm.txtid.Text.Trim = "" Or frm.txtid.Text.Trim = "0" Then

            Me.txtkaskod.Text = Program.ParamKasKod
            Me.txtkasadi.Text = Program.ParamKasAdi
            Me.txtkaskartkod.Text = Program.ParamKasKartKod
            Me.txtBanKod.Text = Program.ParamPosKod
            Me.txtBanAciklama.Text = Program.ParamPosAdi
            Me.txtPosKartKod.Text = Program.ParamPosKartKod
            dt.Columns.Add("FTISLTIP", GetType(Integer))
            dt.Columns.Add("FTTUTAR", GetType(Decimal))
            dt.Columns.Add("FTISLKOD", GetType(String))
            dt.Columns.Add("FTKARTACIK", GetType(String))
            dt.Columns.Add("FTKARTKOD", GetType(String))
            Me.GridControl1.DataSource = dt


        End If
        Me.txtcarkod.Text = frm.txtcarkod.Text.Trim
        Me.txtcarunvan.Text = frm.txtcarunvan.Text.Trim
        Me.txtbakiye.EditValue = CDec(frm.txtbakiye.EditValue)
        Me.txtlimit.EditValue = CDec(frm.txtKrediLimit.EditValue)
        ' Example: limit 1000, balance 700 and total 400 give -100, so the check below stops the
        ' sale; a limit of 0 skips the check.
        Me.txtkalanlimit.EditValue = (CDec(Me.txtlimit.EditValue) - CDec(Me.txtbakiye.EditValue)) - CDec(f.txtGenelTop.EditValue)
        If (CDec(Me.txtlimit.EditValue) <> 0 And CDec(Me.txtkalanlimit.EditValue) < 0) Then
            Msg.Mesaj("Kredi Limiti Aşıldı Lütfen Ödeme Alınız ...", True)
            ' The constructor ends early, so the fiscal item JSON and the tab setup below never run
            ' for a blocked sale; a form not shown yet can't close, so Load closes it (JsonStr empty).
            Exit Sub
        End If
        ' The items are written as JSON text by hand, one object per sale line, with the Id field
        ' fixed at 1 and Adj left null.
        JsonStr = "{""FiscalItems"":[" & vbCrLf

        For i As Integer = 0 To frm.dt.Rows.Count - 1
            Dim ikod As String = frm.dt(i)("FATHARSTKKOD").ToString.Trim
            Dim inam As String = FixTurkishUpperCase(frm.dt(i)("FATHARSTKCINS").ToString.Trim)
            ' Numbers are formatted with the current culture and any comma is swapped for a dot,
            ' so a quantity of 2,5 becomes 2.500 in the JSON.
            Dim imik As String = Replace(CDec(frm.dt(i)("FATHARMIKTAR").ToString).ToString("f3"), ",", ".")
            Dim ifiyat As String = Replace(CDec(frm.dt(i)("FATHARFIYAT").ToString.Trim).ToString("f2"), ",", ".")

            Dim kdvtip As Integer = 1
            Dim kdvyuz As Decimal = CDec(frm.dt(i)("FATHARKDVYUZ").ToString)
            ' The VAT rate, converted to an integer, picks the department: 20 gives 6, 10 gives 5,
            ' 18 gives 4, 8 gives 3, 1 gives 2, and any other rate gives 1 and is counted as
            ' zero-rate.
            Select Case Convert.ToInt32(kdvyuz)
                Case 20
                    kdvtip = 6
                Case 10
                    kdvtip = 5
                Case 18
                    kdvtip = 4
                Case 8
                    kdvtip = 3
                Case 1
                    kdvtip = 2
                Case Else
                    kdvtip = 1
                    KdvSifirSay += 1
                    KdvSifirTutar += CDec(frm.dt(i)("FATHARTUTAR").ToString)
            End Select
            ' Lines with no stock code are left out. A comma goes before every item but the first,
            ' which is detected by the text still ending with the opening bracket.
            If ikod <> "" Then
                JsonStr &= If(JsonStr.EndsWith("[" & vbCrLf), "", "," & vbCrLf)
                JsonStr &= "{""Id"":1," & vbCrLf & """Quantity"":" & imik & "," & vbCrLf
                JsonStr &= """Price"":" & ifiyat & "," & vbCrLf
                ' Backslashes are escaped before quotes so the quote escapes are not doubled, and
                ' the name stays a valid JSON string.
                JsonStr &= """Name"":" & """" & FixTurkishUpperCase(inam).Replace("\", "\\").Replace("""", "\""") & """," & vbCrLf
                JsonStr &= """DeptId"":" & kdvtip & "," & vbCrLf & """Status"":1," & vbCrLf & """Adj"":null}"
            End If
        Next
        JsonStr &= "] }"
        ' The open-account tab shows only when open accounts are enabled and the customer is not
        ' the default one, and it is then selected; otherwise the voucher tab follows its
        ' parameter.
        If Program.ParamAcikHesCalFlag Then
            If Program.ParamCarKod = txtcarkod.Text.Trim Then
                tabacikhesap.PageVisible = False
                TabCek.PageVisible = Program.ParamHediyeCekCalFlag
            Else
                tabacikhesap.PageVisible = True
                TabCek.PageVisible = False
                XtraTabControl1.SelectedTabPage = tabacikhesap
            End If
        Else
            tabacikhesap.PageVisible = False
            TabCek.PageVisible = Program.ParamHediyeCekCalFlag
        End If
        ' Fatura sales never show the voucher tab, whatever the branches above chose.
        If tip = SatisTipi.Fatura Then
            TabCek.PageVisible = False
        End If
    End Sub
    Private Sub SimpleButton13_Click(sender As Object, e As EventArgs) Handles SimpleButton13.Click
        Try
            ' Backspace drops the last character; on an empty box Substring throws and the catch
            ' leaves the box as it is.
            Me.txttutar.Text = txttutar.Text.Trim.Substring(0, txttutar.Text.Trim.Length - 1)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click, SimpleButton4.Click, SimpleButton7.Click, SimpleButton8.Click, SimpleButton2.Click, SimpleButton5.Click, SimpleButton9.Click, SimpleButton6.Click, SimpleButton3.Click, SimpleButton1.Click
        Try
            ' Digit keys append the button's text, so after a banknote the digit goes after the
            ' formatted amount.
            Me.txttutar.Text = txttutar.Text.Trim & TryCast(sender, DevExpress.XtraEditors.SimpleButton).Text.Trim
            topla = False

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton14_Click(sender As Object, e As EventArgs) Handles SimpleButton14.Click
        Try
            Me.txttutar.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        Try
            If Me.txttutar.Text.Trim.Length = 0 Then
                Return
            End If
            ' Counts the commas; one is added only when there is none, so the amount keeps a
            ' single decimal separator.
            Dim sayi As Integer = txttutar.Text.Trim.Split(","c).Count - 1

            If sayi = 0 Then
                Me.txttutar.Text = Me.txttutar.Text.Trim & ","
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtMalTop_TextChanged(sender As Object, e As EventArgs) Handles txtMalTop.TextChanged, txtOdenenTutar.TextChanged
        Try
            ' Example: total 150 and paid 200 give 50 change; paid 100 gives -50, the amount still
            ' owed.
            Me.txtParaUstu.EditValue = CDec(Me.txtOdenenTutar.EditValue) - CDec(Me.txtMalTop.EditValue)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtParaUstu_TextChanged(sender As Object, e As EventArgs) Handles txtParaUstu.TextChanged
        Try
            ' An info receipt allows only the open-account tab and disables the keypad, whatever
            ' the balance.
            If frm.txtOzKod2.Text.Trim = "BİLGİ FİŞİ" Then
                txtParaUstu.BackColor = Color.Green
                Me.txtParaUstu.ForeColor = Color.White
                Me.LayoutControlItem23.Text = "Para Üstü"
                Me.tabacikhesap.PageEnabled = True
                Me.TabKasa.PageEnabled = False
                TabBanka.PageEnabled = False
                TabCek.PageEnabled = False
                Me.LayoutNumlockGroup.Enabled = False
                Me.LayoutControlItem23.AppearanceItemCaption.BackColor = Me.txtParaUstu.BackColor
                Me.LayoutControlItem23.AppearanceItemCaption.ForeColor = Me.txtParaUstu.ForeColor
                Exit Sub
            End If

            ' A negative value means money is still owed, so every payment tab is enabled and the
            ' caption reads as the remaining amount.
            If CDec(Me.txtParaUstu.EditValue) < 0 Then
                txtParaUstu.BackColor = Color.Red
                Me.txtParaUstu.ForeColor = Color.White
                Me.LayoutControlItem23.Text = "Kalan Tutar"
                Me.tabacikhesap.PageEnabled = True
                Me.TabBanka.PageEnabled = True
                Me.TabKasa.PageEnabled = True
                Me.TabCek.PageEnabled = True
            Else
                txtParaUstu.BackColor = Color.Green
                Me.txtParaUstu.ForeColor = Color.White
                Me.LayoutControlItem23.Text = "Para Üstü"
                Me.tabacikhesap.PageEnabled = False
                Me.TabBanka.PageEnabled = False
                Me.TabCek.PageEnabled = False
            End If
            Me.LayoutControlItem23.AppearanceItemCaption.BackColor = Me.txtParaUstu.BackColor
            Me.LayoutControlItem23.AppearanceItemCaption.ForeColor = Me.txtParaUstu.ForeColor
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton15_Click(sender As Object, e As EventArgs) Handles SimpleButton15.Click, SimpleButton22.Click
        Try
            ' An empty or zero amount adds nothing; text that is not a number throws and is shown
            ' by the catch.
            If Me.txttutar.Text.Trim = "" Then
                Return
            End If
            If CDec(Me.txttutar.Text.Trim) = 0 Then
                Exit Sub
            End If
            ' The selected tab decides the type code in FTISLTIP: 2 cash, 6 card, 1 open account,
            ' 4 voucher. Cash and card rows are added only when their account code is filled.
            Select Case XtraTabControl1.SelectedTabPage.Name
                Case "TabKasa"
                    If txtkaskod.Text.Trim <> "" Then
                        Me.dt.Rows.Add(2, CDec(Me.txttutar.Text.Trim), Me.txtkaskartkod.Text.Trim, Me.txtkasadi.Text.Trim, Me.txtkaskod.Text.Trim)
                        CekmeceAc = True
                    End If
                Case "TabBanka"
                    If Me.txtBanKod.Text.Trim <> "" Then
                        Me.dt.Rows.Add(6, CDec(Me.txttutar.Text.Trim), Me.txtPosKartKod.Text.Trim, Me.txtBanAciklama.Text.Trim, Me.txtBanKod.Text.Trim)
                    End If
                Case "tabacikhesap"

                    Me.dt.Rows.Add(1, CDec(Me.txttutar.Text.Trim), Me.frm.txtcarkod.Text.Trim, Me.frm.txtcarunvan.Text.Trim, Me.frm.txtcarkod.Text.Trim)
                Case "TabCek"
                    ' A voucher checked on the voucher tab pays its whole amount, once.
                    If CekNo <> "" Then
                        Me.dt.Rows.Add(4, CekTutar, "CEK", "HEDİYE ÇEKİ " & CekNo, CekNo)
                        CekNo = ""
                        pnlCekButtons.Visible = False
                    End If
            End Select
            topla = False
            OdenenToplam()
            ' Example: total 150 with 100 cash added leaves -50, so 50.00 is put back in the box
            ' for the next payment.
            If CDec(Me.txtParaUstu.EditValue) < 0 Then
                Me.txttutar.Text = (CDec(Me.txtParaUstu.EditValue) * -1).ToString("n2")
            Else
                Me.txttutar.Text = ""
            End If


        Catch ex As Exception
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub
    Private Sub SimpleButton17_Click(sender As Object, e As EventArgs) Handles btnyukari.Click, btnasagi.Click, btnsil.Click
        Try
            ' Delete removes the focused row and totals again; up and down only move the focus.
            ' Either way the remaining amount is then put back in the box.
            Dim focused As Integer = Me.GridView1.FocusedRowHandle
            Select Case CType(sender, SimpleButton).Name
                Case "btnsil"
                    Me.GridView1.DeleteRow(focused)
                    OdenenToplam()
                Case "btnyukari"
                    Me.GridView1.FocusedRowHandle = focused - 1
                Case "btnasagi"
                    Me.GridView1.FocusedRowHandle = focused + 1
            End Select
            Try

                If CDec(Me.txtParaUstu.EditValue) < 0 Then
                    Me.txttutar.EditValue = Math.Round(CDec(Me.txtParaUstu.EditValue) * -1, 2).ToString("n2")
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmTahsilatGiris_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The constructor stops before the receipt items when the credit limit is exceeded: that
        ' sale is not taken.
        If JsonStr = "" Then
            Close()
            Return
        End If
        ' Totals are computed once at start so the change box and tab states match the rows
        ' already in dt.
        OdenenToplam()
        txttutar.Select()
    End Sub

    ''' <summary>Banknote buttons: the note's value is the amount; notes pressed one after another add up.</summary>
    Private Sub Banknot_Click(sender As Object, e As EventArgs) Handles SimpleButton12.Click, SimpleButton16.Click, SimpleButton17.Click, SimpleButton18.Click, SimpleButton19.Click, SimpleButton20.Click
        Try
            ' The banknote's caption is its value. Example: pressing 50 and then 20 gives 70.00,
            ' while a digit key in between starts a new sum.
            Dim deger As Decimal = CDec(CType(sender, SimpleButton).Text.Trim)
            If topla And txttutar.Text.Trim <> "" Then deger += CDec(txttutar.Text.Trim)
            txttutar.Text = deger.ToString("n2")
            topla = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>F2 "nAKİT" takes the amount as cash, F3 "bANKA" by card.</summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick, BarButtonItem2.ItemClick
        ' When this changes the tab, SelectedPageChanged runs KalaniDoldur first and the box then
        ' holds the remaining amount; if the tab is already selected, the typed amount is added.
        XtraTabControl1.SelectedTabPage = If(e.Item Is BarButtonItem1, TabKasa, TabBanka)
        SimpleButton15_Click(sender, e)
    End Sub

    ''' <summary>Puts the amount still owed in the amount box (on the voucher tab, the checked voucher's amount).</summary>
    Private Sub KalaniDoldur(sender As Object, e As EventArgs) Handles XtraTabControl1.SelectedPageChanged, txtParaUstu.Click
        Try
            ' On the voucher tab a checked voucher wins over the remaining amount; with nothing
            ' owed and no voucher, the box is left unchanged.
            If XtraTabControl1.SelectedTabPage Is TabCek And CekNo <> "" Then
                txttutar.Text = CekTutar.ToString("n2")
            ElseIf CDec(txtParaUstu.EditValue) < 0 Then
                txttutar.Text = (CDec(txtParaUstu.EditValue) * -1).ToString("n2")
            End If
            topla = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>"İptal": nothing went to the register or the database yet; the payments go with the form.</summary>
    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        Close()
    End Sub

End Class
