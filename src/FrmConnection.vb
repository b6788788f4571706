' Collects two sets of SQL Server login details (the plain txt fields and the txtana fields),
' lists each server's databases, and hands the chosen targets back through public properties.
' Leaving any credential box opens the matching connection against master, reads sys.databases
' into the combo boxes, and closes it again. The OK button is enabled only while all three combos
' hold a value. On OK, the chosen catalogs are written into the baglan and anabaglan connection
' strings, the txtanamaster pick goes into mastername, and the form closes, so callers read these
' properties after it closes.
Imports System.Data.SqlClient
Imports ObredexCommon

Public Class FrmConnection
    ''' <summary>
    ''' Serves the txtana credentials; its connection string points at master after the leave
    ''' handler and at the chosen database after OK, and it is left closed in both cases.
    ''' </summary>
    Public Property anabaglan As New System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Serves the txtsqlname/txtsqlsifre/txtserver credentials, with the same lifecycle as
    ''' anabaglan.
    ''' </summary>
    Public Property baglan As New System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' Set only by btnok_Click, from the txtanamaster selection; it stays Nothing if the form
    ''' closes any other way.
    ''' </summary>
    Public Property mastername As String
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    Private Sub FrmConnection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on leaving any of the three boxes, so the list is rebuilt after each edit; a blank
    ''' user, password or server empties the list and stops before any connection attempt.
    ''' </summary>
    Private Sub txtsqlsifre_Leave(sender As Object, e As EventArgs) Handles txtsqlsifre.Leave, txtsqlname.Leave, txtserver.Leave
        Try
            If txtsqlname.Text.Trim = "" Then
                txtdatabase.Properties.Items.Clear()
                Exit Sub
            End If
            If txtsqlsifre.Text.Trim = "" Then
                txtdatabase.Properties.Items.Clear()
                Exit Sub
            End If
            If txtserver.Text.Trim = "" Then
                txtdatabase.Properties.Items.Clear()
                Exit Sub
            End If
            txtdatabase.Properties.Items.Clear()
            ' Uses SQL authentication against master, so the login is all that's needed to read
            ' the database list.
            Dim sqlbulder As New SqlConnectionStringBuilder
            sqlbulder.DataSource = txtserver.Text.Trim
            sqlbulder.InitialCatalog = "master"
            sqlbulder.Password = txtsqlsifre.Text.Trim
            sqlbulder.UserID = txtsqlname.Text.Trim
            sqlbulder.IntegratedSecurity = False
            sqlbulder.PersistSecurityInfo = False
            baglan.ConnectionString = sqlbulder.ConnectionString
            ' Open throws on an already-open connection, hence the close first.
            If baglan.State = ConnectionState.Open Then baglan.Close()
            baglan.Open()
            Dim com As New SqlCommand
            com.Connection = baglan
            com.CommandText = "select name from sys.databases order by name"
            Dim da As New SqlDataAdapter(com)
            Dim dt As New DataTable
            da.Fill(dt)
            ' Fill leaves a connection open if it was opened beforehand, so it is closed here
            ' explicitly.
            If baglan.State = ConnectionState.Open Then baglan.Close()

            Dim i As Integer
            ' Each row holds one database name; with three rows, indexes 0 to 2 are each trimmed
            ' and added, and zero rows leave the list empty.
            For i = 0 To dt.Rows.Count - 1 Step 1
                txtdatabase.Properties.Items.Add(dt(i)(0).ToString.Trim)
            Next
        Catch ex As Exception
            ' Failures such as a bad login or an unreachable server show the message and stack
            ' trace through Msg.Hata, leaving the list cleared.
            Msg.Hata(ex.Message.ToString.Trim & vbNewLine & ex.StackTrace.Trim)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the handler above, for the txtana boxes, except that two combos are cleared and
    ''' filled.
    ''' </summary>
    Private Sub txtanaserver_Leave(sender As Object, e As EventArgs) Handles txtanaserver.Leave, txtanasqlname.Leave, txtanasqlsifre.Leave
        Try
            If txtanasqlname.Text.Trim = "" Then
                txtanadatabase.Properties.Items.Clear()
                txtanamaster.Properties.Items.Clear()
                Exit Sub
            End If
            If txtanasqlsifre.Text.Trim = "" Then
                txtanadatabase.Properties.Items.Clear()
                txtanamaster.Properties.Items.Clear()
                Exit Sub
            End If
            If txtanaserver.Text.Trim = "" Then
                txtanadatabase.Properties.Items.Clear()
                txtanamaster.Properties.Items.Clear()
                Exit Sub
            End If
            txtanadatabase.Properties.Items.Clear()
            txtanamaster.Properties.Items.Clear()
            Dim sqlbulder As New SqlConnectionStringBuilder
            sqlbulder.DataSource = txtanaserver.Text.Trim
            sqlbulder.InitialCatalog = "master"
            sqlbulder.Password = txtanasqlsifre.Text.Trim
            sqlbulder.UserID = txtanasqlname.Text.Trim
            sqlbulder.IntegratedSecurity = False
            sqlbulder.PersistSecurityInfo = False
            anabaglan.ConnectionString = sqlbulder.ConnectionString
            If anabaglan.State = ConnectionState.Open Then anabaglan.Close()
            anabaglan.Open()
            Dim com As New SqlCommand
            com.Connection = anabaglan
            com.CommandText = "select name from sys.databases order by name"
            Dim da As New SqlDataAdapter(com)
            Dim dt As New DataTable
            da.Fill(dt)
            If anabaglan.State = ConnectionState.Open Then anabaglan.Close()

            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1 Step 1
                txtanadatabase.Properties.Items.Add(dt(i)(0).ToString.Trim)
                ' The same name list feeds both combos, so mastername and the anabaglan catalog
                ' both come from the one server.
                txtanamaster.Properties.Items.Add(dt(i)(0).ToString.Trim)
            Next
        Catch ex As Exception
            Msg.Hata(ex.Message.ToString.Trim & vbNewLine & ex.StackTrace.Trim)
        End Try
    End Sub

    Private Sub txtanamaster_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtanamaster.SelectedIndexChanged,
        txtanadatabase.SelectedIndexChanged, txtdatabase.SelectedIndexChanged
        Try
            ' In a single-line If, both statements after Then are conditional, so any empty combo
            ' disables OK and ends the check.
            If txtdatabase.EditValue Is Nothing Then btnok.Enabled = False : Exit Sub
            If txtanamaster.EditValue Is Nothing Then btnok.Enabled = False : Exit Sub
            If txtanadatabase.EditValue Is Nothing Then btnok.Enabled = False : Exit Sub
            btnok.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnok_Click(sender As Object, e As EventArgs) Handles btnok.Click
        Try
            ' The builder starts from the existing string, so server and login carry over.
            Dim Sqlbaglanti As New System.Data.SqlClient.SqlConnectionStringBuilder(baglan.ConnectionString)
            ' Server and user stay as the leave handler built them; the catalog is the chosen one, and the
            ' password is put back, as an opened connection's ConnectionString leaves it out (PersistSecurityInfo=False).
            Sqlbaglanti.InitialCatalog = txtdatabase.SelectedItem.ToString.Trim
            Sqlbaglanti.Password = txtsqlsifre.Text.Trim
            baglan.ConnectionString = Sqlbaglanti.ConnectionString

            Dim Sqlanabaglanti As New System.Data.SqlClient.SqlConnectionStringBuilder(anabaglan.ConnectionString)
            Sqlanabaglanti.InitialCatalog = txtanadatabase.SelectedItem.ToString.Trim
            Sqlanabaglanti.Password = txtanasqlsifre.Text.Trim
            anabaglan.ConnectionString = Sqlanabaglanti.ConnectionString

            ' Read last, after both connection strings are rewritten.
            mastername = txtanamaster.SelectedItem.ToString.Trim
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
