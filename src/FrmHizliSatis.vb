Imports ObredexCommon.Obredex.Editors
Imports ObredexHizliSatisLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmHizliSatis
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents so a Handles clause can bind to it. Assigning a
    ''' different instance to one of these fields moves those handlers to the new instance and
    ''' detaches them from the old one.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' LayoutControlGroup1 is a group that LayoutControl1 arranges items into. The layout engine
    ''' sizes and places each item inside it, so setting Location or Size directly on a hosted
    ''' control is overridden the next time the layout is calculated.
    ''' </summary>
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' A PictureEdit shows the image held in its EditValue; when that value is Nothing the box
    ''' stays blank.
    ''' </summary>
    Friend WithEvents txtresim As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' Each LayoutControlItem wraps exactly one control inside the layout. The numbers in these
    ''' names do not follow the declaration order (5, 6, 9, 12, 15, then 7), so a name says nothing
    ''' about where the item sits on screen.
    ''' </summary>
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtcarkod As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' SimpleButton1 through SimpleButton15 share one type and differ only by number. A single
    ''' method can list several of them in its Handles clause and tell them apart through its sender
    ''' argument.
    ''' </summary>
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The Text of these boxes is a String. Totals need an explicit conversion, and CDec("") throws
    ''' InvalidCastException, so an empty box must be handled before doing arithmetic with its
    ''' value.
    ''' </summary>
    Friend WithEvents txtMalTop As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Decimal-to-String conversion follows the current culture. Where the comma is the decimal
    ''' separator, a total of 1234.5 is written as "1234,5", and CDec reads that text back correctly
    ''' only under the same culture.
    ''' </summary>
    Friend WithEvents txtKdvTop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' txtGenelTop is a TextEdit like the other total boxes, so the same empty-text and culture
    ''' rules apply when its Text is read as a number.
    ''' </summary>
    Friend WithEvents txtGenelTop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A SimpleSeparator draws a thin dividing line between layout items and hosts no control of
    ''' its own.
    ''' </summary>
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents txtcarunvan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' btnyukari, btnasagi, btnsil and btndegistir are plain SimpleButtons. Until a handler is
    ''' bound through WithEvents, a click on any of them does nothing.
    ''' </summary>
    Friend WithEvents btnyukari As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnasagi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnsil As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btndegistir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A GridControl displays rows from its DataSource through its MainView, so it stays empty
    ''' until a DataSource is assigned.
    ''' </summary>
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtAciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' txtKrediLimit and txtbakiye hold text, and string comparison goes character by character.
    ''' For example, "900" &gt; "1000" is True, so both values must be converted to numbers before
    ''' comparing them.
    ''' </summary>
    Friend WithEvents txtKrediLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtbakiye As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem51 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Bar1 is a DevExpress toolbar. Its BarButtonItem entries raise ItemClick rather than Click,
    ''' so any Handles clause for them must name ItemClick.
    ''' </summary>
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtOzKod2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem52 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' An EmptySpaceItem takes up spare room in the layout so the items next to it keep their
    ''' intended sizes.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' TileView2 shows each data row of GridControl1 as a tile instead of a table row. What a tile
    ''' displays comes from the view's tile template, not from the column order.
    ''' </summary>
    Friend WithEvents TileView2 As DevExpress.XtraGrid.Views.Tile.TileView
    ''' <summary>
    ''' GridColumn1 through GridColumn7 are TileViewColumns despite their names. Each one reads the
    ''' data field named by its FieldName, and a column can supply values to a tile even when it is
    ''' not shown as a separate element.
    ''' </summary>
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A LabelControl only displays text; the user cannot edit it.
    ''' </summary>
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' btnNakit, btnKrediKarti and btnAcikHesap are separate buttons, each with its own Click
    ''' event, so each one can be bound to a different handler.
    ''' </summary>
    Friend WithEvents btnNakit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnKrediKarti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAcikHesap As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem55 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This is a public field and is Nothing until whoever opens the form assigns it. Any member
    ''' that uses it before then throws NullReferenceException.
    ''' </summary>
    Public bridge As IBridge

End Class
