''' <summary>
''' Customer list and picker: lists CARKART rows whose code or title matches txtara, and hands the
''' picked customer to the screen that opened it.
''' </summary>
Public Class FrmCarList
    Dim isl As New Program
    Dim frmhizlisatis As FrmHizliSatis
    Dim fkasahar As FrmKasaHar
    Sub New(ByVal ffrmhizlisatis As FrmHizliSatis)
        InitializeComponent()
        LookAndFeel.TouchUIMode = Program.touchmode
        isl.grid_oku(Name, GridControl1)
        frmhizlisatis = ffrmhizlisatis
    End Sub
    Sub New(ByVal ffkasahar As FrmKasaHar)
        InitializeComponent()
        LookAndFeel.TouchUIMode = Program.touchmode
        isl.grid_oku(Name, GridControl1)
        fkasahar = ffkasahar
    End Sub
    ''' <summary>For any other screen: secildi gets the picked customer's code.</summary>
    Dim secildi As Action(Of String)
    Sub New(ByVal fsecildi As Action(Of String))
        Me.New(CType(Nothing, FrmHizliSatis))
        secildi = fsecildi
    End Sub
    Sub liste()
        Try
            ' As in FrmKasaList, * in the typed text is the LIKE wildcard.
            Dim komut As New SqlClient.SqlCommand("select CARKOD,CARUNVAN from CARKART WITH(NOLOCK) WHERE CARKOD + ' ' + CARUNVAN LIKE @ara ORDER BY CARKOD", Program.baglan)
            komut.Parameters.AddWithValue("@ara", "%" & txtara.Text.Trim.ToUpper.Replace("*", "%") & "%")
            Dim dt As New DataTable
            Dim sadp As New SqlClient.SqlDataAdapter(komut)
            sadp.Fill(dt)
            GridControl1.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView1_ColumnWidthChanged(sender As Object, e As EventArgs) Handles GridView1.ColumnWidthChanged, GridView1.ColumnPositionChanged
        isl.grid_yaz(Name, sender)
    End Sub
    Private Sub FrmCarList_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        liste()
    End Sub
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        liste()
    End Sub
    Private Sub txtara_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtara.ButtonClick
        txtara.Text = ""
    End Sub
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' With no focused row the cell value is Nothing and ToString throws, so the form stays open.
            Dim carkod = GridView1.GetFocusedRowCellValue("CARKOD").ToString.Trim
            If frmhizlisatis IsNot Nothing Then frmhizlisatis.CariGetir(carkod)
            If fkasahar IsNot Nothing Then fkasahar.carigetir(carkod)
            If secildi IsNot Nothing Then secildi(carkod)
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FrmCarList_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(sender, e)
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
