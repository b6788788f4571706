''' <summary>
''' The current user's quick-sale buttons (HIZERSTAN, shown as tiles on the sale screen): the
''' stock code is picked through FrmStkList into txtBarkod.
''' </summary>
Public Class FrmTanimHizliMenu
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Function Komut(sql As String) As SqlCommand
        Dim cmd As New SqlCommand(sql, Program.baglan)
        cmd.Parameters.AddWithValue("@KULKOD", If(Program.KULKOD, ""))
        Return cmd
    End Function

    ''' <summary>
    ''' The grid is rebound to a new table on each call, with rows sorted by HIZID, so it shows the
    ''' state right after an insert or delete.
    ''' </summary>
    Sub liste()
        Dim dt As New DataTable
        Dim sadp As New SqlDataAdapter(Komut("select * from HIZERSTAN WITH(NOLOCK) WHERE HIZKULKOD=@KULKOD ORDER BY HIZID"))
        sadp.Fill(dt)
        GridControl1.DataSource = dt
    End Sub

    ''' <summary>
    ''' If the command fails, liste is skipped and the error goes to Msg.Hata, so the grid keeps its
    ''' previous rows.
    ''' </summary>
    Sub Calistir(cmd As SqlCommand)
        Try
            If Program.baglan.State = ConnectionState.Open Then Program.baglan.Close()
            Program.baglan.Open()
            cmd.ExecuteNonQuery()
            Program.baglan.Close()
            liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmTanimHizliMenu_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        liste()
    End Sub

    Private Sub txtBarkod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtBarkod.ButtonClick
        Dim frm As New FrmStkList(Me)
        frm.ShowDialog()
    End Sub

    Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
        ' A blank stock code adds nothing; the name may be left empty.
        If txtBarkod.Text.Trim = "" Then Return
        Dim cmd = Komut("INSERT INTO HIZERSTAN (HIZKULKOD,HIZBTNBARKOD,HIZBTNNAME) VALUES (@KULKOD,@BARKOD,@NAME)")
        cmd.Parameters.AddWithValue("@BARKOD", txtBarkod.Text.Trim)
        cmd.Parameters.AddWithValue("@NAME", txtAdi.Text.Trim)
        Calistir(cmd)
        txtBarkod.Text = ""
        txtAdi.Text = ""
    End Sub

    Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
        ' A negative handle means no data row is focused.
        If GridView1.FocusedRowHandle < 0 Then Return
        ' Because HIZKULKOD stays in the WHERE, only a row owned by the current user can be
        ' removed.
        Dim cmd = Komut("DELETE FROM HIZERSTAN WHERE HIZKULKOD=@KULKOD AND HIZID=@HIZID")
        cmd.Parameters.AddWithValue("@HIZID", GridView1.GetFocusedRowCellValue("HIZID"))
        Calistir(cmd)
    End Sub
End Class
