Imports System.Data.SqlClient

Namespace ObredexHizliSatisLibrary

    Partial Public Class Program

        ''' <summary>
        ''' Next reference numbers of the main ERP's modules (company database), read through a
        ''' command that is already enlisted in the caller's transaction.
        ''' Rule: HARREFNO.HARREFDEGER holds the next free number of a module (FrmTransfer writes
        ''' back "one past the last number used" for modules 3, 6 and 1), but it is never trusted
        ''' alone: the number returned is the greater of HARREFDEGER and MAX(reference column)+1
        ''' over the module's header and line tables, and at least 1. That also covers the
        ''' customer, cash and bank modules (2, 38, 39), whose HARREFDEGER FrmTransfer never writes.
        ''' With flag = False nothing is written; with flag = True the number is reserved by storing
        ''' number + 1 in HARREFNO (the row is inserted if the module has none).
        ''' </summary>
        Public Class EtaRef

            ''' <summary>Invoices: HARREFMODUL 3, FATFIS / FATHAR.</summary>
            Public Shared Function Fatura(ByVal cmd As SqlCommand, ByVal flag As Boolean) As Integer
                Return Sonraki(cmd, flag, 3, "FATFIS", "FATFISREFNO", "FATHAR", "FATHARREFNO")
            End Function

            ''' <summary>Stock slips: HARREFMODUL 1, STKFIS / STKHAR.</summary>
            Public Shared Function StokFis(ByVal cmd As SqlCommand, ByVal flag As Boolean) As Integer
                Return Sonraki(cmd, flag, 1, "STKFIS", "STKFISREFNO", "STKHAR", "STKHARREFNO")
            End Function

            ''' <summary>Customer slips: HARREFMODUL 2, CARFIS / CARHAR.</summary>
            Public Shared Function CariFis(ByVal cmd As SqlCommand, ByVal flag As Boolean) As Integer
                Return Sonraki(cmd, flag, 2, "CARFIS", "CARFISREFNO", "CARHAR", "CARHARREFNO")
            End Function

            ''' <summary>Cash slips: HARREFMODUL 38 (the KAYNAK of cash entries), KASAFIS / KASAHAR.</summary>
            Public Shared Function KasaFis(ByVal cmd As SqlCommand, ByVal flag As Boolean) As Integer
                Return Sonraki(cmd, flag, 38, "KASAFIS", "KASFISREFNO", "KASAHAR", "KASHARREFNO")
            End Function

            ''' <summary>Bank slips: HARREFMODUL 39 (the KAYNAK of bank entries), BANKAFIS / BANKAHAR.</summary>
            Public Shared Function BankaFis(ByVal cmd As SqlCommand, ByVal flag As Boolean) As Integer
                Return Sonraki(cmd, flag, 39, "BANKAFIS", "BANFISREFNO", "BANKAHAR", "BANHARREFNO")
            End Function

            ''' <summary>Waybills: HARREFMODUL 6, IRSFIS / IRSHAR.</summary>
            Public Shared Function Irsaliye(ByVal cmd As SqlCommand, ByVal flag As Boolean) As Integer
                Return Sonraki(cmd, flag, 6, "IRSFIS", "IRSFISREFNO", "IRSHAR", "IRSHARREFNO")
            End Function

            ''' <summary>
            ''' Reads (and with flag reserves) the next number of one module through cmd. The
            ''' table and column names are constants of this class, never caller text. cmd's
            ''' CommandText is put back and only the parameters added here are removed, so the
            ''' caller's parameter numbering (@p0, @p1 …) is not disturbed.
            ''' </summary>
            Private Shared Function Sonraki(ByVal cmd As SqlCommand, ByVal flag As Boolean, ByVal modul As Integer,
                                            ByVal fisTablo As String, ByVal fisKolon As String,
                                            ByVal harTablo As String, ByVal harKolon As String) As Integer
                If cmd Is Nothing Then Throw New ArgumentNullException(NameOf(cmd))
                Dim eskiMetin As String = cmd.CommandText
                Dim pModul As SqlParameter = Nothing
                Dim pDeger As SqlParameter = Nothing
                Try
                    cmd.CommandText =
                        "SELECT (SELECT MAX(HARREFDEGER) FROM HARREFNO WHERE HARREFMODUL=@etarefmodul) AS SAYAC," &
                        " (SELECT MAX(" & fisKolon & ") FROM " & fisTablo & ") AS FISMAX," &
                        " (SELECT MAX(" & harKolon & ") FROM " & harTablo & ") AS HARMAX"
                    pModul = cmd.Parameters.Add("@etarefmodul", SqlDbType.Int)
                    pModul.Value = modul

                    Dim sonrakiNo As Long = 1
                    Using r As SqlDataReader = cmd.ExecuteReader()
                        If r.Read() Then
                            If Not r.IsDBNull(0) Then sonrakiNo = Math.Max(sonrakiNo, Convert.ToInt64(r.GetValue(0)))
                            If Not r.IsDBNull(1) Then sonrakiNo = Math.Max(sonrakiNo, Convert.ToInt64(r.GetValue(1)) + 1)
                            If Not r.IsDBNull(2) Then sonrakiNo = Math.Max(sonrakiNo, Convert.ToInt64(r.GetValue(2)) + 1)
                        End If
                    End Using
                    If sonrakiNo >= Integer.MaxValue Then
                        Throw New OverflowException("Referans numarası tükendi (modül " & modul & ").")
                    End If

                    If flag Then
                        pDeger = cmd.Parameters.Add("@etarefdeger", SqlDbType.Int)
                        pDeger.Value = CInt(sonrakiNo) + 1
                        cmd.CommandText = "UPDATE HARREFNO SET HARREFDEGER=@etarefdeger WHERE HARREFMODUL=@etarefmodul"
                        If cmd.ExecuteNonQuery() = 0 Then
                            cmd.CommandText = "INSERT INTO HARREFNO(HARREFMODUL,HARREFDEGER) VALUES(@etarefmodul,@etarefdeger)"
                            cmd.ExecuteNonQuery()
                        End If
                    End If
                    Return CInt(sonrakiNo)
                Finally
                    If pDeger IsNot Nothing Then cmd.Parameters.Remove(pDeger)
                    If pModul IsNot Nothing Then cmd.Parameters.Remove(pModul)
                    cmd.CommandText = eskiMetin
                End Try
            End Function

        End Class

    End Class

End Namespace
