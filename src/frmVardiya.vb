' When chkOkc is checked, the SimpleButton1 handler opens a new SQL connection built from the
' connection string held in Baglan and attaches a command to it. Any exception is passed to Msg
' for display.
Imports System.Data
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexForms

Public Class FrmVardiya
    Dim AnaBaglan As New SqlConnection
    Dim Baglan As New SqlConnection
    Dim MasterName As String
    Dim MuhtelifCarKod As String
    Dim MuhtelifCarUnvan As String
    Dim MyHide As Boolean = False
    Private Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Private Sub FrmVardiya_Load(sender As Object, e As EventArgs) Handles MyBase.Load



    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try

            Dim ImpBaglan As New SqlConnection(AnaBaglan.ConnectionString)
            ' Using disposes this connection when the block ends, even if an exception is thrown
            ' inside it.
            Using MikroBaglan As New SqlConnection(Baglan.ConnectionString)

                If chkOkc.Checked = True Then
                    If MikroBaglan.State = ConnectionState.Open Then MikroBaglan.Close()
                    MikroBaglan.Open()

                    Dim BelgeCommand As New SqlCommand
                    BelgeCommand.Connection = MikroBaglan

                    BelgeCommand.CommandText = ""

                End If
            End Using


        Catch ex As Exception
            ' Passes ex.Message with True to Msg.Mesaj, so failures such as opening the connection
            ' appear as a message.
            Msg.Mesaj(ex.Message, True)
        End Try


    End Sub
End Class
