' Lists products stored in a fiscal printer, writes one product back, and prints Z or end-of-day
' reports or interrupts the current one, all through the printer held by the bridge given to the
' constructor. Products read from the printer go into an in-memory table that is bound to the grid
' once, in the constructor. Each button handler catches its own exceptions and logs them through
' the bridge, so the form stays open after a printer error.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrinting
Imports Hugin.POS.CompactPrinter
Imports ObredexHizliSatisLibrary

Public Class FrmOkcBilgileri
    ''' <summary>
    ''' Set only in the constructor. Every printer call and log call goes through it.
    ''' </summary>
    Private bridge As ObredexHizliSatisLibrary.IBridge
    Dim dtplu As New DataTable
    Public PluNo As Integer = 0
    Public Barcode As String = ""
    Public StkCins As String = ""
    Public Price As Decimal = 0.00D
    Public Department As Integer = 0
    Public Weighable As Integer = 0
    Public SubCategory As Integer = 0

    Public Sub New(fbridge As ObredexHizliSatisLibrary.IBridge)
        InitializeComponent()
        bridge = fbridge
        ' Rows.Add in SimpleButton1_Click passes its values by position in this column order, so
        ' any change to the column order must be matched there.
        dtplu.Columns.Add("PLUID", GetType(Integer))
        dtplu.Columns.Add("PLUNAME", GetType(String))
        dtplu.Columns.Add("DEPID", GetType(Integer))
        dtplu.Columns.Add("PRICE", GetType(Decimal))
        dtplu.Columns.Add("BARCODE", GetType(String))
        dtplu.Columns.Add("SUBCATEGORY", GetType(Integer))
        dtplu.Columns.Add("WEIGHABLE", GetType(Integer))
        dtplu.Columns.Add("COMMIT", GetType(Boolean))

        GridControl1.DataSource = dtplu
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            dtplu.Rows.Clear()
            Dim resp As CPResponse = Nothing

            ' The text must hold two numbers joined by '-', as in "1-10". Without a '-' the second
            ' index throws, the catch logs it and the grid stays empty.
            Dim PluListe() As String = txtPluAddress.Text.Split("-"c)
            Dim Pstart As Integer = CInt(PluListe(0))
            Dim Pend As Integer = CInt(PluListe(1))
            ' The range is inclusive: "3-5" queries 3, 4 and 5. If the start is greater than the
            ' end, nothing is queried.
            For i As Integer = Pstart To Pend
                resp = New CPResponse(bridge.Printer.GetProduct(i))
                ' A number that returns a nonzero error code is skipped without any message.
                If resp.ErrorCode = 0 Then
                    ' These public fields are overwritten for each product read. After a scan they
                    ' hold the last product whose error code was 0, or their earlier values if
                    ' none was.
                    PluNo = i
                    ' Each GetNextParam call takes the next field, so the name, department, price,
                    ' weighable, barcode and subcategory reads must stay in the order the response
                    ' lays them out.
                    StkCins = resp.GetNextParam
                    Department = CInt(resp.GetNextParam)
                    Price = Decimal.Parse(resp.GetNextParam)
                    Weighable = Integer.Parse(resp.GetNextParam)
                    Barcode = resp.GetNextParam
                    SubCategory = Integer.Parse(resp.GetNextParam)
                    ' Rows added before an exception stay in the grid, because the catch block
                    ' does not clear the table.
                    dtplu.Rows.Add(PluNo, StkCins, Department, Price, Barcode, SubCategory, Weighable, False)
                End If
            Next

        Catch ex As Exception
            bridge.Log("İŞLEM BAŞARISIZ: " + ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        Try
            Dim resp As CPResponse = Nothing
            resp = New CPResponse(bridge.Printer.SaveProduct(12, "deneme2", 2, 199D, 2, "123456789".ToString, 0))
            If resp.ErrorCode = 0 Then
                ' The printer's message for the returned error code is shown whether or not the
                ' code is 0.
                MsgBox(resp.ErrorMessage(resp.ErrorCode).ToString)
            Else
                MsgBox(resp.ErrorMessage(resp.ErrorCode).ToString)
            End If

        Catch ex As Exception
            bridge.Log("İŞLEM BAŞARISIZ: " + ex.Message)
            MsgBox("İŞLEM BAŞARISIZ: " + ex.Message)
        End Try
    End Sub

    Private Sub btnReportContent_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnPrintZReports_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnPrintZReport_Click(sender As Object, e As EventArgs) Handles btnPrintZReport.Click
        txtResult.Text = ""
        Dim printTarget As Integer = GetPrintTarget()
        Dim resp As CPResponse = Nothing
        Dim reportData As String

        Try


            ' A button caption of exactly "RAPOR AL" starts a report. Any other caption interrupts
            ' the current one.
            If btnPrintZReport.Text = "RAPOR AL" Then

                If rbtnZReport.Checked Then
                    ' With no return documents, the single-argument overload is called. Otherwise
                    ' the count, amount and drawer flag are passed instead.
                    If numerCountReturnDocZ.Value = 0 Then
                        resp = New CPResponse(bridge.Printer.PrintZReport(GetPrintTarget))

                    Else
                        Dim returnDocCount As Integer = Convert.ToInt32(numerCountReturnDocZ.Value)
                        Dim returnDocAmount As Decimal = numerAmountReturnDocZ.Value
                        resp = New CPResponse(bridge.Printer.PrintZReport(returnDocCount, returnDocAmount, cbxAffectDrawerZ.Checked))
                    End If

                ElseIf rbtnEndDay.Checked Then
                    resp = New CPResponse(bridge.Printer.PrintEndDayReport())
                End If
            Else
                InterruptReport()

            End If

        Catch ex As Exception
            bridge.Log("İŞLEM BAŞARISIZ: " + ex.Message)
        End Try

        ' This also runs after a logged exception. resp is still Nothing on the interrupt path, or
        ' if neither radio button is checked.
        If resp IsNot Nothing Then
            ' Parameter index 3 of the response holds the report text that is shown in txtResult.
            reportData = resp.GetParamByIndex(3)
            If Not String.IsNullOrEmpty(reportData) Then
                txtResult.Text = reportData
            End If
        End If
    End Sub

    Private Sub InterruptReport()
        Dim resp As CPResponse = Nothing
        Try
            ' The response is not used here. Only exceptions are logged.
            resp = New CPResponse(bridge.Printer.InterruptReport())
        Catch ex As Exception
            bridge.Log("İŞLEM BAŞARISIZ: " + ex.Message)
        End Try
    End Sub

    Private Function GetPrintTarget() As Integer
        Dim printTarget As Integer = 0
        ' The local variable always starts at 0, so this function always returns 1.
        If printTarget = 0 Then printTarget = 1
        Return printTarget
    End Function

End Class
