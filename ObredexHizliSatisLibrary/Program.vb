Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCommon

Namespace ObredexHizliSatisLibrary

    ''' <summary>
    ''' Session state of the POS (shared fields, filled by the host at start-up) and the helper
    ''' methods the forms call through an instance ("isl"). The constructor does nothing: forms
    ''' create instances in field initialisers.
    ''' </summary>
    Partial Public Class Program

#Region "Shared state (set by the host before the forms open)"
        ''' <summary>The one connection to the local POS database. Never Nothing; callers open and close it.</summary>
        Public Shared baglan As New SqlConnection()
        Public Shared touchmode As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.False

        ' Logged-in user (TKULDETAY).
        Public Shared KULKOD As String = ""
        Public Shared KULADI As String = ""
        Public Shared KULDEPARTMAN As String = ""

        ' Database names: local POS database (same catalog as baglan), POS database on the main
        ' server, company database on the main server, and the main server's address and login.
        Public Shared ObredexName As String = ""
        Public Shared AnaObredexName As String = ""
        Public Shared SirketName As String = ""
        Public Shared AnaServerName As String = ""
        Public Shared AnaSqlUser As String = ""
        Public Shared AnaSqlPassword As String = ""

        ' Company uses e-invoice / e-archive.
        Public Shared EFatura As Boolean
        Public Shared EArsiv As Boolean

        ''' <summary>Default sale price-list number (STKFIYNO); "0" or "" = not set.</summary>
        Public Shared ParamSatisFiyNo As String = ""
        ''' <summary>Default (walk-in) customer code.</summary>
        Public Shared ParamCarKod As String = ""
        ' Cash payment: ODEMETIP code and name, KASAKART code.
        Public Shared ParamKasKod As String = ""
        Public Shared ParamKasAdi As String = ""
        Public Shared ParamKasKartKod As String = ""
        ' Card (POS) payment: ODEMETIP code and name, card account code.
        Public Shared ParamPosKod As String = ""
        Public Shared ParamPosAdi As String = ""
        Public Shared ParamPosKartKod As String = ""
        ''' <summary>Depot / branch code.</summary>
        Public Shared ParamDepkod As String = ""
        ''' <summary>COM port of the scale.</summary>
        Public Shared ParamTeraziPort As String = ""

        ''' <summary>ISLEMTIP rows (ISLEMNO, ISLEMKOD): payment-type names.</summary>
        Public Shared ParamTblIslemtip As New DataTable()
        ''' <summary>BARKODBOY rows: weighed-barcode layouts.</summary>
        Public Shared ParamTartiTable As New DataTable()

        ' FATFISTIPI codes: invoice, receipt, return invoice, gift / information slip (0 = not defined).
        Public Shared ParamFatFisTip As Integer
        Public Shared ParamFisTip As Integer
        Public Shared ParamIadeFatFisTip As Integer
        Public Shared ParamHediyeFisTip As Integer

        ''' <summary>Next FATFISREFNO of the local database; the forms increment it after each commit.</summary>
        Public Shared ParamFatFisRefNo As Integer
        Public Shared ParamStkFisRefNo As Integer
        Public Shared ParamCarFisRefNo As Integer
        Public Shared ParamBanFisRefNo As Integer

        ' Paper invoice series (prefix, digit count, counter) and e-invoice series.
        Public Shared ParamEvrOnTaki As String = ""
        Public Shared ParamEvrHaneBoy As Integer
        Public Shared ParamEvrNo As Integer
        Public Shared ParamEEvrOnTaki As String = ""
        Public Shared ParamEEvrHaneBoy As Integer
        Public Shared ParamEEvrNo As Integer

        Public Shared ParamAcikHesCalFlag As Boolean
        Public Shared ParamHediyeCekCalFlag As Boolean
        ''' <summary>Cashier may change the price of items that are not weighed.</summary>
        Public Shared ParamFiyatDegFlag As Boolean
#End Region

        Public Sub New()
        End Sub

        ''' <summary>Which document FaturaYaz prints.</summary>
        Public Enum YazdirBelge
            Fatura = 0
            Fis = 1
            IadeFaturasi = 2
        End Enum

#Region "Numbers and VAT"
        ''' <summary>
        ''' A number printed in the current culture as SQL text: "" (or Nothing) gives "0", otherwise
        ''' every ',' becomes '.'. Applying it twice gives the same result.
        ''' </summary>
        Public Function rakamcevir(ByVal deger As String) As String
            If String.IsNullOrEmpty(deger) Then Return "0"
            Return deger.Replace(",", ".")
        End Function

        ''' <summary>
        ''' VAT rate (percent) of each stock-card VAT group STKGENKDVNO. Group n is the rate that
        ''' FrmTahsilatGiris sends to fiscal-register department n: 1 = 0 %, 2 = 1 %, 3 = 8 %,
        ''' 4 = 18 %, 5 = 10 %, 6 = 20 %.
        ''' </summary>
        Private Shared ReadOnly KdvOranlari As New Dictionary(Of Integer, Decimal) From {
            {1, 0D}, {2, 1D}, {3, 8D}, {4, 18D}, {5, 10D}, {6, 20D}}

        ''' <summary>VAT percent of VAT group kdvNo (1..6); any other group is an error.</summary>
        Public Function kdvoran(ByVal kdvNo As Integer) As Decimal
            Dim oran As Decimal
            If KdvOranlari.TryGetValue(kdvNo, oran) Then Return oran
            Throw New ArgumentOutOfRangeException(NameOf(kdvNo), kdvNo, "Tanımsız KDV grubu: " & kdvNo & " (geçerli gruplar 1-6)")
        End Function

        ''' <summary>VAT percent of a VAT group given as text (e.g. STKGENKDVNO read from a reader).</summary>
        Public Function kdvoran(ByVal kdvNo As String) As Decimal
            Dim n As Integer
            If Not Integer.TryParse(If(kdvNo, "").Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, n) Then
                Throw New ArgumentException("Geçersiz KDV grubu: '" & kdvNo & "'", NameOf(kdvNo))
            End If
            Return kdvoran(n)
        End Function
#End Region

#Region "Grids"
        ''' <summary>Runs a SELECT on baglan and shows the result in grid.</summary>
        Public Sub Grid_doldur(ByVal grid As GridControl, ByVal sql As String)
            Dim dt As New DataTable()
            Dim wasOpen As Boolean = baglan.State = ConnectionState.Open
            If Not wasOpen Then baglan.Open()
            Try
                Using cmd As New SqlCommand(sql, baglan), da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            Finally
                If Not wasOpen Then baglan.Close()
            End Try
            grid.DataSource = dt
        End Sub

        ' Views whose layout is being restored: their column events must not save a half-restored layout.
        Private Shared ReadOnly Restoring As New HashSet(Of BaseView)

        Private Shared Function LayoutFile(ByVal formName As String, ByVal view As BaseView) As String
            Return Islemler.LayoutFile(Islemler.LayoutPath, KULKOD, formName, view.Name)
        End Function

        ''' <summary>Restores the column layout saved for this form and view, if there is one.</summary>
        Public Sub grid_oku(ByVal formName As String, ByVal view As BaseView)
            If view Is Nothing Then Return
            Dim file As String = LayoutFile(formName, view)
            If Not IO.File.Exists(file) Then Return
            Restoring.Add(view)
            Try
                view.RestoreLayoutFromXml(file)
            Finally
                Restoring.Remove(view)
            End Try
        End Sub

        ''' <summary>Restores the layout of the grid's main view.</summary>
        Public Sub grid_oku(ByVal formName As String, ByVal grid As GridControl)
            If grid Is Nothing Then Return
            grid_oku(formName, grid.MainView)
        End Sub

        ''' <summary>Saves the column layout of the view under the form name (called on column moves and resizes).</summary>
        Public Sub grid_yaz(ByVal formName As String, ByVal view As BaseView)
            If view Is Nothing OrElse Restoring.Contains(view) Then Return
            Dim file As String = LayoutFile(formName, view)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            view.SaveLayoutToXml(file)
        End Sub

        ''' <summary>Saves the layout of the grid's main view.</summary>
        Public Sub grid_yaz(ByVal formName As String, ByVal grid As GridControl)
            If grid Is Nothing Then Return
            grid_yaz(formName, grid.MainView)
        End Sub
#End Region

    End Class

End Namespace
