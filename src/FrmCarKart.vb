Imports System.Net.Mail
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Imports ObredexCommon.Obredex.Editors
Imports ObredexHizliSatisLibrary.IslCari
Imports ObredexHizliSatisLibrary.DbContext.IslContext.IslContext
Imports ObredexHizliSatisLibrary.WsIslServer.IslServerService

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmCarKart
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Container for the form's non-visual components. This class is designer-generated, so the
    ''' Windows Forms designer owns these declarations and rewrites them when the form is edited;
    ''' changes made here by hand can be lost.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' SpinEdit.Value is a Decimal even when a whole number is entered, so code that stores it in
    ''' an integer field has to convert it.
    ''' </summary>
    Friend WithEvents CARMUAFGUN As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CAROZELKARTNO As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Holds Nothing until assigned, so any member that reads it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim isl As ObredexHizliSatisLibrary.Program
    Dim Msg As Messages

    ''' <summary>
    ''' Dim at class level declares a Private field, so these three flags are visible only inside
    ''' this form and start as False on every new instance.
    ''' </summary>
    Dim Bekle As Boolean
    Dim GridGuncelle As Boolean
    Dim TcGuncelle As Boolean

    ''' <summary>
    ''' Loads customer carkod: each CARKART column goes into the editor of the same name, and the
    ''' identity number from KIMLIKLER.
    ''' </summary>
    Public Sub EskiCari(carkod As String)
        Dim dt As New DataTable
        Dim komut As New SqlCommand("select TOP 1 * from CARKART WITH(NOLOCK) WHERE CARKOD=@carkod", ObredexHizliSatisLibrary.Program.baglan)
        komut.Parameters.AddWithValue("@carkod", carkod)
        Dim sadp As New SqlDataAdapter(komut)
        sadp.Fill(dt)
        If dt.Rows.Count = 0 Then Return
        For Each kolon As DataColumn In dt.Columns
            Dim deger = dt.Rows(0)(kolon)
            For Each edit In Controls.Find(kolon.ColumnName, True).OfType(Of BaseEdit)()
                If TypeOf edit Is CheckEdit Then
                    CType(edit, CheckEdit).Checked = deger.ToString.Trim = "1"
                Else
                    edit.EditValue = If(IsDBNull(deger), Nothing, If(TypeOf deger Is String, deger.ToString.Trim, deger))
                End If
            Next
        Next
        komut.CommandText = "select TOP 1 KIMMERNISNO from KIMLIKLER WITH(NOLOCK) WHERE KIMKOD=@carkod"
        If komut.Connection.State = ConnectionState.Open Then komut.Connection.Close()
        komut.Connection.Open()
        KIMMERNISNO.Text = If(komut.ExecuteScalar(), "").ToString.Trim
        komut.Connection.Close()
    End Sub

End Class
