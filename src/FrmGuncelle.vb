' Copies a chosen set of tables from a source SQL Server connection into a target one, replacing
' what the target holds. Each check box selects a group of tables. The update button starts
' BackgroundWorker1, whose DoWork first fills in-memory DataTables from AnaBaglan and closes it.
' It then opens Baglan and, inside one transaction, deletes and re-inserts the selected tables row
' by row. ProgressChanged moves the progress bar once per row; success closes the form and a write
' failure rolls back every group, while the selection controls stay disabled for the whole run.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors

Public Class FrmGuncelle
    ''' <summary>
    ''' Source connection for the read phase. The four-argument constructor replaces this instance
    ''' with the caller's own object, so opening and closing it here acts on the caller's
    ''' connection. The parameterless constructor only copies a connection string into the instance
    ''' created here.
    ''' </summary>
    Dim AnaBaglan As New SqlConnection
    ''' <summary>
    ''' Target connection for the write phase; every DELETE and INSERT runs on it under a single
    ''' transaction. The same ownership rule as AnaBaglan applies: with the four-argument
    ''' constructor it is the caller's object.
    ''' </summary>
    Dim Baglan As New SqlConnection
    ''' <summary>
    ''' Database name placed before ..TKULDETAY and ..ISLEMTIP in the read queries, so those two
    ''' tables are read from that database on the source server rather than from AnaBaglan's default
    ''' database.
    ''' </summary>
    Dim MasterName As String
    Dim AnaObredexName As String
    ''' <summary>
    ''' Tracks whether the form is the active window: Activated sets it True and Deactivate sets it
    ''' False. The KASAKART write loop copies it into the Visible property of txttoplamsayi and
    ''' txtaciklama on every row.
    ''' </summary>
    Dim MyHide As Boolean = False
    ''' <summary>
    ''' Set to True by the constructor when a connection setting is empty; Load then closes the form.
    ''' </summary>
    Dim Kapat As Boolean = False
    ''' <summary>
    ''' Built with the application name from Islemler.ApplicationName; every completion and error
    ''' text in this form is passed to its Mesaj method.
    ''' </summary>
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)
    ''' <summary>
    ''' Last row index of the table currently being written, that is Rows.Count - 1, used as the
    ''' loop bound and as the progress maximum. A table of 120 rows gives 119, so indices 0 to 119
    ''' are written and reported; an empty table gives -1, and the For loop body then does not run.
    ''' It is written from the worker thread and reset to 0 after a successful run.
    ''' </summary>
    Dim toplamsayi As Integer = 0
    ''' <summary>
    ''' Asks for connection details through a modal FrmConnection before this form is shown.
    ''' ShowDialog blocks, so the constructor continues only after the dialog is dismissed. If
    ''' either connection string or the master name comes back empty, Kapat is set and Form1_Load
    ''' closes the form at once.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        Dim _formbaglantibilgileri As New FrmConnection
        _formbaglantibilgileri.ShowDialog()
        ' Only the connection string text is copied, so Baglan and AnaBaglan stay separate
        ' SqlConnection objects from the dialog's own.
        Baglan.ConnectionString = _formbaglantibilgileri.baglan.ConnectionString
        AnaBaglan.ConnectionString = _formbaglantibilgileri.anabaglan.ConnectionString
        MasterName = _formbaglantibilgileri.mastername
        If Baglan.ConnectionString = "" Then
            Kapat = True
        End If
        If AnaBaglan.ConnectionString = "" Then
            Kapat = True
        End If
        If MasterName = "" Then
            Kapat = True
        End If
        ' CheckForIllegalCrossThreadCalls is a shared setting that applies to every control. With
        ' it False, DoWork can read the Checked properties and set ProgressBarControl1 values from
        ' the worker thread without the debugger raising InvalidOperationException.
        Control.CheckForIllegalCrossThreadCalls = False
        ' Sets the idle state that btnguncelle_Click leaves and that the success and failure paths
        ' restore: update and selection controls enabled, busy label hidden, progress and both
        ' text boxes cleared.
        btnguncelle.Enabled = True
        LabelControl1.Visible = False
        GroupControl1.Enabled = True
        GroupControl2.Enabled = True
        SimpleButton1.Enabled = True
        SimpleButton2.Enabled = True
        ProgressBarControl1.EditValue = 0
        txtaciklama.Text = ""
        txttoplamsayi.Text = ""
    End Sub
    ''' <summary>
    ''' Takes ready connection objects and database names from the caller instead of asking through
    ''' FrmConnection. Kapat stays False on this path, so Form1_Load always keeps the form open. The
    ''' connections are kept by reference, and DoWork opens and closes them.
    ''' </summary>
    Public Sub New(ByVal fanabaglan As SqlClient.SqlConnection, ByVal fbaglan As SqlClient.SqlConnection, ByVal fmastername As String, ByVal FAnaObredexName As String)
        ' This call is required by the designer.
        InitializeComponent()
        AnaBaglan = fanabaglan
        Baglan = fbaglan
        AnaObredexName = FAnaObredexName
        Control.CheckForIllegalCrossThreadCalls = False
        btnguncelle.Enabled = True
        LabelControl1.Visible = False
        GroupControl1.Enabled = True
        GroupControl2.Enabled = True
        SimpleButton1.Enabled = True
        SimpleButton2.Enabled = True
        ProgressBarControl1.EditValue = 0
        txtaciklama.Text = ""
        txttoplamsayi.Text = ""
        MasterName = fmastername
    End Sub
    ''' <summary>
    ''' Starts a run. RunWorkerAsync returns at once, and DoWork continues on a pool thread. The
    ''' groups and the select and clear buttons are disabled right after, so the Checked values
    ''' DoWork reads in its read phase are still the same when it reads them again in its write
    ''' phase.
    ''' </summary>
    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        Try
            btnguncelle.Enabled = False
            LabelControl1.Visible = True
            ProgressBarControl1.EditValue = 0
            txtaciklama.Text = ""
            txttoplamsayi.Text = ""
            BackgroundWorker1.RunWorkerAsync()
            GroupControl1.Enabled = False
            GroupControl2.Enabled = False
            SimpleButton1.Enabled = False
            SimpleButton2.Enabled = False
        Catch ex As Exception
            ' Reached when RunWorkerAsync throws, for example InvalidOperationException if the
            ' worker is already busy. Only the button and label need restoring, because the lines
            ' that disable the groups and buttons have not run yet.
            Msg.Mesaj(ex.Message, True)
            btnguncelle.Enabled = True
            LabelControl1.Visible = False
        End Try
    End Sub
    ''' <summary>
    ''' Normalises a numeric column's text for a SQL parameter. An empty string, which is what
    ''' ToString gives for DBNull, becomes "0"; any other text has every comma replaced by a dot.
    ''' Example: "12,50" becomes "12.50" and "" becomes "0". The Catch only rethrows, so any failure
    ''' reaches the caller unchanged.
    ''' </summary>
    Function rakamcevir(ByVal deger As String) As String
        Try
            If deger = "" Then
                Return "0"
            Else
                Return Replace(deger, ",", ".")
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Runs on the worker thread in two phases. The read phase fills one DataTable per selected
    ''' group from AnaBaglan and sits outside any Try, so an exception there ends DoWork and reaches
    ''' RunWorkerCompleted as e.Error. The write phase on Baglan is wrapped in a Try around a single
    ''' transaction. It reports its own outcome to the UI through Me.Invoke.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Closing first means Open always starts from a closed connection. Calling Open on an
        ' SqlConnection that is already open throws InvalidOperationException, and with the
        ' four-argument constructor the caller may hand the connection over open.
        If AnaBaglan.State = ConnectionState.Open Then
            AnaBaglan.Close()
        End If
        AnaBaglan.Open()
        ' One command object serves every read. Each block sets CommandText and builds an adapter
        ' on cmd, and Fill runs whatever text cmd holds at that moment. Because the connection is
        ' already open, Fill leaves it open for the next block.
        Dim cmd As New SqlCommand
        cmd.Connection = AnaBaglan
        ' One table per selectable group. kategoridt receives the STKKART rows and kaynakdt the
        ' STKFIYAT rows. A table whose check box is off stays empty and is never written.
        Dim kaynakdt As New DataTable
        Dim kategoridt As New DataTable
        Dim stkbarkoddt As New DataTable
        Dim cardt As New DataTable
        Dim kimlikdt As New DataTable
        Dim adresdt As New DataTable
        Dim kasadt As New DataTable
        Dim bankahesdt As New DataTable
        Dim kuldt As New DataTable
        Dim depodt As New DataTable
        Dim stkbirimdt As New DataTable
        Dim ozelkoddt As New DataTable
        Dim odemetipdt As New DataTable
        Dim stkgrupdt As New DataTable
        Dim stkresimler As New DataTable
        Dim hedivedt As New DataTable
        Dim barboydt As New DataTable
        Dim islemtipdt As New DataTable
        ' Stock block with four queries, one per target table. Only STKKART rows with a nonzero
        ' STKCALFLAG are read, ordered by STKKOD, while STKFIYAT, STKBARKOD and STKGRUP are read
        ' in full. WITH(NOLOCK) lets these reads run without waiting on locks that other sessions
        ' hold on the source.
        If chkStkKart.Checked = True Then
            cmd.CommandText = "select STKKOD,STKCINSI,STKCINSI2,STKCINSI3,STKBIRIM," & vbCrLf &
                "STKBIRIM2,STKBRM2CAR,STKBRM2BOL,STKBIRIM3,STKBRM3CAR,STKBRM3BOL,STKBIRIM4,STKBRM4CAR,STKBRM4BOL," & vbCrLf &
                "STKBIRIM5,STKBRM5CAR,STKBRM5BOL,STKOZKOD1,STKOZKOD2,STKOZKOD3,STKOZKOD4,STKOZKOD5," & vbCrLf &
                "STKACIK1,STKACIK2,STKACIK3,STKACIK4,STKACIK5,STKGENKDVNO," & vbCrLf &
                "STKGENISK1,STKGENISK2,STKGENISK3,STKGENISK4,STKGENISK5," & vbCrLf &
                "STKKRITIKSEVIYE,STKOPTIMALSEVIYE,STKBOLKODU,STKREYKODU,STKRAFKODU,STKCALFLAG,STKGRUPKOD,STKSEVNO," & vbCrLf &
                "STKKARORAN,STKDISMENSEI,STKBAKIYE,STKOTOCIKFIY from STKKART WITH(NOLOCK)" & vbCrLf &
                "WHERE STKCALFLAG<>0" & vbCrLf &
                "ORDER BY STKKOD"
            ' Fill adds both the columns and the rows of the result to an empty DataTable. Lookups
            ' such as kategoridt.Rows(i)("STKKOD") in the write phase therefore depend on the
            ' column names listed in each SELECT.
            Dim stkdigeradap As New SqlClient.SqlDataAdapter(cmd)
            stkdigeradap.Fill(kategoridt)
            cmd.CommandText = "select STKFIYSTKKOD, STKFIYDEPKOD, STKFIYNO, STKFIYITEMNO, STKFIYTUTAR from STKFIYAT WITH(NOLOCK)"
            Dim kaynakadap As New SqlClient.SqlDataAdapter(cmd)
            kaynakadap.Fill(kaynakdt)
            cmd.CommandText = "select STKBARKOD,STKBARSTKKOD,STKBARITEMNO,STKBARFIYTIP from STKBARKOD WITH(NOLOCK)"
            Dim stkbarkoddigeradap As New SqlClient.SqlDataAdapter(cmd)
            stkbarkoddigeradap.Fill(stkbarkoddt)
            cmd.CommandText = "select [STKGRPKOD],[STKGRPADI],[STKGRPUSTKOD],[STKGRPCALFLAG] From STKGRUP"
            ' stkbarkoddigeradap already holds this same cmd as its SelectCommand, so once
            ' CommandText has changed, the next Fill runs the STKGRUP query into stkgrupdt.
            stkbarkoddigeradap.SelectCommand = cmd
            stkbarkoddigeradap.Fill(stkgrupdt)
        End If
        ' Account block: CARKART rows with a nonzero CARCALFLAG, KIMLIKLER rows whose KIMMERNISNO
        ' is not empty, and ADRESLER rows with ADRMODUL=2. The write phase empties all three
        ' target tables in full before inserting, so after a run each holds only these filtered
        ' rows.
        If chkCarKart.Checked = True Then
            cmd.CommandText = "select CARKOD,CARUNVAN,CARUNVAN2,CARUNVAN3,CARYETKILI,CARYETKILI2,CARYETKILI3," & vbCrLf &
                "CAROZKOD1,CAROZKOD2,CAROZKOD3,CAROZKOD4,CAROZKOD5,CARVERDAIRE,CARVERHESNO,CAROZELKARTNO," & vbCrLf &
                "CARACIK1,CARACIK2,CARACIK3,CARACIK4,CARACIK5,CARCALFLAG,CARDERECE,CARUYARI," & vbCrLf &
                "CARISKYUZ,CARMUAFGUN,CARKREDILIMIT,CARRISKLIMIT,CARGRUPKODU,CARSEKTORKODU," & vbCrLf &
                "CARBOLGEKODU,CARSTKALISFIYNO,CARSTKSATISFIYNO,CARLISFIYNO,CARMUHTIPI,CARMUHKODU,CARYAZADRNO,CARFATADRNO,CARIRSADRNO,CARBORCTOP,CARALACAKTOP,CARBAKIYE," & vbCrLf &
                "CARGRUPKOD,CARKARALISTEFLAG,CARKARALISTEACK," & vbCrLf &
                "CARSEVNO,CAREFATFLAG," & vbCrLf &
                "CAREFATSENARYO,CAREFATEMAIL from CARKART WITH(NOLOCK) WHERE CARCALFLAG<>0"
            Dim cardigeradap As New SqlClient.SqlDataAdapter(cmd)
            cardigeradap.Fill(cardt)
            cmd.CommandText = "select KIMMODUL,KIMKONU,KIMKOD,KIMITEMNO,KIMVERDAIRE,KIMVERHESNO,KIMMERNISNO from KIMLIKLER WITH(NOLOCK) WHERE KIMMERNISNO<>''"
            Dim kimlikdigeradap As New SqlClient.SqlDataAdapter(cmd)
            kimlikdigeradap.Fill(kimlikdt)
            cmd.CommandText = "select ADRMODUL,ADRKONU,ADRTIP,ADRKOD1,ADRITEMNO,ADRYETKILI,ADRADRES1,ADRADRES2,ADRADRES3,ADRPOSTAKOD,ADRULKE," & vbCrLf &
                "ADRIL,ADRILCE,ADRTEL1,ADRTEL2,ADRTEL3,ADRFAX1,ADRFAX2,ADRFAX3,ADREMAIL1,ADREMAIL2,ADREMAIL3 from ADRESLER WITH(NOLOCK) " & vbCrLf &
                "where ADRMODUL=2"

            Dim adresdigeradap As New SqlClient.SqlDataAdapter(cmd)
            adresdigeradap.Fill(adresdt)
        End If
        ' Only KASAKART rows with a nonzero KASCALFLAG are read; the write phase deletes the whole
        ' target table first.
        If chkKasaKart.Checked = True Then
            cmd.CommandText = "select KASKOD,KASADI,KASADI2,KASADI3," & vbCrLf &
                                  "KASYETKILI,KASYETKILI2,KASYETKILI3," & vbCrLf &
                                  "KASOZKOD1,KASOZKOD2,KASOZKOD3,KASOZKOD4,KASOZKOD5," & vbCrLf &
                                  "KASACIK1,KASACIK2,KASACIK3,KASACIK4,KASACIK5," & vbCrLf &
                                  "KASMUHKODU,KASCALFLAG,KASSEVNO from KASAKART WITH(NOLOCK) WHERE KASCALFLAG<>0"
            Dim kasadigeradap As New SqlClient.SqlDataAdapter(cmd)
            kasadigeradap.Fill(kasadt)
        End If
        ' BANKHESAP is read without a filter, so the target becomes a full copy of the source
        ' table.
        If chkBankaKart.Checked = True Then
            cmd.CommandText = "SELECT BANHESKOD,BANHESADI,BANHESADI2,BANHESADI3,BANHESTIPKOD,BANHESBANKOD,BANHESSUBKOD," & vbCrLf &
                "BANHESOZKOD1,BANHESOZKOD2,BANHESOZKOD3,BANHESOZKOD4,BANHESOZKOD5," & vbCrLf &
                "BANHESACIK1,BANHESACIK2,BANHESACIK3,BANHESACIK4,BANHESACIK5,BANHESHESAPNO,BANHESMUHKODU,BANHESSEVNO,BANHESHESAPIBANNO FROM BANKHESAP WITH(NOLOCK)"
            Dim bankahesdigeradap As New SqlClient.SqlDataAdapter(cmd)
            bankahesdigeradap.Fill(bankahesdt)
        End If
        If ChkHediye.Checked = True Then
            ' The gift table is read from the database named by AnaObredexName on the central
            ' connection. Only the four-argument constructor sets AnaObredexName.
            cmd.CommandText = "select HEDFISID, HEDSIRANO, HEDCARKOD, HEDCARUNVAN, HEDACIKLAMA, HEDBASKOD, HEDBITKOD, HEDGECTAR, HEDTUTAR, HEDILKTAR, HEDILKKULKOD from " & AnaObredexName & "..HEDIYE"
            Dim hedigeradap As New SqlClient.SqlDataAdapter(cmd)
            hedigeradap.Fill(hedivedt)
        End If
        ' TKULDETAY comes from the MasterName database through the database..table form, which
        ' resolves to that database's default schema. The write phase inserts into TKULDETAY in
        ' Baglan's own database, without any prefix.
        If chkKulKart.Checked = True Then
            cmd.CommandText = "select KULKOD,KULADI,KULSIFRE,KULSEVNO,KULDEPARTMAN,KULFLAG," & vbCrLf &
                                  "KULOZELKOD1,KULOZELKOD2,KULOZELKOD3,KULOZELKOD4,KULOZELKOD5 from " & MasterName & "..TKULDETAY WITH(NOLOCK)"
            Dim digeradap As New SqlClient.SqlDataAdapter(cmd)
            digeradap.Fill(kuldt)
        End If
        ' DEPO is read in full, and every listed column is copied one to one in the write phase.
        If chkDepo.Checked = True Then
            cmd.CommandText = "select DEPKOD, DEPADI, DEPYETKODU, DEPYETADI,DEPACIKLAMA1, DEPACIKLAMA2, DEPACIKLAMA3, DEPACIKLAMA4, DEPACIKLAMA5, " & vbCrLf &
                                  "DEPOZKOD1, DEPOZKOD2, DEPOZKOD3, DEPOZKOD4, DEPOZKOD5, DEPOFIYATNO from DEPO WITH(NOLOCK)"
            Dim depodigeradap As New SqlClient.SqlDataAdapter(cmd)
            depodigeradap.Fill(depodt)
        End If
        ' select * brings every STKBIRIM column, but the write phase copies only STKBIRIMKOD and
        ' STKBIRIMAD. Both must exist in the source, or the lookup by column name throws during
        ' the write phase.
        If chkStkBirim.Checked = True Then
            cmd.CommandText = "select * from STKBIRIM WITH(NOLOCK)"
            Dim depodigeradap As New SqlClient.SqlDataAdapter(cmd)
            depodigeradap.Fill(stkbirimdt)
        End If
        ' Only OZELKOD rows whose OZKODMODUL is 1 or 2 are read, while the write phase empties the
        ' whole target table.
        If chkOzelKod.Checked = True Then
            cmd.CommandText = "select OZKODMODUL, OZKODKONU, OZKODITEMNO, OZKODKODU, OZKODACIKLAMA from OZELKOD WITH(NOLOCK) WHERE OZKODMODUL IN (1,2)"
            Dim ozelkoddigeradap As New SqlClient.SqlDataAdapter(cmd)
            ozelkoddigeradap.Fill(ozelkoddt)
        End If
        ' ODEMETIP is read in full; the twelve columns listed here are exactly those inserted
        ' later.
        If chkOdemeTip.Checked = True Then
            cmd.CommandText = "SELECT ODETIPKOD,ODETIPACIKLAMA,ODETIPOZELKOD,ODETIPKAPAMAFLAG,ODETIPISLEMNO,ODETIPSIRANO," & vbCrLf &
                "ODETIPONAY,ODETIPVADESAYI,ODETIPKARTKOD,ODETIPPOSTIPI,ODETIPISYKOD,ODETIPFIYTIP FROM ODEMETIP WITH(NOLOCK)"
            Dim odemetipdigeradap As New SqlClient.SqlDataAdapter(cmd)
            odemetipdigeradap.Fill(odemetipdt)
        End If
        ' Only BARKODBOY rows with BARBOYNO of 1001 or more are read. The write phase deletes
        ' every target row, so target rows below 1001 are not kept.
        If chkGramaj.Checked = True Then
            cmd.CommandText = "select * from BARKODBOY WHERE BARBOYNO>=1001"
            Dim brboydigeradap As New SqlClient.SqlDataAdapter(cmd)
            brboydigeradap.Fill(barboydt)
        End If
        If chkIslemTipleri.Checked = True Then
            ' ISLEMTIP is read from the MasterName database, like TKULDETAY, and written to
            ' Baglan's own database.
            cmd.CommandText = "select * from " & MasterName & "..ISLEMTIP with(nolock)"
            Dim numtipdigeradap As New SqlClient.SqlDataAdapter(cmd)
            numtipdigeradap.Fill(islemtipdt)
        End If
        If chkStkResim.Checked = True Then
            ' Image rows are read only where RESIMMODUL=1, RESIMITEMNO=1 and RESIMKOD is not
            ' empty. The write phase deletes only RESIMMODUL=1 rows, so target images of other
            ' modules survive.
            cmd.CommandText = "select * from RESIMLER WHERE RESIMMODUL=1 AND RESIMITEMNO=1 AND RESIMKOD<>''"
            Dim resimigeradap As New SqlClient.SqlDataAdapter(cmd)
            resimigeradap.Fill(stkresimler)
        End If
        ' The source is closed before the target is opened, so the two connections are never open
        ' together. From here on all data comes from the DataTables filled above.
        If AnaBaglan.State = ConnectionState.Open Then
            AnaBaglan.Close()
        End If
        If Baglan.State = ConnectionState.Open Then
            Baglan.Close()
        End If
        Baglan.Open()
        cmd.Connection = Baglan
        ' A single transaction spans every DELETE and INSERT of every selected group.
        ' cmd.Transaction is set once and the same cmd is reused, so each statement below joins
        ' it. A failure anywhere rolls back all groups and leaves the target as it was before the
        ' run.
        Dim tran As SqlClient.SqlTransaction
        tran = Baglan.BeginTransaction
        cmd.Transaction = tran
        Try

            If chkStkKart.Checked = True Then
                ' Empties the four stock tables in one batch before inserting. Because this is
                ' inside the transaction, the old target rows return if any later step fails. The
                ' leading vbCrLf only adds a blank line to the batch text.
                cmd.CommandText = vbCrLf &
                "DELETE FROM STKKART " & vbCrLf & "DELETE FROM STKFIYAT" & vbCrLf & "DELETE FROM STKBARKOD" & vbCrLf & "DELETE FROM STKGRUP"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                ' Progress is tracked by row index. Maximum is the last index and ReportProgress
                ' sends i, so for 500 rows the bar runs from 0 to 499. The ProgressPercentage that
                ' reaches the UI is therefore a row index, not a percentage.
                toplamsayi = kategoridt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi
                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    ' cmd is reused for every row, so the previous row's parameters must be
                    ' cleared first. Adding the same names again would declare each variable twice
                    ' and the statement would fail.
                    cmd.Parameters.Clear()
                    ' CommandText is set on every pass even though its text is the same each time.
                    ' cmd last ran the DELETE batch, so the INSERT text must be in place before
                    ' the first ExecuteNonQuery.
                    cmd.CommandText = "INSERT INTO STKKART(STKKOD, STKCINSI, STKCINSI2, STKCINSI3, STKBIRIM, " & vbCrLf &
                        "STKBIRIM2, STKBRM2CAR, STKBRM2BOL, STKBIRIM3, STKBRM3CAR, STKBRM3BOL, STKBIRIM4, STKBRM4CAR, STKBRM4BOL, " & vbCrLf &
                        "STKBIRIM5, STKBRM5CAR, STKBRM5BOL, STKOZKOD1, STKOZKOD2, STKOZKOD3, STKOZKOD4, STKOZKOD5," & vbCrLf &
                        "STKACIK1, STKACIK2, STKACIK3, STKACIK4, STKACIK5, STKGENKDVNO, " & vbCrLf &
                        "STKGENISK1, STKGENISK2, STKGENISK3, STKGENISK4, STKGENISK5," & vbCrLf &
                        "STKKRITIKSEVIYE, STKOPTIMALSEVIYE, STKBOLKODU, STKREYKODU, STKRAFKODU, STKCALFLAG,STKGRUPKOD, STKSEVNO," & vbCrLf &
                        " STKKARORAN,STKDISMENSEI,STKOTOCIKFIY,STKBAKIYE)" & vbCrLf &
                        "VALUES(@STKKOD,@STKCINSI,@STKCINSI2,@STKCINSI3,@STKBIRIM," & vbCrLf &
                        "@STKBIRIM2,@STKBRM2CAR,@STKBRM2BOL,@STKBIRIM3,@STKBRM3CAR,@STKBRM3BOL,@STKBIRIM4,@STKBRM4CAR,@STKBRM4BOL," & vbCrLf &
                        "@STKBIRIM5,@STKBRM5CAR,@STKBRM5BOL,@STKOZKOD1,@STKOZKOD2,@STKOZKOD3,@STKOZKOD4,@STKOZKOD5," & vbCrLf &
                        "@STKACIK1,@STKACIK2,@STKACIK3,@STKACIK4,@STKACIK5,@STKGENKDVNO," & vbCrLf &
                        "@STKGENISK1,@STKGENISK2,@STKGENISK3,@STKGENISK4,@STKGENISK5," & vbCrLf &
                        "@STKKRITIKSEVIYE,@STKOPTIMALSEVIYE,@STKBOLKODU,@STKREYKODU,@STKRAFKODU,@STKCALFLAG,@STKGRUPKOD,@STKSEVNO," & vbCrLf &
                        "@STKKARORAN,@STKDISMENSEI,@STKOTOCIKFIY,@STKBAKIYE)"
                    ' Every value is passed as trimmed text, so a NULL source column arrives as an
                    ' empty string rather than NULL. Numeric columns go through rakamcevir, which
                    ' turns an empty value into "0" and a comma decimal into a dot decimal.
                    cmd.Parameters.AddWithValue("@STKKOD", kategoridt.Rows(i)("STKKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKCINSI", kategoridt.Rows(i)("STKCINSI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKCINSI2", kategoridt.Rows(i)("STKCINSI2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKCINSI3", kategoridt.Rows(i)("STKCINSI3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBIRIM", kategoridt.Rows(i)("STKBIRIM").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBIRIM2", kategoridt.Rows(i)("STKBIRIM2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBRM2CAR", rakamcevir(kategoridt.Rows(i)("STKBRM2CAR").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKBRM2BOL", rakamcevir(kategoridt.Rows(i)("STKBRM2BOL").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKBIRIM3", kategoridt.Rows(i)("STKBIRIM3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBRM3CAR", rakamcevir(kategoridt.Rows(i)("STKBRM3CAR").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKBRM3BOL", rakamcevir(kategoridt.Rows(i)("STKBRM3BOL").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKBIRIM4", kategoridt.Rows(i)("STKBIRIM4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBRM4CAR", rakamcevir(kategoridt.Rows(i)("STKBRM4CAR").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKBRM4BOL", rakamcevir(kategoridt.Rows(i)("STKBRM4BOL").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKBIRIM5", kategoridt.Rows(i)("STKBIRIM5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBRM5CAR", rakamcevir(kategoridt.Rows(i)("STKBRM5CAR").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKBRM5BOL", rakamcevir(kategoridt.Rows(i)("STKBRM5BOL").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKOZKOD1", kategoridt.Rows(i)("STKOZKOD1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKOZKOD2", kategoridt.Rows(i)("STKOZKOD2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKOZKOD3", kategoridt.Rows(i)("STKOZKOD3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKOZKOD4", kategoridt.Rows(i)("STKOZKOD4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKOZKOD5", kategoridt.Rows(i)("STKOZKOD5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKACIK1", kategoridt.Rows(i)("STKACIK1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKACIK2", kategoridt.Rows(i)("STKACIK2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKACIK3", kategoridt.Rows(i)("STKACIK3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKACIK4", kategoridt.Rows(i)("STKACIK4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKACIK5", kategoridt.Rows(i)("STKACIK5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKGENKDVNO", kategoridt.Rows(i)("STKGENKDVNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKGENISK1", rakamcevir(kategoridt.Rows(i)("STKGENISK1").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKGENISK2", rakamcevir(kategoridt.Rows(i)("STKGENISK2").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKGENISK3", rakamcevir(kategoridt.Rows(i)("STKGENISK3").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKGENISK4", rakamcevir(kategoridt.Rows(i)("STKGENISK4").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKGENISK5", rakamcevir(kategoridt.Rows(i)("STKGENISK5").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKKRITIKSEVIYE", rakamcevir(kategoridt.Rows(i)("STKKRITIKSEVIYE").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKOPTIMALSEVIYE", rakamcevir(kategoridt.Rows(i)("STKOPTIMALSEVIYE").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKBOLKODU", kategoridt.Rows(i)("STKBOLKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKREYKODU", kategoridt.Rows(i)("STKREYKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKRAFKODU", kategoridt.Rows(i)("STKRAFKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKCALFLAG", kategoridt.Rows(i)("STKCALFLAG").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKGRUPKOD", kategoridt.Rows(i)("STKGRUPKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKSEVNO", kategoridt.Rows(i)("STKSEVNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKKARORAN", rakamcevir(kategoridt.Rows(i)("STKKARORAN").ToString.Trim))
                    cmd.Parameters.AddWithValue("@STKDISMENSEI", kategoridt.Rows(i)("STKDISMENSEI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKOTOCIKFIY", kategoridt.Rows(i)("STKOTOCIKFIY").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBAKIYE", rakamcevir(kategoridt.Rows(i)("STKBAKIYE").ToString.Trim))
                    ' One INSERT round trip per row, all inside the transaction. A constraint or
                    ' conversion error on any row jumps to the Catch and undoes every group
                    ' already written.
                    cmd.ExecuteNonQuery()
                Next
                ' Clearing drops the rows once a table has been written; nothing reads these
                ' DataTables again during the run.
                kategoridt.Rows.Clear()
                ProgressBarControl1.EditValue = 0
                ' The STKFIYAT loop uses Rows.Count - 1 directly instead of toplamsayi, so
                ' toplamsayi still holds the STKKART bound while these rows are written.
                ProgressBarControl1.Properties.Maximum = kaynakdt.Rows.Count - 1
                For i As Integer = 0 To kaynakdt.Rows.Count - 1
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO STKFIYAT(STKFIYSTKKOD, STKFIYDEPKOD, STKFIYNO, STKFIYITEMNO, STKFIYTUTAR)" & vbCrLf &
                        "VALUES(@STKFIYSTKKOD,@STKFIYDEPKOD,@STKFIYNO,@STKFIYITEMNO,@STKFIYTUTAR)"
                    cmd.Parameters.AddWithValue("@STKFIYSTKKOD", kaynakdt.Rows(i)("STKFIYSTKKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKFIYDEPKOD", kaynakdt.Rows(i)("STKFIYDEPKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKFIYNO", kaynakdt.Rows(i)("STKFIYNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKFIYITEMNO", kaynakdt.Rows(i)("STKFIYITEMNO").ToString.Trim)
                    ' Only the price amount goes through rakamcevir; the stock, warehouse and item
                    ' numbers are copied as plain trimmed text.
                    cmd.Parameters.AddWithValue("@STKFIYTUTAR", rakamcevir(kaynakdt.Rows(i)("STKFIYTUTAR").ToString.Trim))
                    cmd.ExecuteNonQuery()
                Next
                kaynakdt.Rows.Clear()
                ProgressBarControl1.EditValue = 0
                ProgressBarControl1.Properties.Maximum = stkbarkoddt.Rows.Count - 1
                For i As Integer = 0 To stkbarkoddt.Rows.Count - 1
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO STKBARKOD(STKBARKOD, STKBARSTKKOD, STKBARITEMNO,STKBARFIYTIP)" & vbCrLf &
                        "VALUES(@STKBARKOD,@STKBARSTKKOD,@STKBARITEMNO,@STKBARFIYTIP)"
                    cmd.Parameters.AddWithValue("@STKBARKOD", stkbarkoddt.Rows(i)("STKBARKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBARSTKKOD", stkbarkoddt.Rows(i)("STKBARSTKKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBARITEMNO", stkbarkoddt.Rows(i)("STKBARITEMNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBARFIYTIP", stkbarkoddt.Rows(i)("STKBARFIYTIP").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                stkbarkoddt.Rows.Clear()
                ProgressBarControl1.EditValue = 0
                ProgressBarControl1.Properties.Maximum = stkgrupdt.Rows.Count - 1
                For i As Integer = 0 To stkgrupdt.Rows.Count - 1
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO STKGRUP([STKGRPKOD],[STKGRPADI],[STKGRPUSTKOD],[STKGRPCALFLAG])" & vbCrLf &
                        "VALUES(@STKGRPKOD,@STKGRPADI,@STKGRPUSTKOD,@STKGRPCALFLAG)"
                    cmd.Parameters.AddWithValue("@STKGRPKOD", stkgrupdt.Rows(i)("STKGRPKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKGRPADI", stkgrupdt.Rows(i)("STKGRPADI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKGRPUSTKOD", stkgrupdt.Rows(i)("STKGRPUSTKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKGRPCALFLAG", stkgrupdt.Rows(i)("STKGRPCALFLAG").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                stkgrupdt.Rows.Clear()
            End If
            If chkCarKart.Checked = True Then
                ' Empties CARKART, ADRESLER and KIMLIKLER in one batch before the three account
                ' tables are refilled in that order.
                cmd.CommandText = vbCrLf &
                       "DELETE FROM CARKART" & vbCrLf & "DELETE FROM ADRESLER" & vbCrLf & "DELETE FROM KIMLIKLER"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = cardt.Rows.Count - 1
                ' When cardt is empty, toplamsayi is -1 and the If sets the maximum to 0. The loop
                ' from 0 to -1 then inserts nothing.
                ProgressBarControl1.Properties.Maximum = If(toplamsayi = -1, 0, toplamsayi)
                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()

                    ' The five CARACIK columns are bound to parameters named @ACIKLAMA1 to
                    ' @ACIKLAMA5. SqlClient matches parameters by name, so the AddWithValue order
                    ' below does not have to follow the column order.
                    cmd.CommandText = "INSERT INTO CARKART(CARKOD, CARUNVAN, CARUNVAN2, CARUNVAN3, CARYETKILI, CARYETKILI2, CARYETKILI3, " & vbCrLf &
                       "CAROZKOD1, CAROZKOD2, CAROZKOD3, CAROZKOD4, CAROZKOD5, CARVERDAIRE, CARVERHESNO, CAROZELKARTNO, " & vbCrLf &
                       "CARACIK1, CARACIK2, CARACIK3, CARACIK4, CARACIK5, CARCALFLAG, CARDERECE, CARUYARI," & vbCrLf &
                       "CARISKYUZ, CARMUAFGUN,CARKREDILIMIT, CARRISKLIMIT, CARGRUPKODU, CARSEKTORKODU, " & vbCrLf &
                       "CARBOLGEKODU, CARSTKALISFIYNO, CARSTKSATISFIYNO, CARLISFIYNO, CARMUHTIPI, CARMUHKODU, CARYAZADRNO, CARFATADRNO, CARIRSADRNO, CARBORCTOP, CARALACAKTOP, CARBAKIYE," & vbCrLf &
                       "CARGRUPKOD, CARKARALISTEFLAG, CARKARALISTEACK, CARSEVNO,CAREFATFLAG,CAREFATSENARYO, CAREFATEMAIL)" & vbCrLf &
                       "VALUES(@CARKOD,@CARUNVAN,@CARUNVAN2,@CARUNVAN3,@CARYETKILI,@CARYETKILI2,@CARYETKILI3,@CAROZKOD1,@CAROZKOD2,@CAROZKOD3,@CAROZKOD4,@CAROZKOD5," & vbCrLf &
                       "@CARVERDAIRE,@CARVERHESNO,@CAROZELKARTNO, " & vbCrLf &
                       "@ACIKLAMA1,@ACIKLAMA2,@ACIKLAMA3,@ACIKLAMA4,@ACIKLAMA5,@CARCALFLAG, @CARDERECE,@CARUYARI," & vbCrLf &
                       "@CARISKYUZ,@CARMUAFGUN,@CARKREDILIMIT," & vbCrLf &
                       "@CARRISKLIMIT,@CARGRUPKODU,@CARSEKTORKODU," & vbCrLf &
                       "@CARBOLGEKODU,@CARSTKALISFIYNO,@CARSTKSATISFIYNO," & vbCrLf &
                       "@CARLISFIYNO,@CARMUHTIPI,@CARMUHKODU," & vbCrLf &
                       "@CARYAZADRNO,@CARFATADRNO,@CARIRSADRNO," & vbCrLf &
                       "@CARBORCTOP,@CARALACAKTOP,@CARBAKIYE," & vbCrLf &
                       "@CARGRUPKOD,@CARKARALISTEFLAG,@CARKARALISTEACK," & vbCrLf &
                       "@CARSEVNO,@CAREFATFLAG,@CAREFATSENARYO,@CAREFATEMAIL)"
                    cmd.Parameters.AddWithValue("@CARKOD", cardt.Rows(i)("CARKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARUNVAN", cardt.Rows(i)("CARUNVAN").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARUNVAN2", cardt.Rows(i)("CARUNVAN2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARUNVAN3", cardt.Rows(i)("CARUNVAN3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARYETKILI", cardt.Rows(i)("CARYETKILI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARYETKILI2", cardt.Rows(i)("CARYETKILI2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARYETKILI3", cardt.Rows(i)("CARYETKILI3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ACIKLAMA1", cardt.Rows(i)("CARACIK1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ACIKLAMA2", cardt.Rows(i)("CARACIK2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ACIKLAMA3", cardt.Rows(i)("CARACIK3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ACIKLAMA4", cardt.Rows(i)("CARACIK4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ACIKLAMA5", cardt.Rows(i)("CARACIK5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAROZKOD1", cardt.Rows(i)("CAROZKOD1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAROZKOD2", cardt.Rows(i)("CAROZKOD2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAROZKOD3", cardt.Rows(i)("CAROZKOD3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAROZKOD4", cardt.Rows(i)("CAROZKOD4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAROZKOD5", cardt.Rows(i)("CAROZKOD5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARUYARI", cardt.Rows(i)("CARUYARI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARKARALISTEACK", cardt.Rows(i)("CARKARALISTEACK").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARVERDAIRE", cardt.Rows(i)("CARVERDAIRE").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARVERHESNO", cardt.Rows(i)("CARVERHESNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAROZELKARTNO", cardt.Rows(i)("CAROZELKARTNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARCALFLAG", cardt.Rows(i)("CARCALFLAG").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARDERECE", cardt.Rows(i)("CARDERECE").ToString.Trim)
                    ' The risk percentage, the limits and the debit, credit and balance totals go
                    ' through rakamcevir; CARMUAFGUN and the code fields pass as plain trimmed
                    ' text.
                    cmd.Parameters.AddWithValue("@CARISKYUZ", rakamcevir(cardt.Rows(i)("CARISKYUZ").ToString.Trim))
                    cmd.Parameters.AddWithValue("@CARMUAFGUN", cardt.Rows(i)("CARMUAFGUN").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARKREDILIMIT", rakamcevir(cardt.Rows(i)("CARKREDILIMIT").ToString.Trim))
                    cmd.Parameters.AddWithValue("@CARRISKLIMIT", rakamcevir(cardt.Rows(i)("CARRISKLIMIT").ToString.Trim))
                    cmd.Parameters.AddWithValue("@CARGRUPKODU", cardt.Rows(i)("CARGRUPKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARSEKTORKODU", cardt.Rows(i)("CARSEKTORKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARBOLGEKODU", cardt.Rows(i)("CARBOLGEKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARSTKALISFIYNO", cardt.Rows(i)("CARSTKALISFIYNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARSTKSATISFIYNO", cardt.Rows(i)("CARSTKSATISFIYNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARLISFIYNO", cardt.Rows(i)("CARLISFIYNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARMUHTIPI", cardt.Rows(i)("CARMUHTIPI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARMUHKODU", cardt.Rows(i)("CARMUHKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARYAZADRNO", cardt.Rows(i)("CARYAZADRNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARFATADRNO", cardt.Rows(i)("CARFATADRNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARIRSADRNO", cardt.Rows(i)("CARIRSADRNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARBORCTOP", rakamcevir(cardt.Rows(i)("CARBORCTOP").ToString.Trim))
                    cmd.Parameters.AddWithValue("@CARALACAKTOP", rakamcevir(cardt.Rows(i)("CARALACAKTOP").ToString.Trim))
                    cmd.Parameters.AddWithValue("@CARBAKIYE", rakamcevir(cardt.Rows(i)("CARBAKIYE").ToString.Trim))
                    cmd.Parameters.AddWithValue("@CARGRUPKOD", cardt.Rows(i)("CARGRUPKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARKARALISTEFLAG", cardt.Rows(i)("CARKARALISTEFLAG").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CARSEVNO", cardt.Rows(i)("CARSEVNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAREFATFLAG", cardt.Rows(i)("CAREFATFLAG").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAREFATSENARYO", cardt.Rows(i)("CAREFATSENARYO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@CAREFATEMAIL", cardt.Rows(i)("CAREFATEMAIL").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                cardt.Rows.Clear()
                ProgressBarControl1.EditValue = 0
                ' KIMLIKLER rows are written after CARKART within the same transaction; toplamsayi
                ' now holds kimlikdt's last index.
                toplamsayi = kimlikdt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi

                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO KIMLIKLER( KIMMODUL, KIMKONU, KIMKOD, KIMITEMNO, KIMVERDAIRE, KIMVERHESNO,KIMMERNISNO)" & vbCrLf &
                                "VALUES(@KIMMODUL,@KIMKONU,@KIMKOD," & vbCrLf &
                                "@KIMITEMNO,@KIMVERDAIRE,@KIMVERHESNO," & vbCrLf &
                                "@KIMMERNISNO)"
                    cmd.Parameters.AddWithValue("@KIMMODUL", kimlikdt.Rows(i)("KIMMODUL").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KIMKONU", kimlikdt.Rows(i)("KIMKONU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KIMKOD", kimlikdt.Rows(i)("KIMKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KIMITEMNO", kimlikdt.Rows(i)("KIMITEMNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KIMVERDAIRE", kimlikdt.Rows(i)("KIMVERDAIRE").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KIMVERHESNO", kimlikdt.Rows(i)("KIMVERHESNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KIMMERNISNO", kimlikdt.Rows(i)("KIMMERNISNO").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                kimlikdt.Rows.Clear()
                ProgressBarControl1.EditValue = 0
                ' ADRESLER rows keep their ADRMODUL, ADRKONU, ADRKOD1 and ADRITEMNO values from
                ' the source unchanged.
                toplamsayi = adresdt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi

                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO ADRESLER" & vbCrLf &
                                "(ADRMODUL, ADRKONU, ADRTIP, ADRKOD1,ADRITEMNO, ADRYETKILI, ADRADRES1, ADRADRES2, ADRADRES3, ADRPOSTAKOD, ADRULKE," & vbCrLf &
                        "ADRIL, ADRILCE, ADRTEL1, ADRTEL2, ADRTEL3, ADRFAX1, ADRFAX2, ADRFAX3, ADREMAIL1, ADREMAIL2, ADREMAIL3)" & vbCrLf &
                                "VALUES(@ADRMODUL,@ADRKONU," & vbCrLf &
                                "@ADRTIP,@ADRKOD1,@ADRITEMNO," & vbCrLf &
                                "@ADRYETKILI, @ADRADRES1,@ADRADRES2,@ADRADRES3,@ADRPOSTAKOD,@ADRULKE,@ADRIL,@ADRILCE,@ADRTEL1,@ADRTEL2,@ADRTEL3,@ADRFAX1,@ADRFAX2,@ADRFAX3,@ADREMAIL1,@ADREMAIL2,@ADREMAIL3)"
                    cmd.Parameters.AddWithValue("@ADRMODUL", adresdt.Rows(i)("ADRMODUL").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRKONU", adresdt.Rows(i)("ADRKONU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRTIP", adresdt.Rows(i)("ADRTIP").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRKOD1", adresdt.Rows(i)("ADRKOD1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRITEMNO", adresdt.Rows(i)("ADRITEMNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRYETKILI", adresdt.Rows(i)("ADRYETKILI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRPOSTAKOD", adresdt.Rows(i)("ADRPOSTAKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRADRES1", adresdt.Rows(i)("ADRADRES1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRADRES2", adresdt.Rows(i)("ADRADRES2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRADRES3", adresdt.Rows(i)("ADRADRES3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRTEL1", adresdt.Rows(i)("ADRTEL1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRTEL2", adresdt.Rows(i)("ADRTEL2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRTEL3", adresdt.Rows(i)("ADRTEL3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRIL", adresdt.Rows(i)("ADRIL").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRILCE", adresdt.Rows(i)("ADRILCE").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRULKE", adresdt.Rows(i)("ADRULKE").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRFAX1", adresdt.Rows(i)("ADRFAX1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRFAX2", adresdt.Rows(i)("ADRFAX2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADRFAX3", adresdt.Rows(i)("ADRFAX3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADREMAIL1", adresdt.Rows(i)("ADREMAIL1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADREMAIL2", adresdt.Rows(i)("ADREMAIL2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ADREMAIL3", adresdt.Rows(i)("ADREMAIL3").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                adresdt.Rows.Clear()
            End If
            If chkKasaKart.Checked = True Then
                ' KASAKART is emptied on its own and then refilled from kasadt.
                cmd.CommandText = "DELETE FROM KASAKART"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = kasadt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi
                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    ' On every row both text boxes are shown only while the form is the active
                    ' window, following MyHide as set by Activated and Deactivate. These
                    ' assignments run on the worker thread.
                    txttoplamsayi.Visible = MyHide
                    txtaciklama.Visible = MyHide
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO KASAKART(KASKOD, KASADI, KASADI2, KASADI3,KASYETKILI, KASYETKILI2, KASYETKILI3," & vbCrLf &
                                       "KASOZKOD1, KASOZKOD2, KASOZKOD3, KASOZKOD4, KASOZKOD5,KASACIK1, KASACIK2, KASACIK3, KASACIK4, KASACIK5,KASMUHKODU, KASCALFLAG, KASSEVNO)" & vbCrLf &
                                       "VALUES(@KASKOD,@KASADI,@KASADI2, @KASADI3,@KASYETKILI, @KASYETKILI2, @KASYETKILI3," & vbCrLf &
                                       "@KASOZKOD1, @KASOZKOD2, @KASOZKOD3, @KASOZKOD4, @KASOZKOD5,@KASACIK1, @KASACIK2, @KASACIK3, @KASACIK4, @KASACIK5,@KASMUHKODU, @KASCALFLAG,@KASSEVNO)"

                    cmd.Parameters.AddWithValue("@KASKOD", kasadt.Rows(i)("KASKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASADI", kasadt.Rows(i)("KASADI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASADI2", kasadt.Rows(i)("KASADI2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASADI3", kasadt.Rows(i)("KASADI3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASYETKILI", kasadt.Rows(i)("KASYETKILI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASYETKILI2", kasadt.Rows(i)("KASYETKILI2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASYETKILI3", kasadt.Rows(i)("KASYETKILI3").ToString.Trim)

                    cmd.Parameters.AddWithValue("@KASOZKOD1", kasadt.Rows(i)("KASOZKOD1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASOZKOD2", kasadt.Rows(i)("KASOZKOD2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASOZKOD3", kasadt.Rows(i)("KASOZKOD3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASOZKOD4", kasadt.Rows(i)("KASOZKOD4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASOZKOD5", kasadt.Rows(i)("KASOZKOD5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASACIK1", kasadt.Rows(i)("KASACIK1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASACIK2", kasadt.Rows(i)("KASACIK2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASACIK3", kasadt.Rows(i)("KASACIK3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASACIK4", kasadt.Rows(i)("KASACIK4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASACIK5", kasadt.Rows(i)("KASACIK5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASMUHKODU", kasadt.Rows(i)("KASMUHKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASCALFLAG", kasadt.Rows(i)("KASCALFLAG").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KASSEVNO", kasadt.Rows(i)("KASSEVNO").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                kasadt.Rows.Clear()
            End If
            If chkBankaKart.Checked = True Then
                ' BANKHESAP is emptied and refilled with all 21 columns read earlier, including
                ' BANHESHESAPIBANNO.
                cmd.CommandText = "DELETE FROM BANKHESAP"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = bankahesdt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi
                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO BANKHESAP(BANHESKOD, BANHESADI, BANHESADI2, BANHESADI3, BANHESTIPKOD,BANHESBANKOD, BANHESSUBKOD, " & vbCrLf &
                                   "BANHESOZKOD1, BANHESOZKOD2, BANHESOZKOD3, BANHESOZKOD4, BANHESOZKOD5,BANHESACIK1, BANHESACIK2, BANHESACIK3, BANHESACIK4, BANHESACIK5," & vbCrLf &
                    "BANHESHESAPNO,BANHESMUHKODU, BANHESSEVNO,BANHESHESAPIBANNO)" & vbCrLf & "VALUES(@BANHESKOD, @BANHESADI, @BANHESADI2, @BANHESADI3, @BANHESTIPKOD,@BANHESBANKOD, @BANHESSUBKOD," & vbCrLf &
                   "@BANHESOZKOD1, @BANHESOZKOD2, @BANHESOZKOD3, @BANHESOZKOD4, @BANHESOZKOD5,@BANHESACIK1, @BANHESACIK2,@BANHESACIK3,@BANHESACIK4,@BANHESACIK5," & vbCrLf &
                    "@BANHESHESAPNO,@BANHESMUHKODU, @BANHESSEVNO,@BANHESHESAPIBANNO)"


                    cmd.Parameters.AddWithValue("@BANHESKOD", bankahesdt.Rows(i)("BANHESKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESADI", bankahesdt.Rows(i)("BANHESADI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESADI2", bankahesdt.Rows(i)("BANHESADI2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESADI3", bankahesdt.Rows(i)("BANHESADI3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESTIPKOD", bankahesdt.Rows(i)("BANHESTIPKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESBANKOD", bankahesdt.Rows(i)("BANHESBANKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESSUBKOD", bankahesdt.Rows(i)("BANHESSUBKOD").ToString.Trim)

                    cmd.Parameters.AddWithValue("@BANHESOZKOD1", bankahesdt.Rows(i)("BANHESOZKOD1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESOZKOD2", bankahesdt.Rows(i)("BANHESOZKOD2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESOZKOD3", bankahesdt.Rows(i)("BANHESOZKOD3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESOZKOD4", bankahesdt.Rows(i)("BANHESOZKOD4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESOZKOD5", bankahesdt.Rows(i)("BANHESOZKOD5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESACIK1", bankahesdt.Rows(i)("BANHESACIK1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESACIK2", bankahesdt.Rows(i)("BANHESACIK2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESACIK3", bankahesdt.Rows(i)("BANHESACIK3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESACIK4", bankahesdt.Rows(i)("BANHESACIK4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESACIK5", bankahesdt.Rows(i)("BANHESACIK5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESHESAPNO", bankahesdt.Rows(i)("BANHESHESAPNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESMUHKODU", bankahesdt.Rows(i)("BANHESMUHKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESSEVNO", bankahesdt.Rows(i)("BANHESSEVNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BANHESHESAPIBANNO", bankahesdt.Rows(i)("BANHESHESAPIBANNO").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                bankahesdt.Rows.Clear()
            End If
            If ChkHediye.Checked = True Then
                ' The delete targets HEDIYE in Baglan's own database, while the read took HEDIYE
                ' from the AnaObredexName database on the source.
                cmd.CommandText = "delete from HEDIYE"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = hedivedt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi
                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO HEDIYE(HEDSIRANO, HEDCARKOD, HEDCARUNVAN, HEDACIKLAMA, HEDBASKOD, HEDBITKOD, HEDGECTAR," & vbCrLf &
                                      "HEDTUTAR)" & vbCrLf &
                                         "VALUES(@HEDSIRANO,@HEDCARKOD," & vbCrLf &
                                    "@HEDCARUNVAN,@HEDACIKLAMA," & vbCrLf &
                                    "@HEDBASKOD,@HEDBITKOD," & vbCrLf &
                                    "@HEDGECTAR," & vbCrLf &
                                    "@HEDTUTAR)"
                    cmd.Parameters.AddWithValue("@HEDSIRANO", hedivedt.Rows(i)("HEDSIRANO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@HEDCARKOD", hedivedt.Rows(i)("HEDCARKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@HEDCARUNVAN", hedivedt.Rows(i)("HEDCARUNVAN").ToString.Trim)
                    cmd.Parameters.AddWithValue("@HEDACIKLAMA", hedivedt.Rows(i)("HEDACIKLAMA").ToString.Trim)
                    cmd.Parameters.AddWithValue("@HEDBASKOD", hedivedt.Rows(i)("HEDBASKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@HEDBITKOD", hedivedt.Rows(i)("HEDBITKOD").ToString.Trim)
                    ' HEDGECTAR is parsed from its text by CDate and rewritten as an eight-digit
                    ' yyyyMMdd string. A NULL value gives an empty string that CDate cannot parse,
                    ' so the resulting InvalidCastException rolls back the whole run.
                    cmd.Parameters.AddWithValue("@HEDGECTAR", CDate(hedivedt.Rows(i)("HEDGECTAR").ToString.Trim).ToString("yyyyMMdd"))
                    ' HEDTUTAR is converted with CDec, and commas in its culture-formatted text
                    ' are replaced by dots, matching what rakamcevir does. A NULL amount makes
                    ' CDec throw rather than yield "0".
                    cmd.Parameters.AddWithValue("@HEDTUTAR", Replace(CDec(hedivedt.Rows(i)("HEDTUTAR")).ToString, ",", "."))
                    cmd.ExecuteNonQuery()
                Next
                hedivedt.Rows.Clear()
            End If
            If chkKulKart.Checked = True Then
                ' TKULDETAY is emptied in Baglan's database and refilled from kuldt, which was
                ' read from the MasterName database.
                cmd.CommandText = "delete from TKULDETAY"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = kuldt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi
                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO TKULDETAY(KULKOD, KULADI, KULSIFRE, KULSEVNO, KULDEPARTMAN, KULFLAG," & vbCrLf &
                                     "KULOZELKOD1, KULOZELKOD2, KULOZELKOD3, KULOZELKOD4, KULOZELKOD5)" & vbCrLf &
                                     "VALUES(@KULKOD, @KULADI, @KULSIFRE,@KULSEVNO,@KULDEPARTMAN,@KULFLAG,@KULOZELKOD1,@KULOZELKOD2,@KULOZELKOD3,@KULOZELKOD4,@KULOZELKOD5)"
                    cmd.Parameters.AddWithValue("@KULKOD", kuldt.Rows(i)("KULKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULADI", kuldt.Rows(i)("KULADI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULSIFRE", kuldt.Rows(i)("KULSIFRE").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULSEVNO", kuldt.Rows(i)("KULSEVNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULDEPARTMAN", kuldt.Rows(i)("KULDEPARTMAN").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULFLAG", kuldt.Rows(i)("KULFLAG").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULOZELKOD1", kuldt.Rows(i)("KULOZELKOD1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULOZELKOD2", kuldt.Rows(i)("KULOZELKOD2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULOZELKOD3", kuldt.Rows(i)("KULOZELKOD3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULOZELKOD4", kuldt.Rows(i)("KULOZELKOD4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@KULOZELKOD5", kuldt.Rows(i)("KULOZELKOD5").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                kuldt.Rows.Clear()
            End If
            If chkDepo.Checked = True Then
                cmd.CommandText = "delete from DEPO"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = depodt.Rows.Count - 1
                ' The same guard as for CARKART keeps the maximum at 0 when depodt is empty.
                ProgressBarControl1.Properties.Maximum = If(toplamsayi = -1, 0, toplamsayi)


                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText =
                        "INSERT INTO DEPO(DEPKOD,DEPADI,DEPYETKODU,DEPYETADI,DEPACIKLAMA1,DEPACIKLAMA2,DEPACIKLAMA3,DEPACIKLAMA4,DEPACIKLAMA5,DEPOZKOD1,DEPOZKOD2,DEPOZKOD3,DEPOZKOD4,DEPOZKOD5,DEPOFIYATNO)" &
                        vbCrLf &
                        "VALUES(@DEPKOD,@DEPADI,@DEPYETKODU,@DEPYETADI,@DEPACIKLAMA1,@DEPACIKLAMA2,@DEPACIKLAMA3,@DEPACIKLAMA4, @DEPACIKLAMA5,@DEPOZKOD1,@DEPOZKOD2,@DEPOZKOD3,@DEPOZKOD4,@DEPOZKOD5,@DEPOFIYATNO)"


                    cmd.Parameters.AddWithValue("@DEPKOD", depodt.Rows(i)("DEPKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPADI", depodt.Rows(i)("DEPADI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPYETKODU", depodt.Rows(i)("DEPYETKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPYETADI", depodt.Rows(i)("DEPYETADI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPACIKLAMA1", depodt.Rows(i)("DEPACIKLAMA1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPACIKLAMA2", depodt.Rows(i)("DEPACIKLAMA2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPACIKLAMA3", depodt.Rows(i)("DEPACIKLAMA3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPACIKLAMA4", depodt.Rows(i)("DEPACIKLAMA4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPACIKLAMA5", depodt.Rows(i)("DEPACIKLAMA5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPOZKOD1", depodt.Rows(i)("DEPOZKOD1").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPOZKOD2", depodt.Rows(i)("DEPOZKOD2").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPOZKOD3", depodt.Rows(i)("DEPOZKOD3").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPOZKOD4", depodt.Rows(i)("DEPOZKOD4").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPOZKOD5", depodt.Rows(i)("DEPOZKOD5").ToString.Trim)
                    cmd.Parameters.AddWithValue("@DEPOFIYATNO", depodt.Rows(i)("DEPOFIYATNO").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                depodt.Rows.Clear()
            End If
            If chkStkBirim.Checked = True Then
                ' STKBIRIM is fully replaced by the two copied columns.
                cmd.CommandText = "delete from STKBIRIM"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = stkbirimdt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi
                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO STKBIRIM(STKBIRIMKOD, STKBIRIMAD)" & vbCrLf &
                                     "VALUES(@STKBIRIMKOD, @STKBIRIMAD)"
                    cmd.Parameters.AddWithValue("@STKBIRIMKOD", stkbirimdt.Rows(i)("STKBIRIMKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@STKBIRIMAD", stkbirimdt.Rows(i)("STKBIRIMAD").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                stkbirimdt.Rows.Clear()
            End If
            If chkOzelKod.Checked = True Then
                ' The whole OZELKOD target table is emptied, and only the module 1 and 2 rows read
                ' earlier are inserted.
                cmd.CommandText = "delete from OZELKOD"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = ozelkoddt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi

                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO OZELKOD(OZKODMODUL, OZKODKONU, OZKODITEMNO, OZKODKODU, OZKODACIKLAMA)" & vbCrLf &
                                     "VALUES(@OZKODMODUL, @OZKODKONU, @OZKODITEMNO, @OZKODKODU, @OZKODACIKLAMA)"
                    cmd.Parameters.AddWithValue("@OZKODMODUL", ozelkoddt.Rows(i)("OZKODMODUL").ToString.Trim)
                    cmd.Parameters.AddWithValue("@OZKODKONU", ozelkoddt.Rows(i)("OZKODKONU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@OZKODITEMNO", ozelkoddt.Rows(i)("OZKODITEMNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@OZKODKODU", ozelkoddt.Rows(i)("OZKODKODU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@OZKODACIKLAMA", ozelkoddt.Rows(i)("OZKODACIKLAMA").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                ozelkoddt.Rows.Clear()
            End If
            If chkOdemeTip.Checked = True Then
                ' ODEMETIP is fully replaced; all twelve columns are copied as trimmed text.
                cmd.CommandText = "delete from ODEMETIP"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = odemetipdt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi


                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText =
                        "INSERT INTO ODEMETIP(ODETIPKOD,ODETIPACIKLAMA,ODETIPOZELKOD,ODETIPKAPAMAFLAG,ODETIPISLEMNO,ODETIPSIRANO,ODETIPONAY,ODETIPVADESAYI,ODETIPKARTKOD,ODETIPPOSTIPI,ODETIPISYKOD,ODETIPFIYTIP)" &
                        vbCrLf &
                        "VALUES(@ODETIPKOD,@ODETIPACIKLAMA,@ODETIPOZELKOD,@ODETIPKAPAMAFLAG,@ODETIPISLEMNO,@ODETIPSIRANO,@ODETIPONAY,@ODETIPVADESAYI,@ODETIPKARTKOD,@ODETIPPOSTIPI,@ODETIPISYKOD,@ODETIPFIYTIP)"


                    cmd.Parameters.AddWithValue("@ODETIPKOD", odemetipdt.Rows(i)("ODETIPKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPACIKLAMA", odemetipdt.Rows(i)("ODETIPACIKLAMA").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPOZELKOD", odemetipdt.Rows(i)("ODETIPOZELKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPKAPAMAFLAG", odemetipdt.Rows(i)("ODETIPKAPAMAFLAG").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPISLEMNO", odemetipdt.Rows(i)("ODETIPISLEMNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPSIRANO", odemetipdt.Rows(i)("ODETIPSIRANO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPONAY", odemetipdt.Rows(i)("ODETIPONAY").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPVADESAYI", odemetipdt.Rows(i)("ODETIPVADESAYI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPKARTKOD", odemetipdt.Rows(i)("ODETIPKARTKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPPOSTIPI", odemetipdt.Rows(i)("ODETIPPOSTIPI").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPISYKOD", odemetipdt.Rows(i)("ODETIPISYKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ODETIPFIYTIP", odemetipdt.Rows(i)("ODETIPFIYTIP").ToString.Trim)

                    cmd.ExecuteNonQuery()
                Next
                odemetipdt.Rows.Clear()
            End If
            If chkGramaj.Checked = True Then
                ' Every BARKODBOY row is deleted, and only the rows numbered 1001 or more from the
                ' source are inserted.
                cmd.CommandText = "delete from BARKODBOY"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = barboydt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi


                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    ' Only seven BARKODBOY columns are written; each is looked up by name in the
                    ' select * result.
                    cmd.CommandText = "INSERT INTO BARKODBOY(BARBOYNO,BARBOYACIKLAMA,BARBOYSKBAS,BARBOYSKBOY,BARBOY1BAS,BARBOY1BOY,BARBOY2BAS)" & vbCrLf &
                                              "values(@BARBOYNO,@BARBOYACIKLAMA," & vbCrLf &
                                                "@BARBOYSKBAS,@BARBOYSKBOY," & vbCrLf &
                                                "@BARBOY1BAS,@BARBOY1BOY," & vbCrLf &
                                                "@BARBOY2BAS)"
                    cmd.Parameters.AddWithValue("@BARBOYNO", barboydt.Rows(i)("BARBOYNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BARBOYACIKLAMA", barboydt.Rows(i)("BARBOYACIKLAMA").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BARBOYSKBAS", barboydt.Rows(i)("BARBOYSKBAS").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BARBOYSKBOY", barboydt.Rows(i)("BARBOYSKBOY").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BARBOY1BAS", barboydt.Rows(i)("BARBOY1BAS").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BARBOY1BOY", barboydt.Rows(i)("BARBOY1BOY").ToString.Trim)
                    cmd.Parameters.AddWithValue("@BARBOY2BAS", barboydt.Rows(i)("BARBOY2BAS").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                barboydt.Rows.Clear()
            End If
            If chkIslemTipleri.Checked = True Then
                ' ISLEMTIP is emptied in Baglan's database with no database prefix, then refilled
                ' from the MasterName source.
                cmd.CommandText = "delete from ISLEMTIP"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = islemtipdt.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi


                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO ISLEMTIP(ISLEMKONU, ISLEMNO, ISLEMKOD, ISLEMACIKLAMA, ISLEMTIPI)" & vbCrLf &
                                      "values(@ISLEMKONU,@ISLEMNO," & vbCrLf &
                                                "@ISLEMKOD,@ISLEMACIKLAMA," & vbCrLf &
                                                "@ISLEMTIPI)"
                    cmd.Parameters.AddWithValue("@ISLEMKONU", islemtipdt.Rows(i)("ISLEMKONU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ISLEMNO", islemtipdt.Rows(i)("ISLEMNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ISLEMKOD", islemtipdt.Rows(i)("ISLEMKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ISLEMACIKLAMA", islemtipdt.Rows(i)("ISLEMACIKLAMA").ToString.Trim)
                    cmd.Parameters.AddWithValue("@ISLEMTIPI", islemtipdt.Rows(i)("ISLEMTIPI").ToString.Trim)
                    cmd.ExecuteNonQuery()
                Next
                islemtipdt.Rows.Clear()
            End If
            If chkStkResim.Checked = True Then
                ' Only module 1 images are removed, matching the module of the rows read earlier.
                cmd.CommandText = "delete from RESIMLER WHERE RESIMMODUL=1"
                cmd.ExecuteNonQuery()
                ProgressBarControl1.EditValue = 0
                toplamsayi = stkresimler.Rows.Count - 1
                ProgressBarControl1.Properties.Maximum = toplamsayi
                For i As Integer = 0 To toplamsayi
                    BackgroundWorker1.ReportProgress(i)
                    cmd.Parameters.Clear()
                    cmd.CommandText = "INSERT INTO RESIMLER(RESIMMODUL,RESIMKONU,RESIMTIP,RESIMKOD,RESIMREFNO,RESIMITEMNO,RESIMACIKLAMA,RESIMPATH,RESIMDETAY)" & vbCrLf &
                        "VALUES(@RESIMMODUL,@RESIMKONU,@RESIMTIP,@RESIMKOD,@RESIMREFNO,@RESIMITEMNO,@RESIMACIKLAMA,@RESIMPATH,@RESIMDETAY)"

                    cmd.Parameters.AddWithValue("@RESIMMODUL", stkresimler.Rows(i)("RESIMMODUL").ToString.Trim)
                    cmd.Parameters.AddWithValue("@RESIMKONU", stkresimler.Rows(i)("RESIMKONU").ToString.Trim)
                    cmd.Parameters.AddWithValue("@RESIMTIP", stkresimler.Rows(i)("RESIMTIP").ToString.Trim)
                    cmd.Parameters.AddWithValue("@RESIMKOD", stkresimler.Rows(i)("RESIMKOD").ToString.Trim)
                    cmd.Parameters.AddWithValue("@RESIMREFNO", stkresimler.Rows(i)("RESIMREFNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@RESIMITEMNO", stkresimler.Rows(i)("RESIMITEMNO").ToString.Trim)
                    cmd.Parameters.AddWithValue("@RESIMACIKLAMA", stkresimler.Rows(i)("RESIMACIKLAMA").ToString.Trim)
                    cmd.Parameters.AddWithValue("@RESIMPATH", stkresimler.Rows(i)("RESIMPATH").ToString.Trim)
                    ' RESIMDETAY is passed as a byte array, not text, so the image bytes are
                    ' copied unchanged. CType throws InvalidCastException on a NULL value, because
                    ' DBNull is not a Byte().
                    cmd.Parameters.AddWithValue("@RESIMDETAY", CType(stkresimler.Rows(i)("RESIMDETAY"), Byte()))
                    cmd.ExecuteNonQuery()
                Next
                stkresimler.Rows.Clear()
            End If




            ' Commit happens only after every selected group has been written; until this line
            ' none of the deletes or inserts are permanent on the target.
            tran.Commit()
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            ' Me.Invoke runs the lambda on the UI thread and blocks the worker until it finishes.
            ' The controls are restored, the completion text is passed to Msg.Mesaj, the tray icon
            ' is disposed and the form closes, all before DoWork returns.
            Me.Invoke(New MethodInvoker(Sub()
                btnguncelle.Enabled = True
                LabelControl1.Visible = False
                ProgressBarControl1.EditValue = 0
                txtaciklama.Text = ""
                txttoplamsayi.Text = ""
                toplamsayi = 0
                GroupControl1.Enabled = True
                GroupControl2.Enabled = True
                SimpleButton1.Enabled = True
                SimpleButton2.Enabled = True
                Msg.Mesaj("Güncelleme İşlemi Başarıyla Tamamlandı ...", False)
                NotifyIcon1.Dispose()
                Me.Close()
            End Sub))
        Catch ex As Exception
            Try
                ' Rollback sits in its own Try with an empty Catch. A failing rollback, for
                ' example after the connection has dropped, therefore does not replace the
                ' original exception ex that is reported below.
                tran.Rollback()
            Catch exa As Exception
            End Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            ' Shows the message with its stack trace and restores the idle state. The form stays
            ' open, so the selection can be changed and the update started again.
            Me.Invoke(New MethodInvoker(Sub()
                Msg.Mesaj(ex.Message & vbCrLf & ex.StackTrace, True)
                btnguncelle.Enabled = True
                LabelControl1.Visible = False
                ProgressBarControl1.EditValue = 0
                txtaciklama.Text = ""
                txttoplamsayi.Text = ""
                GroupControl1.Enabled = True
                GroupControl2.Enabled = True
                SimpleButton1.Enabled = True
                SimpleButton2.Enabled = True
            End Sub))
        End Try
    End Sub

    ''' <summary>
    ''' Raised on the UI thread. An error here comes from a step outside the write phase handler,
    ''' so the connections are closed and the controls restored.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Besides the read-phase Fill calls, an error here can come from Baglan.Open and
            ' BeginTransaction, which also run before the write-phase Try.
            If e.Error IsNot Nothing Then
                ' AnaBaglan can still be open here when a Fill failed, because the read phase
                ' closes it only after every Fill has succeeded.
                If AnaBaglan.State = ConnectionState.Open Then
                    AnaBaglan.Close()
                End If
                If Baglan.State = ConnectionState.Open Then
                    Baglan.Close()
                End If
                Msg.Mesaj(e.Error.Message, True)
                btnguncelle.Enabled = True
                LabelControl1.Visible = False
                ProgressBarControl1.EditValue = 0
                GroupControl1.Enabled = True
                GroupControl2.Enabled = True
                SimpleButton1.Enabled = True
                SimpleButton2.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each ReportProgress call. e.ProgressPercentage carries the row
    ''' index i, which stays between 0 and the Maximum that DoWork set for the current table. The
    ''' empty Catch discards any error from setting the value.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            ProgressBarControl1.EditValue = e.ProgressPercentage
        Catch ex As Exception
        End Try
    End Sub


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        Try
            If btnguncelle.Enabled = True Then
                Me.Close()
            Else
                Me.Hide()
                NotifyIcon1.Visible = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clearing MyHide here hides the KASAKART loop's text boxes while another window has focus.
    ''' </summary>
    Private Sub Form1_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Try
            MyHide = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Setting MyHide here shows those text boxes again once the form regains focus.
    ''' </summary>
    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            MyHide = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides the NotifyIcon1 tray icon and shows the form again.
    ''' </summary>
    Private Sub GösterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GösterToolStripMenuItem.Click
        Try
            NotifyIcon1.Visible = False
            Me.Show()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When the parameterless constructor found an empty connection setting, the form closes before
    ''' it is displayed, and Return skips setting the caption. Otherwise the caption ends with "v."
    ''' followed by the assembly's major and minor version numbers joined by a dot.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Kapat Then
                Me.Close()
                Return
            End If
            Me.Text = "Obredex Tech Pos Veri Güncelleme v." & My.Application.Info.Version.Major & "." &
                      My.Application.Info.Version.Minor.ToString.Trim
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Checks every child of both group boxes. Each child is converted to CheckEdit, so a child of
    ''' any other type throws InvalidCastException. The empty Catch then ends the whole handler, and
    ''' the boxes visited before it keep their new state.
    ''' </summary>
    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            For Each item As Control In GroupControl1.Controls
                Dim chk As DevExpress.XtraEditors.CheckEdit = item
                chk.Checked = True
            Next
            For Each item As Control In GroupControl2.Controls
                Dim chk As DevExpress.XtraEditors.CheckEdit = item
                chk.Checked = True
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unchecks every check box in both groups, with the same conversion rule and early stop as
    ''' SimpleButton1_Click_1.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            For Each item As Control In GroupControl1.Controls
                Dim chk As DevExpress.XtraEditors.CheckEdit = item
                chk.Checked = False
            Next
            For Each item As Control In GroupControl2.Controls
                Dim chk As DevExpress.XtraEditors.CheckEdit = item
                chk.Checked = False
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
