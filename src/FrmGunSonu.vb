' Records one end-of-day cash handover row in the DEVIR table and then prints a Z report. After
' the user confirms, the save handler reopens the shared connection and inserts a row with the
' till code and name, the machine name, a timestamp and five amounts from the editors, then closes
' the connection. Only after that does it ask the bridge's printer for a Z report. The form closes
' only when that print call returns.
Imports ObredexHizliSatisLibrary
Imports ObredexHizliSatisLibrary.Program
Imports System.Data.SqlClient

Public Class FrmGunSonu
    Private isl As New Program
    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Private bridge As IBridge

    ''' <summary>
    ''' The bridge is used only in the print step, so a Nothing bridge fails there, after the row
    ''' has already been inserted.
    ''' </summary>
    Public Sub New(fbridge As IBridge)

        ' Bu çağrı tasarımcı tarafından gereklidir.
        InitializeComponent()
        bridge = fbridge

        ' InitializeComponent() çağrısından sonra işlem ekleyin.

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        Try


            ' Any answer other than OK returns before the connection is touched.
            If Msg.Sor("Ekrandaki Bilgiyi Kayıt Etmek İstediğinizden Emin misiniz ...", False) = DialogResult.OK Then
            Else
                Return
            End If

            ' Closing a connection that is already open lets the following Open succeed instead of
            ' throwing.
            If baglan.State = ConnectionState.Open Then baglan.Close()

            baglan.Open()

            Dim komut As New SqlCommand
            komut.Connection = baglan
            komut.CommandText = "INSERT INTO DEVIR(DEVIRTAR, DEVIRKASAKOD, DEVIRKASAADI, DEVIRPC, DEVIRTAHSILAT, DEVIRPOS,
DEVIRGIDER, DEVIRDEVREDEN, DEVIRTESLIM)
VALUES(@DEVIRTAR,
@DEVIRKASAKOD,
@DEVIRKASAADI,
@DEVIRPC,
@DEVIRTAHSILAT, @DEVIRPOS,
@DEVIRGIDER, @DEVIRDEVREDEN,
@DEVIRTESLIM)"
            ' The timestamp is sent as text in yyyyMMdd HH:mm:ss form, not as a date value.
            komut.Parameters.AddWithValue("@DEVIRTAR", Now.ToString("yyyyMMdd HH:mm:ss"))
            komut.Parameters.AddWithValue("@DEVIRKASAKOD", ParamKasKartKod.ToString)
            komut.Parameters.AddWithValue("@DEVIRKASAADI", ParamKasAdi.ToString)
            komut.Parameters.AddWithValue("@DEVIRPC", My.Computer.Name.ToString.Trim())
            ' If any editor's EditValue is Nothing, ToString throws and the outer handler reports
            ' it before anything is inserted.
            komut.Parameters.AddWithValue("@DEVIRTAHSILAT", isl.rakamcevir(txtTahsilat.EditValue.ToString))
            komut.Parameters.AddWithValue("@DEVIRPOS", isl.rakamcevir(txtPos.EditValue.ToString.Trim))
            komut.Parameters.AddWithValue("@DEVIRGIDER", isl.rakamcevir(txtGider.EditValue.ToString))
            komut.Parameters.AddWithValue("@DEVIRDEVREDEN", isl.rakamcevir(txtDevreden.EditValue.ToString.Trim))
            komut.Parameters.AddWithValue("@DEVIRTESLIM", isl.rakamcevir(txtTeslim.EditValue.ToString.Trim))


            komut.ExecuteNonQuery()
            SimpleButton1.Enabled = False

            If baglan.State = ConnectionState.Open Then baglan.Close()

            Msg.Mesaj("Kayıt İşlemi Başarıyla Tamamlandı ...", False)

            Dim printTarget As Integer = GetPrintTarget()

            ' Yazdırma işlemini gerçekleştirin
            Dim cpr As CPResponse = Nothing
            Dim i As Boolean
            Try

                i = True

                ' The form closes only after PrintZReport returns. If printing throws, the form
                ' stays open, but the DEVIR row is already saved, so Kaydet is disabled once the
                ' row is saved.
                cpr = New CPResponse(bridge.Printer.PrintZReport(GetPrintTarget()))
                Me.Close()

            Catch ex As Exception
                ' Print errors stop here and are not rethrown, so the outer handler never sees
                ' them.
                Msg.Mesaj("İŞLEM BAŞARISIZ: " & ex.Message, True)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub
    ''' <summary>
    ''' Always returns 1, because myprm is set to 0 right before the test.
    ''' </summary>
    Private Function GetPrintTarget() As Integer
        Dim myprm As Integer
        myprm = 0
        If myprm = 0 Then myprm = 1
        Return myprm
    End Function

End Class
