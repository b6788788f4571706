' Shows the approved ODEMETIP rows for one payment kind and returns the row the user picks. The
' constructor stores the kind before loading the grid. A double-click adds the focused row's code
' and description to Result and closes the dialog with OK. Load sets the title from the kind.
Imports ObredexHizliSatisLibrary
Imports ObredexForms
Imports DevExpress.XtraGrid.Views.Base
Public Class FrmOdemTipList
    Dim isl As New ObredexHizliSatisLibrary.Program
    Private frmtahsilat As FrmTahsilatGiris
    Private frmtanim As FrmTanimlar
    Dim tip As OdemTip
    Public Result As New List(Of IResult)

    ''' <summary>
    ''' These numbers are what the query compares against ODETIPISLEMNO.
    ''' </summary>
    Enum OdemTip
        Nakit = 2
        KrediKartı = 6
    End Enum
    Class IResult
        Property ODETIPKOD As String
        Property ODETIPACIKLAMA As String
    End Class

    Public Sub New(ftip As OdemTip)

        ' Bu çağrı Windows Form Tasarımcı tarafından gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç talimatlarını ekleyin.
        tip = ftip
        ' tip must be set first, because liste builds its query from it.
        liste()
        isl.grid_oku(Name, Gridview1)

    End Sub
    Sub liste()
        Try
            ' For example, Nakit gives CInt = 2, so the filter becomes ODETIPISLEMNO='2'.
            isl.Grid_doldur(GridSplitContainer1Grid, "select * from ODEMETIP WITH(NOLOCK) WHERE ODETIPONAY=1 AND ODETIPISLEMNO='" & CInt(tip) & "' ORDER BY ODETIPSIRANO")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub GridView1_ColumnPositionChanged(sender As Object, e As EventArgs) Handles Gridview1.ColumnPositionChanged
        Try
            isl.grid_yaz(Name, sender)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_ColumnWidthChanged(sender As Object, e As ColumnEventArgs) Handles Gridview1.ColumnWidthChanged
        Try
            isl.grid_yaz(Name, sender)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridSplitContainer1Grid_DoubleClick(sender As Object, e As EventArgs) Handles GridSplitContainer1Grid.DoubleClick
        ' A negative handle means no data row is focused, so nothing is added.
        If Gridview1.FocusedRowHandle < 0 Then Exit Sub
        Result.Add(New IResult() With {.ODETIPKOD = Gridview1.GetFocusedRowCellValue("ODETIPKOD").ToString.Trim, .ODETIPACIKLAMA = Gridview1.GetFocusedRowCellValue("ODETIPACIKLAMA").ToString.Trim})
        ' Setting DialogResult closes the modal form; the caller then reads Result.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub FrmPosList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If tip = OdemTip.Nakit Then
                Text = "Kasa Listesi"
            Else
                Text = "Pos Listesi"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridSplitContainer1Grid_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridSplitContainer1Grid.EditorKeyDown, GridSplitContainer1Grid.KeyDown
        Try
            ' Enter closes the form without adding anything to Result.
            If e.KeyCode = Keys.Enter Then Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
