' Asks the user for an invoice document number and a printer before printing. The constructor
' proposes a number built as a prefix followed by a zero-padded counter, then fills the printer
' list and selects the default printer. Pressing OK checks the choices and copies them into the
' public fields EvrakNo and PrintName, then closes the form. The caller reads these fields after
' the form closes, and they stay empty if the form is cancelled.
Imports ObredexHizliSatisLibrary.Program

Public Class FrmFaturaNoGiris
    Dim HesEvrakNo As String = ""
    ''' <summary>
    ''' Written only by the OK handler, just before the form closes.
    ''' </summary>
    Public EvrakNo As String = ""
    Public PrintName As String = ""
    Private Msg As ObredexCommon.Obredex.Editors.Messages = New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    Dim isl As ObredexHizliSatisLibrary.Program = New ObredexHizliSatisLibrary.Program()
    Public Sub New(ByVal BelgeTipi As ObredexHizliSatisLibrary.Program.EFaturaKontrol.BelgeTipleri)
        InitializeComponent()
        ' Pads the counter with zeros up to ParamEvrHaneBoy digits, e.g. prefix "ABC", width 9 and
        ' number 42 give "ABC" + "0000000" + "42".
        If BelgeTipi = EFaturaKontrol.BelgeTipleri.FATURA Or BelgeTipi = EFaturaKontrol.BelgeTipleri.Kapat_Olden Then
            HesEvrakNo = ParamEvrOnTaki
            Dim bosluk As Integer = ParamEvrHaneBoy - ParamEvrNo.ToString().Length
            ' A counter longer than the width is appended whole, with no padding and no
            ' truncation.
            If bosluk < 0 Then
                bosluk = 0
                HesEvrakNo &= ParamEvrNo.ToString().Trim
            Else
                Dim Boşluklar = ""
                For i As Integer = 1 To bosluk
                    Boşluklar &= "0"
                Next
                HesEvrakNo &= Boşluklar & ParamEvrNo.ToString().Trim
            End If
            txtevrakno.Text = HesEvrakNo
        End If
        ' E-invoices use the same scheme with the e-document parameters; any other document type
        ' leaves the number box empty.
        If BelgeTipi = EFaturaKontrol.BelgeTipleri.EFATURA Then
            HesEvrakNo = ParamEEvrOnTaki
            Dim bosluk As Integer = ParamEEvrHaneBoy - ParamEEvrNo.ToString().Length
            If bosluk < 0 Then
                bosluk = 0
                HesEvrakNo &= ParamEEvrNo.ToString().Trim
            Else
                Dim Boşluklar = ""
                For i As Integer = 1 To bosluk
                    Boşluklar &= "0"
                Next
                HesEvrakNo &= Boşluklar & ParamEEvrNo.ToString().Trim
            End If
            txtevrakno.Text = HesEvrakNo
        End If
        ' Any error while listing printers is ignored, so the form still opens with whatever was
        ' filled in.
        Try
            txtyazici.Properties.Items.Clear()
            For Each printer As Object In Drawing.Printing.PrinterSettings.InstalledPrinters
                txtyazici.Properties.Items.Add(printer)

            Next
            Dim varyayılandeğer As Drawing.Printing.PrinterSettings = New Drawing.Printing.PrinterSettings
            ' Selecting by name only matches if the default printer's name is among the listed
            ' items.
            txtyazici.SelectedItem = varyayılandeğer.PrinterName
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btniptal_Click(sender As Object, e As EventArgs) Handles btniptal.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btntamam_Click(sender As Object, e As EventArgs) Handles btntamam.Click
        Try
            If txtyazici.SelectedIndex = -1 Then
                Msg.Mesaj("Lütfen Yazıcı Seçimi Yapınız ...", True)
            Else
                ' An empty number is accepted only after the user confirms.
                If txtevrakno.Text.Trim = "" Then
                    If Msg.Sor("Evrak No Belirtilmemiş Yinede Fatura Basım İşlemine Devam Etmek İstediğinizden Emin misiniz ...", True) = Windows.Forms.DialogResult.OK Then
                    Else
                        Exit Sub
                    End If
                End If
                EvrakNo = txtevrakno.Text.Trim
                PrintName = txtyazici.SelectedItem.ToString.Trim
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmFaturaNoGiris_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
