''' <summary>
''' Shows a searchable pick list of cash box records (KASAKART rows with KASCALFLAG=1) and hands the
''' chosen row back to the form that opened it. The constructor used stores one caller reference.
''' Double-click or Enter copies the focused row's KASKOD and, for most callers, KASADI into that
''' caller's text boxes, then closes. The grid layout is loaded in every constructor through
''' grid_oku and saved through grid_yaz whenever a column is moved or resized.
''' </summary>
Public Class FrmKasaList
    Dim isl As New ObredexHizliSatisLibrary.Program
    Dim frmtahsilat As FrmTahsilatGiris
    Dim fkasahar As FrmKasaHar
    ''' <summary>
    ''' Picks which pair of FrmKasaHar boxes is filled: True fills the counterpart code/title boxes,
    ''' False fills its own cash box code/name boxes.
    ''' </summary>
    Dim karsiflag As Boolean
    Dim frmtanim As FrmTanimlar
    ''' <summary>
    ''' With no caller stored, choosing a row only closes the form.
    ''' </summary>
    Sub New()
        InitializeComponent()
        LookAndFeel.TouchUIMode = ObredexHizliSatisLibrary.Program.touchmode
        isl.grid_oku(Name, GridControl1)
    End Sub
    Sub New(ByVal ffrmtanim As FrmTanimlar)
        InitializeComponent()
        LookAndFeel.TouchUIMode = ObredexHizliSatisLibrary.Program.touchmode
        isl.grid_oku(Name, GridControl1)
        frmtanim = ffrmtanim
    End Sub
    Sub New(ByVal ftahsilat As FrmTahsilatGiris)
        InitializeComponent()
        LookAndFeel.TouchUIMode = ObredexHizliSatisLibrary.Program.touchmode
        isl.grid_oku(Name, GridControl1)
        frmtahsilat = ftahsilat
    End Sub
    Sub New(ByVal ffkasahar As FrmKasaHar, ByVal fkarsiflag As Boolean)
        InitializeComponent()
        LookAndFeel.TouchUIMode = ObredexHizliSatisLibrary.Program.touchmode
        isl.grid_oku(Name, GridControl1)
        fkasahar = ffkasahar
        karsiflag = fkarsiflag
    End Sub
    Sub liste()
        Try
            ' The search text is trimmed, uppercased and has quotes doubled so it stays inside the
            ' SQL literal, with * turned into the % wildcard. The value is matched against code, a
            ' space and the name, with % on both ends, so typing "ab*c" yields LIKE '%AB%C%' and
            ' an empty box returns every flagged row.
            isl.Grid_doldur(GridControl1, "select * from KASAKART WITH(NOLOCK) WHERE KASCALFLAG=1 AND KASKOD + ' ' + KASADI LIKE '%' + '" & Replace(Replace(txtara.Text.Trim.ToUpper, "'", "''"), "*", "%") & "' + '%' ORDER BY KASKOD")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub GridView1_ColumnPositionChanged(sender As Object, e As EventArgs) Handles GridView1.ColumnPositionChanged

        Try
            ' Errors while saving the layout are swallowed so column moves never interrupt the
            ' user.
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

    Private Sub FrmKasaList_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' The first query runs on Shown, after construction and layout loading.
            liste()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonEdit1_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            ' Every keystroke re-runs the query.
            liste()
            If txtara.Text.Trim = "" Then
                ' The button's glyph switches depending on whether the box is empty.
                txtara.Properties.Buttons(0).Kind = CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines)
            Else
                txtara.Properties.Buttons(0).Kind = CType(2, DevExpress.XtraEditors.Controls.ButtonPredefines)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtara.ButtonClick
        Try
            ' Clearing the text raises TextChanged, which reloads the full list.
            If txtara.Text.Trim <> "" Then txtara.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' Only the first non-Nothing caller in this order is filled.
            If frmtahsilat IsNot Nothing Then
                frmtahsilat.txtkaskod.Text = GridView1.GetFocusedRowCellValue("KASKOD").ToString.Trim
                frmtahsilat.txtkasadi.Text = GridView1.GetFocusedRowCellValue("KASADI").ToString.Trim
            ElseIf frmtanim IsNot Nothing Then
                ' This caller receives the code only.
                frmtanim.txtKasKod.Text = GridView1.GetFocusedRowCellValue("KASKOD").ToString.Trim
            ElseIf fkasahar IsNot Nothing Then
                If karsiflag Then
                    fkasahar.txtkarsikod.Text = GridView1.GetFocusedRowCellValue("KASKOD").ToString.Trim
                    fkasahar.txtkarunvan.Text = GridView1.GetFocusedRowCellValue("KASADI").ToString.Trim
                Else
                    fkasahar.txtkaskod.Text = GridView1.GetFocusedRowCellValue("KASKOD").ToString.Trim
                    fkasahar.txtkasadi.Text = GridView1.GetFocusedRowCellValue("KASADI").ToString.Trim
                End If
            End If
            ' Closes even when no caller was stored.
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.EditorKeyDown, GridControl1.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click path; Escape closes without returning anything.
                GridControl1_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmKasaList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
