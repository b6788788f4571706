' A form for editing one invoice line that arrives as a DataRow. When a return table is passed in,
' confirming appends a return line to that table instead of changing the row. The constructor
' fills the editors from the row's columns. Outside return mode it also queries STKKART, and when
' the barcode differs from the stock code it shows quantity and price in the second unit using the
' FATHAREKMIK1 multiplier. Keypad buttons type into whichever of the quantity or price editor was
' entered last, each edit recomputes the total, and confirm writes the values back, reversing the
' unit conversion.
Imports ObredexHizliSatisLibrary
Imports System.Data

Imports System.Data.SqlClient

Imports DevExpress.XtraEditors


Imports ObredexHizliSatisLibrary.Program
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon
Public Class FrmUrunDegistir

    ''' <summary>
    ''' The line being edited: changed in place on confirm, deleted by SimpleButton18, or only read
    ''' when a return is built.
    ''' </summary>
    Dim row As DataRow

    ''' <summary>
    ''' Keypad target, left untyped and cast to TextEdit on every use; it starts as txtmiktar and
    ''' then follows the Enter events of txtmiktar and txtfiyat.
    ''' </summary>
    Dim txt

    Dim isl As New ObredexHizliSatisLibrary.Program

    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Dim Baglan As New SqlConnection(isl.baglan.ConnectionString)
    
    ''' <summary>
    ''' When not Nothing the form is in return mode: the row is never modified and confirm adds a
    ''' row to this table.
    ''' </summary>
    Dim Iade As DataTable

    ''' <summary>
    ''' Unit multiplier; zero means no unit conversion. It is set only outside return mode, when the
    ''' barcode differs from the stock code.
    ''' </summary>
    Dim Carpan As Decimal = 0

    Sub New(ByVal frow As DataRow, ByVal FIade As DataTable)

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()
        row = frow
        Iade = FIade

        TextEdit3.Text = row("FATHARSTKKOD").ToString.Trim
        TextEdit2.Text = row("FATHARSTKCINS").ToString.Trim
        txtbirim.Text = row("FATHARSTKBRM").ToString.Trim
        txtfiyat.EditValue = CDec(row("FATHARFIYAT").ToString.Trim)
        txtmiktar.Text = CType(row("FATHARMIKTAR").ToString.Trim, Decimal).ToString("n3")
        txttutar.EditValue = Math.Round(CType(row("FATHARTUTAR").ToString.Trim, Decimal), 2, MidpointRounding.ToEven)
        txtkdv.EditValue = row("FATHARKDVYUZ").ToString.Trim
        TextEdit1.Text = row("FATHARBARKOD").ToString.Trim
        If Not Iade Is Nothing Then
            ' The line belongs to the sold receipt: it is returned, never cancelled.
            SimpleButton18.Enabled = False
        Else
            If row("FATHARBARKOD").ToString.Trim <> row("FATHARSTKKOD").ToString.Trim Then
                Carpan = CType(row("FATHAREKMIK1").ToString.Trim, Decimal)
            End If

            ' Open on an already open connection throws, so closing first makes the following Open
            ' always start from a closed state.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If

            Baglan.Open()

            Dim cmd = New SqlCommand
            cmd.Connection = Baglan
            ' Yields 1 only when the first STKKART row for the code has STKOZKOD3='MANAV'; ISNULL
            ' turns a missing stock into 0, so the Boolean conversion below never receives DBNull.
            cmd.CommandText = "DECLARE @DEGER BIT" & vbCrLf & _
                "SET @DEGER=CAST(ISNULL((select top 1 CASE WHEN STKOZKOD3='MANAV' THEN 1 ELSE 0 END FROM STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD),0) AS BIT)" & vbCrLf & _
                "SELECT @DEGER"
            cmd.Parameters.AddWithValue("@STKKOD", TextEdit3.Text.Trim)

            Dim manav As Boolean = CType(cmd.ExecuteScalar(), Boolean)

            ' LayoutControlItem5 is enabled for MANAV stock, and otherwise only when
            ' ParamFiyatDegFlag is set.
            If manav Then
                LayoutControlItem5.Enabled = True
            Else
                If isl.ParamFiyatDegFlag Then
                    LayoutControlItem5.Enabled = True
                Else
                    LayoutControlItem5.Enabled = False
                End If
            End If

            ' Example: row quantity 12, Carpan 6 and price 1.5 are shown as quantity 2 and price
            ' 9. The reused command keeps its @STKKOD parameter for the STKBIRIM2 lookup.
            If Not (Carpan = Decimal.Zero) Then
                txtmiktar.Text = (CDec(txtmiktar.Text.Trim) / Carpan).ToString
                txtfiyat.EditValue = CDec(txtfiyat.EditValue) * Carpan
                cmd.CommandText = "select top 1 STKBIRIM2 from STKKART WHERE STKKOD=@STKKOD"
                Dim rdr2 As SqlDataReader = cmd.ExecuteReader
                If rdr2.Read Then
                    Dim str As String = rdr2("STKBIRIM2").ToString.Trim
                    ' The reader is closed before Baglan.Close on both branches; an empty
                    ' STKBIRIM2 leaves the row's unit in place.
                    rdr2.Close()
                    If (str <> "") Then
                        txtbirim.Text = str
                    End If
                Else
                    rdr2.Close()
                End If
            End If
            Baglan.Close()
        End If
       
        txtmiktar.Focus()
        txt = txtmiktar

    End Sub


    Private Sub SimpleButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton18.Click
        Try
            ' Exceptions are swallowed here, so on failure the form simply stays open.
            row.Delete()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmUrunDegistir_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            txtmiktar.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextEdit1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmiktar.Enter, txtfiyat.Enter
        Try
            txt = sender
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends the pressed button's caption to the target editor; a target of "0,00" or "0" is
    ''' replaced rather than extended, so "0" plus 5 gives "5" while "12" plus 5 gives "125".
    ''' </summary>
    Private Sub SimpleButton9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton10.Click, SimpleButton9.Click, SimpleButton8.Click, SimpleButton7.Click, SimpleButton6.Click, SimpleButton5.Click, SimpleButton4.Click, SimpleButton3.Click, SimpleButton16.Click, SimpleButton11.Click
        Try
            If TryCast(txt, TextEdit).Text.Trim <> "" Then
                If TryCast(txt, TextEdit).Text.Trim <> "0,00" Then
                    Dim len As Integer = TryCast(txt, TextEdit).Text.Trim.Length
                    Dim index As Integer = TryCast(txt, TextEdit).Text.Trim.IndexOf(",")
                End If
            End If

            TryCast(txt, TextEdit).Text = If(TryCast(txt, TextEdit).Text.ToString = "0,00" Or TryCast(txt, TextEdit).Text.ToString = "0", "", TryCast(txt, TextEdit).Text.ToString) & TryCast(sender, SimpleButton).Text.Trim
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton14.Click
        Try
            ' The next digit replaces this text because of the rule in SimpleButton9_Click_1.
            TryCast(txt, TextEdit).Text = "0,00"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton13.Click
        Try
            ' Backspace: on empty text Substring(0, -1) throws and the catch leaves the editor
            ' unchanged.
            TryCast(txt, TextEdit).Text = TryCast(txt, TextEdit).Text.Trim.Substring(0, TryCast(txt, TextEdit).Text.Trim.Length - 1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' Validation failures are thrown and caught silently below, so the form stays open
            ' without any message.
            If txtmiktar.Text.Trim = "" Then
                Throw New Exception("Lütfen Miktar Girişi Yapınız ...")
            End If

            If CType(txtmiktar.Text.Trim, Decimal) <= 0 Then
                Throw New Exception("Lütfen Miktar Girişi Yapınız ...")
            End If

            If Not Iade Is Nothing Then
                ' Columns are added positionally, so their order must match Iade's column order;
                ' the trailing 1 fills its last column.
                Iade.Rows.Add(TextEdit3.Text.Trim, TextEdit2.Text.Trim, TextEdit1.Text.Trim, txtbirim.Text.Trim, CType(txtmiktar.EditValue, Decimal), CType(txttutar.EditValue, Decimal), CType(txtfiyat.EditValue, Decimal), CType(txtkdv.EditValue, Decimal), 1)
            Else
                If Not (Carpan = Decimal.Zero) Then
                    ' Reverses the constructor's conversion: quantity 2 and price 9 with Carpan 6
                    ' store quantity 12 and price 1.5, and FATHARMIKTAR2 keeps the entered 2.
                    row("FATHARMIKTAR") = (CType(txtmiktar.EditValue, Decimal) * Carpan).ToString("n3")
                    row("FATHARMIKTAR2") = (CType(txtmiktar.EditValue, Decimal)).ToString("n3")
                    row("FATHARFIYAT") = CDec(txtfiyat.Text.Trim) / Carpan
                Else
                    row("FATHARMIKTAR") = CType(txtmiktar.EditValue, Decimal).ToString("n3")
                    row("FATHARFIYAT") = txtfiyat.Text.Trim
                End If
                ' The total does not depend on the unit, because 9 × 2 equals 1.5 × 12.
                row("FATHARTUTAR") = txttutar.EditValue.ToString.Trim
            End If
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton17.Click
        Try
            ' A comma is appended only if the text has none, so at most one decimal separator is
            ' ever typed.
            If TryCast(txt, TextEdit).Text.Trim.IndexOf(",") <= -1 Then
                TryCast(txt, TextEdit).Text = TryCast(txt, TextEdit).Text & ","
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fires for both quantity and price, so txttutar always holds price × quantity; an empty
    ''' quantity gives a total of 0.
    ''' </summary>
    Private Sub Txtmiktar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmiktar.TextChanged, txtfiyat.TextChanged
        Try
            If txtmiktar.Text.Trim = "" Then
                txttutar.EditValue = 0
                Exit Sub
            End If

            ' The implicit string-to-Decimal conversion throws on text that cannot be parsed, and
            ' the catch then keeps the previous total.
            Dim miktar As Decimal = txtmiktar.Text.Trim
            Dim tutar As Decimal = CDec(txtfiyat.EditValue) * miktar

            Dim kdv As Decimal = txtkdv.EditValue

            Dim DPBTUTARK As Decimal = Math.Round(tutar / (kdv / 100 + 1), 2, MidpointRounding.ToEven)
            Dim DPBKDVK As Decimal = Math.Round((DPBTUTARK * kdv / 100), 2, MidpointRounding.ToEven)

            txttutar.EditValue = tutar
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmUrunDegistir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
