''' <summary>
''' General definitions: the current user's TANIM row (default customer, price number, payment
''' codes, fiş types, series), saved back and reloaded into Program's parameters. The cash
''' register card is picked through FrmKasaList into txtKasKod.
''' </summary>
Public Class FrmTanimlar
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' dt holds the current user's TANIM row from Shown until it is saved. btnKaydet writes back
    ''' only its first row.
    ''' </summary>
    Dim dt As New DataTable

    Private Sub FrmTanimlar_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim cmd As New SqlCommand("select * from TANIM WITH(NOLOCK) WHERE TANKULKOD=@KULKOD", Program.baglan)
        cmd.Parameters.AddWithValue("@KULKOD", If(Program.KULKOD, ""))
        Dim sadp As New SqlDataAdapter(cmd)
        sadp.Fill(dt)
        GridControl1.DataSource = dt
        GridView1.BestFitColumns()
        ' When the user has no TANIM row, the field stays empty and btnKaydet returns without
        ' saving.
        If dt.Rows.Count > 0 Then txtKasKod.Text = dt(0)("TANKASKARTKOD").ToString.Trim
    End Sub

    Private Sub txtKasKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtKasKod.ButtonClick
        Dim frm As New FrmKasaList(Me)
        frm.ShowDialog()
    End Sub

    Private Sub btnKaydet_Click(sender As Object, e As EventArgs) Handles btnKaydet.Click
        Try
            If dt.Rows.Count = 0 Then Exit Sub
            dt(0)("TANKASKARTKOD") = txtKasKod.Text.Trim
            ' Every column except TANKULKOD becomes a SET item with a parameter of the same name.
            ' For columns TANKULKOD, A and B the text is "UPDATE TANIM SET A=@A,B=@B WHERE
            ' TANKULKOD=@KULKOD". Values come from the grid-bound row, so edits made in the grid
            ' are saved as well.
            Dim kolonlar = dt.Columns.Cast(Of DataColumn).Where(Function(k) k.ColumnName <> "TANKULKOD")
            Dim cmd As New SqlCommand("UPDATE TANIM SET " & String.Join(",", kolonlar.Select(Function(k) k.ColumnName & "=@" & k.ColumnName)) & " WHERE TANKULKOD=@KULKOD", Program.baglan)
            For Each k In kolonlar
                cmd.Parameters.AddWithValue("@" & k.ColumnName, dt(0)(k))
            Next
            cmd.Parameters.AddWithValue("@KULKOD", Program.KULKOD)
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()
            cmd.ExecuteNonQuery()
            Program.baglan.Close()
            ' The reload runs only after the update succeeds, so Program's parameters then match
            ' the saved row.
            Baslat.ParametreYukle()
            Msg.Mesaj("Tanımlar Kaydedildi ...", False)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
