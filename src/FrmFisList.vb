' Lists one day's FATFIS records in a grid and opens a chosen record in a detail dialog.
' btnshow_Click queries FATFIS for the date in txtfistar, labels each record type and adds payment
' sums from FATFISTOPLAM. Load runs that query once for the current date, and Isl.grid_oku runs
' after it. Column moves and resizes go to Isl.grid_yaz, and a double-click loads the record's
' header, lines and payment rows into FrmIadeFatura. Every query uses the shared Program.baglan,
' which each handler closes if open, reopens, and closes again when done or on error.
Imports DevExpress.XtraEditors.Controls
Imports ObredexCommon.Obredex.Editors
Imports ObredexHizliSatisLibrary

Public Class FrmFisList
    ''' <summary>
    ''' This instance is used only for grid_oku and grid_yaz; the connection and the type parameters
    ''' are read as shared members of Program.
    ''' </summary>
    Private Isl As New Program

    Private Msg As New Messages(ObredexCommon.Islemler.ApplicationName)

    Private Sub btnshow_Click(sender As Object, e As EventArgs) Handles btnshow.Click
        Try
            ' Collects the four configured type codes; the query below uses the same values to
            ' turn FATFISTIPI into a label in FATFISTIPI2.
            Dim List As New List(Of Integer)
            List.Add(Program.ParamFatFisTip)
            List.Add(Program.ParamFisTip)
            List.Add(Program.ParamIadeFatFisTip)
            List.Add(Program.ParamHediyeFisTip)
            Dim tipSarti As String = ""
            ' The list always holds four entries, so none of these branches match and tipSarti
            ' stays empty. Every type for the day is then listed.
            If List.Count = 0 Then
                Msg.Mesaj("Lütfen Seçim Yapınız ...", True)
                Return
            ElseIf List.Count = 1 Then
                tipSarti = "And FATFISTIPI=" & List(0).ToString & ""
            ElseIf List.Count = 2 Then
                tipSarti = "And (FATFISTIPI=" & List(0).ToString & " Or  FATFISTIPI=" & List(1).ToString & ")"
            ElseIf List.Count = 3 Then
                tipSarti = "And FATFISTIPI=FATFISTIPI"
            End If

            ' Opening a connection that is already open throws, so any connection left open is
            ' closed first.
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Program.baglan
            ' The inner query sums FTTUTAR per FTISLTIP into ACIK, ARA, BANKA and CEK, and ISNULL
            ' gives 0 when a record has no such rows. NAKIT is the total minus ACIK, BANKA and
            ' CEK, floored at 0: a total of 100 with ACIK 30 and BANKA 50 gives 20, while BANKA 80
            ' would give -10 and so 0. PARAUSTU uses the same difference without the floor, so ARA
            ' 100 against a difference of 80 gives 20. TRN is 1 whenever FATFISTRNREFNO is not
            ' zero.
            cmd.CommandText = "Select *," & vbNewLine &
                "case when FATFISGENTOPLAM-(ACIK+BANKA+CEK)<0 then 0 else FATFISGENTOPLAM-(ACIK+BANKA+CEK) end As NAKIT,CAST(case when FATFISTRNREFNO=0 THEN 0 ELSE 1 END AS BIT) TRN," & vbNewLine &
                "ARA-(FATFISGENTOPLAM-(ACIK+BANKA+CEK)) PARAUSTU FROM (" & vbNewLine &
                "select *,case FATFISTIPI when '" & Program.ParamIadeFatFisTip & "' then 'İade'" & vbNewLine &
                "when '" & Program.ParamFatFisTip & "' then 'Fatura'" & vbNewLine &
                "when '" & Program.ParamFisTip & "' then 'Fiş' " & vbNewLine &
                "when '" & Program.ParamHediyeFisTip & "' then 'Bilgi Fişi' " & vbNewLine &
                "ELSE 'Diğer' end as FATFISTIPI2," & vbNewLine &
                "ISNULL((SELECT SUM(FTTUTAR) FROM FATFISTOPLAM WHERE FTREFNO=FATFISREFNO AND FTISLTIP=1),0) AS ACIK," & vbNewLine &
                "ISNULL((SELECT SUM(FTTUTAR) FROM FATFISTOPLAM WHERE FTREFNO=FATFISREFNO AND FTISLTIP=2),0) AS ARA," & vbNewLine &
                "ISNULL((SELECT SUM(FTTUTAR) FROM FATFISTOPLAM WHERE FTREFNO=FATFISREFNO AND FTISLTIP=6),0) AS BANKA," & vbNewLine &
                "ISNULL((SELECT SUM(FTTUTAR) FROM FATFISTOPLAM WHERE FTREFNO=FATFISREFNO AND FTISLTIP=4),0) AS CEK" & vbNewLine &
                "from FATFIS WHERE FATFISTAR=@fistar " & tipSarti & ")SS"
            ' The date is passed as an eight-digit yyyyMMdd string and compared with FATFISTAR in
            ' that form.
            cmd.Parameters.AddWithValue("@fistar", CDate(txtfistar.EditValue).ToString("yyyyMMdd"))
            Dim adaptr As New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            adaptr.Fill(dt)
            ' The connection is closed before binding, so it is not held open while the grid shows
            ' the table.
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            GridControl1.DataSource = dt
        Catch ex As Exception
            ' The error is shown to the user and the connection is closed.
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    Private Sub FrmFisList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Sets the filter to the current moment and calls the query handler directly, so the
            ' grid is filled before Isl.grid_oku runs on GridView1; any exception here is dropped
            ' without a message.
            txtfistar.EditValue = Now
            btnshow_Click(sender, e)
            Isl.grid_oku(Name, GridView1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_ColumnPositionChanged(sender As Object, e As EventArgs) Handles GridView1.ColumnPositionChanged
        Try
            ' Moving a column, and resizing one below, both hand the form name and the view to
            ' Isl.grid_yaz; exceptions are dropped silently.
            Isl.grid_yaz(Name, sender)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridView1_ColumnWidthChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.ColumnEventArgs) Handles GridView1.ColumnWidthChanged
        Try
            Isl.grid_yaz(Name, sender)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Negative row handles are not data rows, so only a focused record opens the dialog.
            If GridView1.FocusedRowHandle >= 0 Then 'ekranda kullanıcı bir satıra tıkladıysa

                Dim trn As Boolean = GridView1.GetFocusedRowCellValue("TRN").ToString
                Dim refno As Integer = GridView1.GetFocusedRowCellValue("FATFISREFNO")


                ' The Using block disposes the dialog once ShowDialog returns or an exception
                ' leaves the block.
                Using detayForm As New FrmIadeFatura
                    'tarih
                    detayForm.txtfistar.EditValue = CDate(GridView1.GetFocusedRowCellValue("FATFISTAR").ToString)
                    detayForm.txtevrakno1.Text = GridView1.GetFocusedRowCellValue("FATFISSAAT").ToString

                    If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                    Program.baglan.Open()

                    Dim cmd As New SqlClient.SqlCommand
                    cmd.Connection = Program.baglan
                    'ana tablo bilgileri
                    cmd.CommandText = "select  * from FATFIS WITH(NOLOCK) WHERE FATFISREFNO=@refno"
                    ' The @refno parameter stays on cmd, so the two later queries reuse it and
                    ' only CommandText changes.
                    cmd.Parameters.AddWithValue("@refno", CStr(refno))
                    Dim dtfis As New DataTable
                    Dim adaptr As New SqlClient.SqlDataAdapter(cmd)
                    adaptr.Fill(dtfis)
                    detayForm.dtfis = dtfis
                    ' When there is no header row, nothing else is loaded and a message is shown
                    ' instead.
                    If dtfis.Rows.Count > 0 Then


                        detayForm.txtGenelTop.EditValue = CDec(dtfis(0)("FATFISGENTOPLAM").ToString.Trim)
                        detayForm.txtCarKod.Text = dtfis(0)("FATFISCARKOD").ToString.Trim
                        detayForm.txtbaslik.Text = dtfis(0)("FATFISCARUNVAN").ToString.Trim
                        detayForm.CarUnvan = dtfis(0)("FATFISCARUNVAN").ToString.Trim
                        '***
                        'detay tablo bilgileri
                        cmd.CommandText = "SELECT * FROM FATHAR WITH(NOLOCK) WHERE FATHARREFNO=@refno ORDER BY FATHARSIRANO"
                        adaptr.SelectCommand = cmd
                        Dim dt As New DataTable
                        adaptr.Fill(dt)
                        detayForm.GridControl2.DataSource = dt
                        'odeme kısmı
                        cmd.CommandText = "SELECT * FROM FATFISTOPLAM WHERE FTREFNO=@refno"
                        adaptr.SelectCommand = cmd
                        Dim dtToplam As New DataTable
                        adaptr.Fill(dtToplam)
                        detayForm.GridControl3.DataSource = dtToplam

                        '*** form aktarımları bitti
                        If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()

                        detayForm.txtIadeRefNo.Text = ""
                        detayForm.txtRefNo.Text = CStr(refno)

                        detayForm.XtraTabControl1.SelectedTabPage = detayForm.tabdetay
                        ' Opens on the tabdetay page and blocks until the dialog is closed.
                        detayForm.ShowDialog()
                    Else
                        If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
                        Msg.Mesaj("İade Fişi Bulunamadı" & vbNewLine & "Muhasebe İle Görüşünüz ...", True)
                    End If
                End Using

            End If

        Catch ex As Exception
            ' Uses the same close-then-report handling as btnshow_Click.
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub
End Class
