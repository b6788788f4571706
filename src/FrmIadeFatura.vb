' Designer-generated half of a DevExpress form, declaring its editors, buttons, tabs and grid as
' fields and releasing its component container on disposal. Setup of these controls and their
' handlers lives in other parts of the partial class. The only non-control state is one public
' string field.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmIadeFatura
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container exists only when the designer added non-control components, and disposing
        ' is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both paths so the form's own window handle and child controls are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach through Handles clauses, and
    ''' assigning a new object to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtBarKod2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStkKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtKdvYuz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnyukari As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnasagi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnsil As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BunifuElipse2 As ns1.BunifuElipse
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is a grid in-place editor definition rather than a standalone control, so
    ''' it only shows inside a grid cell.
    ''' </summary>
    Friend WithEvents SecIslemTip As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtneden As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtCarKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRefNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtGiderNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtIadeRefNo As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Plain public field with no change notification, so any code holding the form can read or
    ''' overwrite it at any time.
    ''' </summary>
    Public CarUnvan As String
End Class
