' Runs a weighing screen that adds weighed stock items to the sale form passed to the constructor.
' On load, stock groups whose parent code is '08' fill the first tile view. Focusing a group loads
' that group's stock cards, each with its first picture and a price, into the second view.
' Clicking a stock tile copies its values into the edit boxes. Scale readings from SerialPort1
' arrive on a worker thread, have the tare in Dara subtracted and land in txtMiktar. Tamam checks
' price and amount, appends a row to the sale form's dt and then either closes the form or clears
' it for the next item.
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports System.IO
Imports ObredexCommon.Obredex.Editors

Public Class FrmManav
    ''' <summary>
    ''' Filled once by GrupList during Load. Fill appends to whatever rows the table already holds.
    ''' </summary>
    Dim DtGrup As New DataTable
    ''' <summary>
    ''' Tare accumulated by btnDara and subtracted from every raw reading in TartimYaz. Tamam resets
    ''' it to 0 once an item has passed validation.
    ''' </summary>
    Dim Dara As Decimal = 0
    ''' <summary>
    ''' One connection shared by GrupList and the group-focus handler. Each of them closes it if it
    ''' is open, then opens it, queries and closes it again.
    ''' </summary>
    Dim Baglan As New SqlConnection(ObredexHizliSatisLibrary.Program.baglan.ConnectionString)
    ''' <summary>
    ''' Sale form that receives the rows. Its txtGenelTop is shown in this form's title, and its dt
    ''' and AltToplam are used by Tamam.
    ''' </summary>
    Dim Frm As SyvaTo.FrmHizliSatis
    Dim Rw As DataRow
    Dim Isl As New ObredexHizliSatisLibrary.Program
    Dim Msg As New Messages(ObredexCommon.Islemler.ApplicationName)

    Public Sub New(_Frm As FrmHizliSatis)
        MyBase.New
        ' This call is required by the designer.
        InitializeComponent()
        Frm = _Frm
        Me.Text = "Tartım Ekranı :" & CDec(Frm.txtGenelTop.EditValue).ToString("n2")
    End Sub

    Sub GrupList()
        Try
            ' An already open connection is closed first, because calling Open on an open
            ' SqlConnection throws.
            If (Baglan.State = ConnectionState.Open) Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "select * from STKGRUP WHERE  STKGRPUSTKOD='08' order by STKGRPADI"
            Dim da As New SqlDataAdapter
            da.SelectCommand = cmd
            da.Fill(DtGrup)
            If (Baglan.State = ConnectionState.Open) Then
                Baglan.Close()
            End If
            GridControl1.DataSource = DtGrup
        Catch ex As Exception
            If (Baglan.State = ConnectionState.Open) Then
                Baglan.Close()
            End If
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmManav_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            GrupList()
            ' The port is closed before its settings change, because SerialPort does not allow
            ' PortName to be set while the port is open.
            SerialPort1.Close()
            ' DataReceived runs on a worker thread and passes its readings to the UI thread
            ' through TartimYaz.
            Control.CheckForIllegalCrossThreadCalls = False
            SerialPort1.PortName = ObredexHizliSatisLibrary.Program.ParamTeraziPort
            SerialPort1.BaudRate = 9600
            ' 0 is Parity.None and 1 is StopBits.One, so the line is set to 9600 baud, 8 data
            ' bits, no parity and one stop bit.
            SerialPort1.Parity = 0
            SerialPort1.DataBits = 8
            SerialPort1.StopBits = 1
            If Not SerialPort1.IsOpen = True Then SerialPort1.Open()


        Catch ex As Exception
            ' If any step fails, the port is disposed and no readings reach txtMiktar.
            SerialPort1.Dispose()
        End Try
    End Sub

    Sub DataReceivedHandler(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)
    End Sub
    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try

            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shared by four boxes. Both OK buttons need a stock code and an amount above zero, and
    ''' btnDara needs an amount above zero. Tutar then recomputes the line total.
    ''' </summary>
    Private Sub txtStkKod_TextChanged(sender As Object, e As EventArgs) Handles txtStkKod.TextChanged, txtStkBirim.TextChanged, txtKdvNo.TextChanged, txtMiktar.TextChanged
        Try
            If txtStkKod.Text.Trim = "" Then
                btnOk.Enabled = False
                btnOkCancel.Enabled = False

            Else
                btnOk.Enabled = True
                btnOkCancel.Enabled = True

            End If


            If CDec(txtMiktar.EditValue) > 0 Then
                btnDara.Enabled = True

            Else
                btnDara.Enabled = False

                btnOk.Enabled = False
                btnOkCancel.Enabled = False
            End If
            Tutar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Line total is amount times price, e.g. 1.250 kg at 20 gives 25. Any conversion error leaves
    ''' txtTutar unchanged.
    ''' </summary>
    Sub Tutar()
        Try
            Dim tartilacak As Decimal
            tartilacak = txtMiktar.EditValue
            Dim fiyat As Decimal
            fiyat = txtFiyat.EditValue
            txtTutar.EditValue = tartilacak * fiyat
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)
        Try
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads the focused group's stock cards. Each card gets the picture with RESIMITEMNO 1, or an
    ''' empty value if there is none. It also gets the highest price from the price list
    ''' ParamSatisFiyNo in the database named by ObredexName, or 0 if there is none. If the query
    ''' fails, the second grid is emptied.
    ''' </summary>
    Private Sub TileView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles TileView1.FocusedRowObjectChanged
        Try
            Dim StkGrup As String = TileView1.GetFocusedRowCellValue("STKGRPKOD").ToString().Trim
            If (Baglan.State = ConnectionState.Open) Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT *,
ISNULL((select RESIMDETAY from RESIMLER WHERE RESIMMODUL=1 and RESIMKOD=STKKOD AND RESIMITEMNO=1),'') AS STKRESIM,
ISNULL((SELECT MAX(STKFIYTUTAR) FROM " & ObredexHizliSatisLibrary.Program.ObredexName & "..STKFIYAT WHERE STKFIYSTKKOD=STKKOD AND STKFIYNO=@FiyNo),0) STKFIYAT 
FROM STKKART WHERE STKGRUPKOD=@StkGrup ORDER BY STKCINSI"
            cmd.Parameters.AddWithValue("@FiyNo", CStr(ObredexHizliSatisLibrary.Program.ParamSatisFiyNo))
            cmd.Parameters.AddWithValue("@StkGrup", StkGrup)
            Dim da As New SqlDataAdapter
            da.SelectCommand = cmd
            Dim DtStk As New DataTable
            da.Fill(DtStk)
            GridControl2.DataSource = DtStk

            If (Baglan.State = ConnectionState.Open) Then
                Baglan.Close()
            End If
        Catch ex As Exception
            If (Baglan.State = ConnectionState.Open) Then
                Baglan.Close()
            End If
            GridControl2.DataSource = ""
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Because txtMiktar already holds the reading minus Dara, adding it sets Dara to the raw
    ''' reading. For example, with raw 0.300 and Dara 0.100, the amount shown is 0.200; after the
    ''' press Dara is 0.300 and the same load reads 0.
    ''' </summary>
    Private Sub btnDara_Click(sender As Object, e As EventArgs) Handles btnDara.Click
        Try
            Dara += CDec(txtMiktar.EditValue)
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            Tamam(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    Private Sub btnOkCancel_Click(sender As Object, e As EventArgs) Handles btnOkCancel.Click
        Try
            Tamam(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Both OK buttons call this. It stops with a message when the price or the amount is not above
    ''' zero.
    ''' </summary>
    Sub Tamam(sender As Object, e As EventArgs)
        Try
            Dim StkKod As String = txtStkKod.Text.Trim
            Dim Stkbrckod As String = txtStkKod.Text.Trim
            Dim StkCins As String = txtStkCins.Text.Trim
            Dim StkBirim As String = txtStkBirim.Text.Trim
            Dim Miktar As Decimal = txtMiktar.EditValue
            Dim Fiyat As Decimal = txtFiyat.EditValue
            Dim Kdvno As Integer = txtKdvNo.Text.Trim.ToString
            If Not Fiyat > 0 Then
                Msg.Mesaj("Geçersiz Fiyat ...", True)
                Exit Sub
            End If
            If Not Miktar > 0 Then
                Msg.Mesaj("Geçersiz Miktar ...", True)
                Exit Sub
            End If
            Dara = 0
            If Not Frm Is Nothing Then
                ' The line total is amount times price rounded to 2 places with banker's rounding,
                ' so 0.125 kg at 1.00 gives 0.12. When the sale form's txtOzKod2 reads "BİLGİ
                ' FİŞİ", both the total and the price are stored as 0.
                Frm.dt.Rows.Add(StkKod, StkCins, Stkbrckod, StkBirim, Miktar, If(Frm.txtOzKod2.Text = "BİLGİ FİŞİ", 0, Math.Round(Miktar * Fiyat, 2, MidpointRounding.ToEven)), If(Frm.txtOzKod2.Text = "BİLGİ FİŞİ", 0, Fiyat), Isl.kdvoran(Kdvno))

                ' Recalculates the sale form's totals, so the title set next shows the updated
                ' grand total.
                Frm.AltToplam()

            Else

            End If


            Me.Text = "Tartım Ekranı :" & CDec(Frm.txtGenelTop.EditValue).ToString("n2")

            ' The sender's name decides what happens next: btnOkCancel closes the form, and btnOk
            ' clears the boxes for another item.
            If TryCast(sender, DevExpress.XtraEditors.SimpleButton).Name = "btnOkCancel" Then
                Me.Close()
            Else
                Yeni()
            End If

        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub

    ''' <summary>
    ''' A click on a focused stock tile copies its values into the boxes. Unfocusing the tile
    ''' afterwards means no tile stays selected. A click with no focused row clears the boxes
    ''' instead.
    ''' </summary>
    Private Sub TileView2_Click(sender As Object, e As EventArgs) Handles TileView2.Click
        Try
            If TileView2.FocusedRowHandle >= 0 Then

                Dim StkKod As String = TileView2.GetFocusedRowCellValue("STKKOD").ToString.Trim
                Dim StkCins As String = TileView2.GetFocusedRowCellValue("STKCINSI").ToString.Trim
                Dim StkBirim As String = TileView2.GetFocusedRowCellValue("STKBIRIM").ToString.Trim
                ' STKFIYAT goes through a string and is converted to Decimal under the current
                ' culture.
                Dim StkFiyat As Decimal = TileView2.GetFocusedRowCellValue("STKFIYAT").ToString.Trim
                Dim Kdvno As Integer = TileView2.GetFocusedRowCellValue("STKGENKDVNO").ToString
                txtStkKod.Text = StkKod
                txtStkCins.Text = StkCins
                txtFiyat.EditValue = StkFiyat
                txtStkBirim.Text = StkBirim
                txtKdvNo.Text = Kdvno.ToString
                TileView2.FocusedRowHandle = -1
            Else
                Yeni()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the item fields and shows the ResimHata2 image. txtMiktar is left alone, since the
    ''' scale keeps writing to it.
    ''' </summary>
    Sub Yeni()
        Try
            txtStkCins.Text = ""
            txtStkKod.Text = ""
            txtStkBirim.Text = ""
            txtKdvNo.Text = ""
            PictureEdit1.Image = My.Resources.Resources.ResimHata2
            txtFiyat.EditValue = 0D
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TileView2_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles TileView2.FocusedRowObjectChanged
        Try

            ' The query's ISNULL gives an empty value when an item has no picture. That yields a
            ' zero-length array, which shows ResimYok.
            Dim imageBytes = DirectCast(TileView2.GetFocusedRowCellValue("STKRESIM"), Byte())
            If imageBytes.Length = 0 Then
                PictureEdit1.Image = My.Resources.Resources.ResimYok
            Else
                ' The stream is kept open because Image.FromStream needs its stream to stay alive
                ' for the lifetime of the image.
                Dim ms As New MemoryStream(imageBytes)
                PictureEdit1.Image = Image.FromStream(ms, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Try
            ' The first ReadLine finishes whatever line is already partly buffered, so the second
            ' ReadLine then waits for the next complete line and the parsed reading is a fresh one
            ' rather than a partial or stale fragment.
            Dim gelen As String = SerialPort1.ReadLine
            Dim smk As String = SerialPort1.ReadLine

            Dim ni As Decimal = 0
            ' Only lines that start with "+" or "-" are parsed. Any other line is ignored and
            ' leaves the amount unchanged.
            If smk.StartsWith("+") Then

                Dim t = smk.ToString().Replace("+", "").ToString.Trim
                Dim pieces() As String = t.Split(" "c)

                ' For example, "+ 1.250 kg" becomes "1.250", then "1,250", which converts to 1.25
                ' in a culture that uses a comma as the decimal separator.
                ni = pieces(0).ToString().Replace("kg", "").ToString().Replace(".", ",")

                TartimYaz(ni, True)

            ElseIf smk.StartsWith("-") Then

                Dim t = smk.ToString().Replace("-", "").ToString.Trim
                Dim pieces() As String = t.Split(" "c)

                ni = pieces(0).ToString().Replace("kg", "").ToString().Replace(".", ",")

                ' A negative reading is parsed as a magnitude and its sign is restored before the
                ' tare is subtracted. With "- 0.200 kg" and Dara 0.100, the amount is -0.300.
                TartimYaz(ni * -1, True)
            End If
        Catch ex As Exception
            ' Any read or parse error sets the amount and the label to zero. That change also
            ' disables the OK and tare buttons.
            TartimYaz(0D, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. A call from the serial worker thread is re-posted there with
    ''' BeginInvoke, and the method returns at once.
    ''' </summary>
    Private Sub TartimYaz(ByVal brut As Decimal, ByVal gecerli As Boolean)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New Action(Of Decimal, Boolean)(AddressOf TartimYaz), brut, gecerli)
            Return
        End If
        If gecerli Then
            Dim ni As Decimal = brut - Dara
            txtMiktar.EditValue = ni
            LabelControl6.Text = ni.ToString() & " KG"
        Else
            txtMiktar.EditValue = 0D
            LabelControl6.Text = "0.000 KG"
        End If
    End Sub

    ''' <summary>
    ''' Clicking txtStkCins reopens the scale port if it is closed.
    ''' </summary>
    Private Sub txtStkCins_EditValueChanged(sender As Object, e As EventArgs) Handles txtStkCins.Click
        Try
            If Not SerialPort1.IsOpen = True Then SerialPort1.Open()


        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmManav_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            ' The port is released when the form closes, so it is free the next time this form
            ' opens it.
            SerialPort1.Close()
            SerialPort1.Dispose()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SerialPort1_PinChanged(sender As Object, e As IO.Ports.SerialPinChangedEventArgs) Handles SerialPort1.PinChanged
        Try
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A price change recomputes the line total, just as an amount change does.
    ''' </summary>
    Private Sub txtFiyat_TextChanged(sender As Object, e As EventArgs) Handles txtFiyat.TextChanged
        Try
            Tutar()
        Catch ex As Exception

        End Try
    End Sub

End Class
