' Looks up an invoice header by document number and date, shows its lines and totals, and keeps a
' local table of return lines whose totals are recalculated on every row change. The constructor
' either arranges for the form to close when no return receipt type is configured, or builds the
' return-line table and binds it to the first grid. btnshow reads FATFIS, then FATHAR and
' FATFISTOPLAM by the found reference number over the shared connection, which it opens and closes
' itself. The back button resets all of this, and the digit buttons build up the barcode text.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Web.belviraWS

Partial Public Class FrmIadeFatura
    Inherits DevExpress.XtraEditors.XtraForm

    Private isl As New ObredexHizliSatisLibrary.Program

    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Return lines edited on the form. It is bound to GridControl1, and its RowChanged event
    ''' drives AltToplam.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' Header rows from the last lookup. btnshow refills it, and only its first row is used.
    ''' </summary>
    Friend dtfis As New DataTable

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If ObredexHizliSatisLibrary.Program.ParamIadeFatFisTip = 0 Then
            Msg.Mesaj("İade Fiş Tipi Tanımlanmamış." + vbNewLine +
            "Lütfen Genel Tanımlardan Fiş Tipi Belirtiniz ...", True)
            ' The message is shown during construction. Closing is deferred to Shown so the form
            ' closes as soon as it first appears.
            AddHandler Me.Shown, Sub(s As Object, a As EventArgs) Me.Close()
        Else
            XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.True
            txtfistar.EditValue = Now
            ' AltToplam reads FATHARKDVYUZ and FATHARTUTAR by these names, so renaming a column
            ' breaks the totals.
            dt.Columns.Add("FATHARSTKKOD", GetType(String))
            dt.Columns.Add("FATHARSTKCINS", GetType(String))
            dt.Columns.Add("FATHARBARKOD", GetType(String))
            dt.Columns.Add("FATHARSTKBRM", GetType(String))
            dt.Columns.Add("FATHARMIKTAR", GetType(Decimal))
            dt.Columns.Add("FATHARTUTAR", GetType(Decimal))
            dt.Columns.Add("FATHARFIYAT", GetType(Decimal))
            dt.Columns.Add("FATHARKDVYUZ", GetType(Decimal))
            dt.Columns.Add("FATHARFIYTIP", GetType(String))
            GridControl1.DataSource = dt
            txtfistar.Focus()

            ' The handler is attached only in the configured branch, so totals are recalculated
            ' only there.
            AddHandler dt.RowChanged, AddressOf AltToplam
        End If

    End Sub

    ''' <summary>
    ''' Treats each FATHARTUTAR as a VAT-inclusive amount. For example, an amount of 118 at rate 18
    ''' gives a divisor of 1.18, a net of 100 and VAT of 18. The grand total is 118 and the goods
    ''' total is 100. Any exception, such as an empty cell failing CDec, is swallowed and the
    ''' previous totals stay on screen.
    ''' </summary>
    Private Sub AltToplam(ByVal sender As Object, ByVal e As DataRowChangeEventArgs)
        Try
            ' Malzeme Grubu Kdv Toplamları Durum Gösterge
            Dim aux = 0D
            Dim xkdv = 0D
            Dim kdv As Decimal

            For aa As Integer = 0 To dt.Rows.Count - 1
                ' A rate of 0 gives a divisor of 1, so the line adds no VAT.
                kdv = (CDec(dt(aa)("FATHARKDVYUZ").ToString.Trim) / 100) + 1
                xkdv = xkdv + (CDec(dt(aa)("FATHARTUTAR").ToString.Trim) - (CDec(dt(aa)("FATHARTUTAR").ToString.Trim) / kdv))
                ' Each amount is rounded to 2 decimals for the grand total, but the VAT sum uses
                ' unrounded amounts.
                aux = aux + Math.Round(CDec(dt(aa)("FATHARTUTAR").ToString.Trim), 2)
            Next
            txtGenelTop2.EditValue = aux
            txtMalTop.EditValue = aux - xkdv
            txtKdvTop.EditValue = xkdv
            txtneden.Text = ""
            ' The delete button is enabled only while at least one return line exists.
            If dt.Rows.Count = 0 Then
                btnsil.Enabled = False
            Else
                btnsil.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmIadeFatura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The detail tab title uses CarUnvan, which btnshow sets from the found header.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try
            Dim ssec As String = XtraTabControl1.SelectedTabPage.Name
            Select Case ssec
                Case "tabinfo"
                    txtGenelTop.Visible = False
                    btngeri.Enabled = False
                    LabelControl3.Visible = False
                    txtbaslik.Text = "İade Belge Bilgileri Girişi"
                Case "tabdetay"
                    txtGenelTop.Visible = True
                    LabelControl3.Visible = True
                    btngeri.Enabled = True
                    txtbaslik.Text = CarUnvan
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btngeri_Click(sender As Object, e As EventArgs) Handles btngeri.Click
        Try
            ' A page named "XtraTabPage1" moves forward to the detail tab. Any other page returns
            ' to the info tab and discards the entered lines and totals.
            If XtraTabControl1.SelectedTabPage.Name = "XtraTabPage1" Then
                XtraTabControl1.SelectedTabPage = tabdetay
            Else
                XtraTabControl1.SelectedTabPage = tabinfo
                txtGenelTop.EditValue = 0D
                yenikalem(True)
                ' Rows are cleared after yenikalem, and AcceptChanges leaves the table with no
                ' pending changes.
                dt.Rows.Clear()
                dt.AcceptChanges()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the item-entry fields. When Toplamlar is True it also zeroes the totals, clears the
    ''' customer code and reference number, and sets the title to fixed text.
    ''' </summary>
    Sub yenikalem(ByVal Toplamlar As Boolean)
        txtStkKod.Text = ""
        txtStkCins.Text = ""
        txtMiktar.EditValue = 0D
        txtMiktar.Properties.MaxValue = 0D
        txtKdvYuz.EditValue = 0D
        If Toplamlar Then
            txtKdvTop.EditValue = 0D
            txtGenelTop2.EditValue = 0D
            txtMalTop.EditValue = 0D
            txtCarKod.Text = ""
            txtbaslik.Text = "Demo Mağaza"
            txtRefNo.Text = ""
        End If
        txtFiyat.EditValue = 0D
        txtBirim.Text = ""
        txtBarKod2.Text = ""
        txtbarkod.Text = ""
        txtTutar.EditValue = 0D
    End Sub

    ''' <summary>
    ''' One handler serves all ten keypad buttons. Each press appends the button's caption to the
    ''' trimmed barcode.
    ''' </summary>
    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click, SimpleButton10.Click, SimpleButton2.Click, SimpleButton3.Click, SimpleButton4.Click, SimpleButton5.Click, SimpleButton6.Click, SimpleButton7.Click, SimpleButton8.Click, SimpleButton9.Click
        Try
            txtbarkod.Text = txtbarkod.Text.Trim + TryCast(sender, SimpleButton).Text.Trim
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton14_Click(sender As Object, e As EventArgs) Handles SimpleButton14.Click
        Try
            txtbarkod.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton13_Click(sender As Object, e As EventArgs) Handles SimpleButton13.Click
        Try
            ' On an empty barcode, Substring gets a length of -1 and throws. The exception is
            ' swallowed, so the press does nothing.
            txtbarkod.Text = txtbarkod.Text.Trim.Substring(0, txtbarkod.Text.Trim.Length - 1)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The date and document number must both be filled before any database work.
    ''' </summary>
    Private Sub btnshow_Click(sender As Object, e As EventArgs) Handles btnshow.Click
        Try
            If IsNothing(txtfistar.EditValue) Then
                Msg.Mesaj("Lütfen Tarih Girişi Yapınız ...", True)
                Exit Sub
            End If
            If txtevrakno1.Text = "" Then
                Msg.Mesaj("Lütfen Belge No Giriniz ...", True)
                Exit Sub
            End If
            ' The detail tab is shown before the lookup; the info tab is selected again when no
            ' receipt is found or the lookup fails.
            XtraTabControl1.SelectedTabPage = tabdetay
            ' The shared connection is closed if already open and then reopened, so the queries
            ' start on a freshly opened connection.
            If ObredexHizliSatisLibrary.Program.baglan.State = ConnectionState.Open Then ObredexHizliSatisLibrary.Program.baglan.Close()
            ObredexHizliSatisLibrary.Program.baglan.Open()

            Dim sqlk3 As New SqlCommand
            sqlk3.Connection = ObredexHizliSatisLibrary.Program.baglan
            ' The date is compared after casting to date, so a header from any time that day
            ' matches the entered day.
            sqlk3.CommandText = "select  * from FATFIS WITH(NOLOCK) WHERE FATFISSAAT=@evrakno and cast(FATFISTAR as date)=@fistar"
            sqlk3.Parameters.AddWithValue("@evrakno", txtevrakno1.Text.Trim)
            sqlk3.Parameters.Add("@fistar", SqlDbType.Date).Value = CDate(txtfistar.EditValue).Date
            ' Clearing first keeps rows from an earlier lookup out of dtfis.
            dtfis.Clear()
            Dim Satirda3 As SqlDataAdapter = New SqlDataAdapter(sqlk3)
            Satirda3.Fill(dtfis)
            If dtfis.Rows.Count > 0 Then
                txtGenelTop.EditValue = CDec(dtfis(0)("FATFISGENTOPLAM").ToString.Trim)
                txtCarKod.Text = dtfis(0)("FATFISCARKOD").ToString.Trim
                txtbaslik.Text = dtfis(0)("FATFISCARUNVAN").ToString.Trim
                CarUnvan = dtfis(0)("FATFISCARUNVAN").ToString.Trim

                ' The command is reused. Its parameters are cleared and @refno is added, and that
                ' same parameter also serves the FATFISTOPLAM query below.
                sqlk3.Parameters.Clear()
                sqlk3.CommandText = "SELECT * FROM FATHAR WITH(NOLOCK) WHERE FATHARREFNO=@refno ORDER BY FATHARSIRANO"
                sqlk3.Parameters.AddWithValue("@refno", dtfis(0)("FATFISREFNO").ToString.Trim)
                Satirda3.SelectCommand = sqlk3
                Dim dtWH As New DataTable
                Satirda3.Fill(dtWH)
                ' Lines of the found document go to GridControl2 and its totals to GridControl3.
                GridControl2.DataSource = dtWH

                sqlk3.CommandText = "SELECT * FROM FATFISTOPLAM WHERE FTREFNO=@refno"
                Satirda3.SelectCommand = sqlk3
                Dim dtWH2 As New DataTable
                Satirda3.Fill(dtWH2)
                GridControl3.DataSource = dtWH2
                txtRefNo.Text = dtfis(0)("FATFISREFNO").ToString.Trim

                ' The connection is closed once all three queries have filled their tables.
                If ObredexHizliSatisLibrary.Program.baglan.State = ConnectionState.Open Then ObredexHizliSatisLibrary.Program.baglan.Close()
                txtIadeRefNo.Text = ""
            Else
                ' When nothing is found, the grids, total and customer data are cleared and the
                ' info tab is selected again.
                If ObredexHizliSatisLibrary.Program.baglan.State = ConnectionState.Open Then ObredexHizliSatisLibrary.Program.baglan.Close()
                GridControl2.DataSource = Nothing
                GridControl3.DataSource = Nothing
                txtGenelTop.EditValue = 0D
                txtCarKod.Text = ""
                CarUnvan = ""
                XtraTabControl1.SelectedTabPage = tabinfo
                Msg.Mesaj("İade Fişi Bulunamadı" + vbNewLine +
                    "Muhasebe İle Görüşünüz ...", True)
                Exit Sub
            End If
        Catch ex As Exception
            ' On any failure the connection is closed, the info tab is shown again and the
            ' exception message is displayed.
            If ObredexHizliSatisLibrary.Program.baglan.State = ConnectionState.Open Then ObredexHizliSatisLibrary.Program.baglan.Close()
            XtraTabControl1.SelectedTabPage = tabinfo
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

End Class
