' A DevExpress form's designer-managed parts: a grid with fourteen columns, a date editor, four
' check boxes, four buttons, a label and a group box, plus a SQL connection and two helper objects
' created with every instance. The constructor calls InitializeComponent, and Dispose releases the
' designer's component container before handing off to the base form.
Imports DevExpress.XtraEditors.Mask
Imports System.Data.SqlClient
Imports ObredexCommon.Characters
Imports DevExpress.XtraGrid
Imports ObredexCommon.Extensions
Imports DevExpress.Utils.VisualEffects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmTransfer
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in the partial class bind with Handles clauses, and Friend lets
    ''' other code in the same assembly reach these controls.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtTarih As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkFis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFatura As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkBilgiFisi As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' A New SqlConnection starts closed with no connection string, so it must be configured and
    ''' opened before use.
    ''' </summary>
    Dim AnaBaglan As New SqlConnection
    ''' <summary>
    ''' Field initializers run on every construction, before the constructor body, so these objects
    ''' exist before InitializeComponent runs.
    ''' </summary>
    Dim Isl As New ObredexHizliSatisLibrary.Program
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent assigns them, so it must run
    ''' before any code touches the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed objects must be left alone, and
        ' components is Nothing when no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
