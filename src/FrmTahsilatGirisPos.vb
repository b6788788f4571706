' A payment-collection dialog for a fixed amount, driven through the printer exposed by the
' supplied bridge. On load it pauses briefly and then starts a card authorisation on its own.
' Success sets islemonay to 1 and closes the form. The cash buttons instead record a payment
' through the printer and set islemonay to 2, while the cancel button closes it with 0, so the
' caller reads islemonay once the dialog has closed.
Imports DevExpress.XtraEditors.Repository
Imports System.ServiceModel.Description
Imports System.Drawing.Printing
Imports ObredexHizliSatisLibrary
Imports ObredexCommon
Public Class FrmTahsilatGirisPos
    Dim Tutar As Decimal = 0D
    ''' <summary>
    ''' Outcome read by the caller: 0 after cancel or an exception, 1 after card authorisation, 2
    ''' after a printed cash payment.
    ''' </summary>
    Public islemonay As Integer = 0

    Dim bridge As IBridge
    Dim isl As New ObredexHizliSatisLibrary.Program
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Public Sub New(ByVal ftutar As Decimal, ByVal fbridge As IBridge)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        txtIp.Text = ""
        Tutar = ftutar
        ' Shown with two decimals and group separators, e.g. 1234.5 becomes "1,234.50" under an
        ' English culture.
        txtTutar.Text = Tutar.ToString("n2")
        bridge = fbridge
    End Sub


    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            ' A non-zero ErrorCode neither closes the dialog nor changes islemonay, so the user
            ' can retry or choose another button.
            Dim retCrdt As New CPResponse(bridge.Printer.GetEFTAuthorisation(Tutar, 0, ""))
            If retCrdt.ErrorCode = 0 Then
                ' Each GetNextParam call yields the next field of the response, so these reads
                ' must keep this order to map values to the right names.
                Dim belgetutar As String = retCrdt.GetNextParam
                Dim provizyon As String = retCrdt.GetNextParam
                Dim odemetutar As String = retCrdt.GetNextParam
                Dim taksitsayisi As String = retCrdt.GetNextParam
                Dim AcquiredID As String = retCrdt.GetNextParam
                Dim Bin As String = retCrdt.GetNextParam
                Dim IssuererID As String = retCrdt.GetNextParam
                Dim altislemtip As String = retCrdt.GetNextParam 'alt islem tipi
                Dim KartNo As String = retCrdt.GetNextParam
                Dim ekBilgi As String = retCrdt.GetNextParam

                bridge.Log(String.Format("İşlem Tutarı   :{0}", Tutar.ToString))
                bridge.Log(String.Format("Ödeme Toplamı  :{0}", odemetutar))
                bridge.Log(String.Format("Belge Tutarı   :{0}", belgetutar))
                bridge.Log(String.Format("Taksit sayısı  :{0}", taksitsayisi))
                bridge.Log(String.Format("Provizyon kodu :{0}", provizyon))
                bridge.Log(String.Format("ACQUIRER ID    :{0}", AcquiredID))
                bridge.Log(String.Format("BIN            :{0}", Bin))
                bridge.Log(String.Format("ISSUERER ID    :{0}", IssuererID))
                bridge.Log(String.Format("Alt İşlem Tipi :{0}", altislemtip))

                ' Set before Close so the value is already in place when the closing form returns
                ' control to its caller.
                islemonay = 1
                Me.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
            islemonay = 0
        End Try
    End Sub


    Private Sub FrmTahsilatGirisPos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
        Catch ex As Exception

        End Try
    End Sub


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            islemonay = 0
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the "Nakit" and "Ödeme Alındı" buttons; an exception is reported and leaves the
    ''' dialog open.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click, SimpleButton4.Click
        Try
            Dim response As New CPResponse(bridge.Printer.PrintPayment(1, 1, Tutar))
            If response.ErrorCode = 0 Then
                islemonay = 2
                Me.Close()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
            islemonay = 0
        End Try
    End Sub

    Private Sub FrmTahsilatGirisPos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmTahsilatGirisPos_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Runs on the UI thread during Load, so the form stays unpainted for the 1.5 seconds
            ' before the card flow starts.
            Threading.Thread.Sleep(1500)
            SimpleButton2_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub
End Class
