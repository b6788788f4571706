' Runs the quick-sale screen: sale lines are kept in an in-memory table shown in the first grid,
' and the user's quick-sale buttons, with their prices, are shown in the second grid. The
' on-screen keypad builds a barcode in txtbarkod. Pressing Enter either deletes every line with
' that barcode, when the text starts with "**", or passes the text to UrunGetir. yenifis empties
' the lines and restores the default customer so a new receipt can start. FisId, Bekle and Unvan
' are the form state shared between these methods.
Imports DevExpress.XtraEditors
Imports ObredexHizliSatisLibrary
Imports ObredexCommon
Partial Public Class FrmHizliSatis
    Inherits DevExpress.XtraEditors.XtraForm

    Dim isl As New Program
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    ''' <summary>
    ''' Sale lines, bound to GridControl1 in the constructor; the grid's view reads barcodes through
    ''' the FATHARBARKOD column.
    ''' </summary>
    Friend dt As New DataTable
    ''' <summary>
    ''' Empty until yenifis stamps it with the current time.
    ''' </summary>
    Dim FisId As String = ""
    ''' <summary>
    ''' Set to True on every barcode text change and back to False at the end of yenifis.
    ''' </summary>
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' Saved at Load from the default customer, so yenifis can restore the name without querying
    ''' again.
    ''' </summary>
    Dim Unvan As String = ""
    Public Sub New(fbridge As ObredexHizliSatisLibrary.IBridge)
        InitializeComponent()
        Try
            bridge = fbridge
            LookAndFeel.TouchUIMode = Program.touchmode
            dt.Columns.Add("FATHARSTKKOD", GetType(System.String))
            dt.Columns.Add("FATHARSTKCINS", GetType(System.String))
            dt.Columns.Add("FATHARBARKOD", GetType(System.String))
            dt.Columns.Add("FATHARSTKBRM", GetType(System.String))
            dt.Columns.Add("FATHARMIKTAR", GetType(System.Decimal))
            dt.Columns.Add("FATHARTUTAR", GetType(System.Decimal))
            dt.Columns.Add("FATHARFIYAT", GetType(System.Decimal))
            dt.Columns.Add("FATHARKDVYUZ", GetType(System.Decimal))
            dt.Columns.Add("FATHARFIYTIP", GetType(System.String))
            dt.Columns.Add("FATHARMIKTAR2", GetType(System.Decimal))
            dt.Columns.Add("FATHAREKMIK1", GetType(System.Decimal))
            dt.Columns.Add("JSON", GetType(System.String))
            dt.TableName = "Hareket"
            GridControl1.DataSource = dt
            TileView2.FocusedRowHandle = 0
            ' The shared connection is closed here if it is open and then reopened, closed after
            ' the fill, and also closed in the Catch block, so the constructor never leaves it
            ' open.
            If Program.baglan.State = ConnectionState.Open Then
                Program.baglan.Close()
            End If
            Program.baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Program.baglan
            ' FIYAT is the highest STKFIYTUTAR for the stock code in price list @FIYNO, and ISNULL
            ' turns a missing price into 0. The inner join drops any button whose HIZBTNBARKOD has
            ' no stock card.
            cmd.CommandText = "SELECT HIZERSTAN.*," & vbNewLine &
                "ISNULL((SELECT MAX(STKFIYTUTAR) FROM " &
                Program.ObredexName & "..STKFIYAT WHERE STKFIYSTKKOD=STKKOD AND STKFIYNO=@FIYNO),0) FIYAT" & vbNewLine &
                "FROM  HIZERSTAN WITH(NOLOCK) INNER JOIN " & Program.ObredexName & "..STKKART ON STKKOD=HIZBTNBARKOD" & vbNewLine &
                "WHERE HIZKULKOD=@KULKOD ORDER BY HIZID"
            ' A Nothing value is sent as an empty string, so the parameter always has a value.
            cmd.Parameters.AddWithValue("@FIYNO", If(CStr(Program.ParamSatisFiyNo), ""))
            cmd.Parameters.AddWithValue("@KULKOD", If(Program.KULKOD, ""))
            Dim sadp As New SqlClient.SqlDataAdapter(cmd)
            Dim dtbilgi As New DataTable
            sadp.Fill(dtbilgi)
            GridControl2.DataSource = dtbilgi
            If Program.baglan.State = ConnectionState.Open Then
                Program.baglan.Close()
            End If
            AddHandler dt.RowChanged, AddressOf Me.dtChange
            AddHandler GridControl2.Click, AddressOf Me.HizliClick
            Timer1.Start()
            If Program.EArsiv Or Program.EFatura Then
                txtresim.Image = My.Resources.Resources.e_arsiv9632
            Else
                txtresim.Image = My.Resources.Resources.ResimHata2
            End If
        Catch ex As Exception
            If Program.baglan.State = ConnectionState.Open Then
                Program.baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub dtChange(sender As Object, e As DataRowChangeEventArgs)
        Try

        Catch ex As Exception

        End Try
    End Sub
    Private Sub SimpleButton13_Click(sender As Object, e As EventArgs) Handles SimpleButton13.Click
        Try
            ' Drops the last character of the trimmed text. On empty text Substring(0, -1) throws
            ' and the Catch swallows it, but TextChanged disables this button while the text is
            ' empty.
            txtbarkod.Text = txtbarkod.Text.Trim.Substring(0, txtbarkod.Text.Trim.Length - 1)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' With a default customer code, CariGetir fills the customer fields and the name is kept in
    ''' Unvan; without one, the fields are cleared.
    ''' </summary>
    Private Sub FrmHizliSatis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Program.ParamCarKod.Trim <> "" Then
                CariGetir(Program.ParamCarKod)
                Unvan = txtcarunvan.Text
            Else
                txtcarkod.Text = ""
                txtcarunvan.Text = ""
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The keypad buttons all share this handler, and each appends its own caption to the barcode
    ''' text.
    ''' </summary>
    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click, SimpleButton2.Click, SimpleButton3.Click, SimpleButton4.Click, SimpleButton5.Click, SimpleButton6.Click, SimpleButton7.Click, SimpleButton8.Click, SimpleButton9.Click, SimpleButton10.Click
        Try
            txtbarkod.Text = txtbarkod.Text.Trim & TryCast(sender, SimpleButton).Text.Trim
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton14_Click(sender As Object, e As EventArgs) Handles SimpleButton14.Click
        Try
            txtbarkod.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        Try
            If txtbarkod.Text.Trim.Length = 0 Then
                Exit Sub
            End If
            ' Counts the commas: "12,3" splits into two parts, so k = 1. A comma is added only
            ' when none exists, the same rule TextChanged uses to enable SimpleButton11.
            Dim k As Integer = txtbarkod.Text.Trim.Split(",").Count - 1
            If k = 0 Then
                txtbarkod.Text = txtbarkod.Text.Trim & ","
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtbarkod_TextChanged(sender As Object, e As EventArgs) Handles txtbarkod.TextChanged
        Try
            If txtbarkod.Text.Trim = "" Then
                SimpleButton14.Enabled = False
                SimpleButton13.Enabled = False
            Else
                SimpleButton14.Enabled = True
                SimpleButton13.Enabled = True
            End If
            If txtbarkod.Text.Trim.Split(",").Count - 1 = 0 Then
                SimpleButton11.Enabled = True
            Else
                SimpleButton11.Enabled = False
            End If
            Bekle = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtbarkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtbarkod.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                ' Delete mode: "**8690001" split on "*" gives "", "", "8690001", so strArr(2)
                ' holds the barcode. Plain "**" leaves strArr(2) empty and nothing happens.
                If txtbarkod.Text.Trim.StartsWith("**") Then
                    Dim strArr() As String = txtbarkod.Text.Trim.Split("*")
                    If strArr(2).ToString.Trim <> "" Then
                        Dim j As New List(Of Integer)
                        ' Collects the view row handles of the lines whose barcode matches.
                        For i = 0 To TileView2.DataRowCount - 1
                            If TileView2.GetRowCellValue(i, "FATHARBARKOD").ToString.Trim = strArr(2).ToString.Trim Then
                                j.Add(i)
                            End If
                        Next
                        ' Rows are deleted from the highest handle down. Deleting a newly added
                        ' row removes it and shifts the rows after it, so the lower handles stay
                        ' valid.
                        For z = j.Count - 1 To 0 Step -1
                            If j.Contains(j(z)) Then
                                TileView2.GetDataRow(j(z)).Delete()
                                txtbarkod.Text = ""
                            End If
                        Next
                        ' Totals are recalculated after the deletions.
                        AltToplam()
                    End If
                Else
                    If txtbarkod.Text.Trim <> "" Then
                        UrunGetir()
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub yenifis()
        Try
            dt.Rows.Clear()
            txtbarkod.Text = ""
            Try
                If FisId <> "" Then
                End If
            Catch ex As Exception

            End Try
            ' Time-based receipt id. For example, a time of 14:05:09 gives the suffix "140509".
            FisId = Now.ToString("yyyyMMdd HHmmss")
            txtcarkod.Text = Program.ParamCarKod
            txtcarunvan.Text = Unvan
            txtAdres.Text = ""
            txtAciklama.Text = ""
            txtVerDaire.Text = ""
            txtVergiHesNo.Text = ""
            ' The last customer's special code ("BİLGİ FİŞİ" prices at 0) and e-mail go too.
            txtOzKod2.Text = ""
            txtEPosta.Text = ""

            txtKrediLimit.EditValue = 0D
            txtbakiye.EditValue = 0D
            chkEFatura.Checked = False
            If Program.EArsiv Or Program.EFatura Then
                txtresim.Image = My.Resources.Resources.e_arsiv9632
            Else
                txtresim.Image = My.Resources.Resources.ResimHata2
            End If
            AltToplam()
            ' Clearing txtbarkod above fires TextChanged, which sets Bekle to True, so this reset
            ' must come after it.
            Bekle = False
            txtbarkod.Focus()
        Catch ex As Exception

        End Try
    End Sub

End Class
