Imports ObredexCommon
Imports ObredexHizliSatisLibrary
''' <summary>
''' Product lookup list that hands the double-clicked stock code back to whichever caller
''' constructed it: the quick-sale form, the quick-menu definition form, or a callback.
''' </summary>
Public Class FrmStkList
    Dim isl As New ObredexHizliSatisLibrary.Program

    Dim frmhizlisatis As FrmHizliSatis
    Dim frmHizliMenu As FrmTanimHizliMenu

    Sub New(ffrmhizlisatis As FrmHizliSatis)
        InitializeComponent()
        frmhizlisatis = ffrmhizlisatis
    End Sub

    Sub New(ffrmHizliMenu As FrmTanimHizliMenu)
        InitializeComponent()
        Me.frmHizliMenu = ffrmHizliMenu
    End Sub

    ''' <summary>For any other screen: secildi gets the picked product's code.</summary>
    Dim secildi As Action(Of String)
    Sub New(fsecildi As Action(Of String))
        ' Chains to the parameterless constructor so InitializeComponent runs before the callback
        ' is stored.
        Me.New()
        secildi = fsecildi
    End Sub

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Overloads Sub liste()
        Try

            ' Matches rows whose code, a space and the name contain the typed text, with quotes
            ' doubled and each * turned into %; "ab*cd" becomes LIKE '%ab%cd%'. FIYAT is the first
            ' price row for the configured sale price number, or 0 when none exists.
            isl.Grid_doldur(GridControl1, "select *,ISNULL((SELECT TOP 1 STKFIYTUTAR FROM " & Program.ObredexName & "..STKFIYAT WHERE STKFIYSTKKOD=STKKOD AND 
STKFIYNO='" & Program.ParamSatisFiyNo & "'),0) FIYAT from STKKART WITH(NOLOCK) WHERE STKKOD + ' ' + STKCINSI LIKE '%' + '" & Replace(Replace(ButtonEdit1.Text.Trim, "'", "''"), "*", "%") & "' + '%'")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub GridView1_ColumnPositionChanged(sender As Object, e As EventArgs) Handles GridView1.ColumnPositionChanged
        Try
            ' Saves the grid layout under this form's name whenever a column moves; failures are
            ' ignored.
            isl.grid_yaz(Name, sender)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_ColumnWidthChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.ColumnEventArgs) Handles GridView1.ColumnWidthChanged
        Try
            isl.grid_yaz(Name, sender)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmStkList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Restores the layout saved by grid_yaz when the form opens.
            isl.grid_oku(Name, GridView1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonEdit1_KeyDown(sender As Object, e As KeyEventArgs) Handles ButtonEdit1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                liste()
            ElseIf e.KeyCode = Keys.Delete Then
                ButtonEdit1.Text = ""
                ' Delete empties both the search box and the grid.
                GridControl1.DataSource = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            Dim stkkod = GridView1.GetFocusedRowCellValue("STKKOD").ToString.Trim
            ' The first non-Nothing target wins; the form closes only if one is set.
            If frmhizlisatis IsNot Nothing Then
                ' A "*" already in the barcode box keeps the text and appends the code ("3*" plus
                ' "A1" gives "3*A1"); otherwise the code replaces it.
                frmhizlisatis.txtbarkod.Text = If(frmhizlisatis.txtbarkod.Text.IndexOf("*") > -1, frmhizlisatis.txtbarkod.Text & stkkod, stkkod)
                frmhizlisatis.UrunGetir()
                Close()
            ElseIf frmHizliMenu IsNot Nothing Then
                frmHizliMenu.txtBarkod.Text = stkkod
                Close()
            ElseIf secildi IsNot Nothing Then
                secildi(stkkod)
                Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
