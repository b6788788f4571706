' Lists the FATFIS documents of one day whose FATFISTRNREFNO is 0, limited to the checked document
' types. The search handler turns the checkboxes into a SQL filter, reopens the shared connection
' baglan, fills a DataTable and binds it to GridControl1. It closes the connection both on success
' and on error. Two other buttons select or clear every row in GridView1, acting on whatever the
' last search loaded.
Imports ObredexHizliSatisLibrary.Program
Imports ObredexCommon
Imports System.Data.SqlClient
Partial Public Class FrmTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Dim Tip As New List(Of Integer)
            If chkFatura.Checked Then
                Tip.Add(ParamFatFisTip)
            End If
            If chkFis.Checked Then
                Tip.Add(ParamFisTip)
            End If
            If chkIade.Checked Then
                Tip.Add(ParamIadeFatFisTip)
            End If
            If chkBilgiFisi.Checked Then
                Tip.Add(ParamHediyeFisTip)
            End If
            ' Each checked box adds one type code. With all four checked no branch matches, so sw
            ' stays empty and every type for the day is returned.
            Dim sw As String = ""
            If Tip.Count = 0 Then
                Msg.Mesaj("Lütfen Seçim Yapınız ...", True)
                Exit Sub
            ElseIf Tip.Count = 1 Then
                sw = "And FATFISTIPI=" + Tip(0).ToString & ""
            ElseIf Tip.Count = 2 Then
                sw = "And (FATFISTIPI=" + Tip(0).ToString & " Or  FATFISTIPI=" + Tip(1).ToString & ")"
            ElseIf Tip.Count = 3 Then
                sw = "And FATFISTIPI IN (" + Tip(0).ToString & "," + Tip(1).ToString & "," + Tip(2).ToString & ")"
            End If
            ' baglan is shared, so it is closed first because calling Open on an already open
            ' connection throws.
            If baglan.State = ConnectionState.Open Then baglan.Close()

            baglan.Open()
            Dim Cmd As New SqlCommand
            Cmd.Connection = baglan
            ' NAKIT is the grand total minus open-account, bank and cheque amounts, floored at 0.
            ' PARAUSTU is ARA minus that unfloored remainder. For example, a total of 100, ACIK 30
            ' and ARA 100 gives NAKIT 70 and PARAUSTU 30.
            Cmd.CommandText = "Select *,
case when FATFISGENTOPLAM-(ACIK+BANKA+CEK)<0 then 0 else FATFISGENTOPLAM-(ACIK+BANKA+CEK) end As NAKIT,
ARA-(FATFISGENTOPLAM-(ACIK+BANKA+CEK)) PARAUSTU FROM (
select *,case FATFISTIPI when '" & ParamIadeFatFisTip & "' then 'İade'
when '" & ParamFatFisTip & "' then 'Fatura'
when '" & ParamFisTip & "' then 'Fiş' 
when '" & ParamHediyeFisTip & "' then 'Bilgi Fişi' 
ELSE 'Diğer' end as FATFISTIPI2,
ISNULL((SELECT SUM(FTTUTAR) FROM FATFISTOPLAM WHERE FTREFNO=FATFISREFNO AND FTISLTIP=1),0) AS ACIK,
ISNULL((SELECT SUM(FTTUTAR) FROM FATFISTOPLAM WHERE FTREFNO=FATFISREFNO AND FTISLTIP=2),0) AS ARA,
ISNULL((SELECT SUM(FTTUTAR) FROM FATFISTOPLAM WHERE FTREFNO=FATFISREFNO AND FTISLTIP=6),0) AS BANKA,
ISNULL((SELECT SUM(FTTUTAR) FROM FATFISTOPLAM WHERE FTREFNO=FATFISREFNO AND FTISLTIP=4),0) AS CEK
from FATFIS WHERE FATFISTRNREFNO=0 AND FATFISTAR=@TARIH " & sw & ")SS"
            ' FATFISTAR is compared against the picked date sent as an eight-digit year-month-day
            ' string.
            Cmd.Parameters.AddWithValue("@TARIH", CDate(txtTarih.EditValue).ToString("yyyyMMdd"))

            Dim dr As New SqlDataAdapter(Cmd)

            Dim dt As New DataTable
            dr.Fill(dt)
            If baglan.State = ConnectionState.Open Then baglan.Close()
            GridControl1.DataSource = dt
        Catch ex As Exception
            If baglan.State = ConnectionState.Open Then baglan.Close()
            Msg.Mesaj(ex.Message, True)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            ' Any exception is swallowed silently, here and in the unselect handler.
            GridView1.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Dim rowCount As Integer = GridView1.DataRowCount
            ' Only data row handles 0 to DataRowCount-1 are unselected, and an empty grid runs no
            ' iterations.
            For i = 0 To rowCount - 1
                GridView1.UnselectRow(i)
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
