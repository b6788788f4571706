Imports System.Data.SqlClient

Namespace ObredexHizliSatisLibrary

    Partial Public Class Program

        ''' <summary>E-invoice registration check and the document kinds of a sale.</summary>
        Public Class EFaturaKontrol

            ''' <summary>
            ''' Document kind of a sale. The number is stored in FATFISEFATFLAG / FATHAREFATFLAG;
            ''' 0 (FATURA) is the paper / unset case.
            ''' </summary>
            Public Enum BelgeTipleri
                FATURA = 0
                EFATURA = 1
                EArsiv = 2
                Fiş = 3
                Kapat_Olden = 4
            End Enum

            Public Sub New()
            End Sub

            ''' <summary>
            ''' Is the customer with this tax number (VKN, 10 digits) or national id (TCKN, 11
            ''' digits) an e-invoice (e-Fatura) user?
            ''' The real answer is the GİB registered-user list, reached through an e-invoice
            ''' integrator's web service. That service can't be reached from here, so this answers
            ''' from the local customer card instead: True when a customer whose CARKART.CARVERHESNO,
            ''' or whose KIMLIKLER.KIMMERNISNO, equals the number (spaces ignored) has
            ''' CARKART.CAREFATFLAG = 1. The flag is copied from the main ERP by FrmGuncelle.
            ''' </summary>
            Public Shared Function Kontrol(ByVal vknTckn As String) As Boolean
                Dim no As String = If(vknTckn, "").Replace(" ", "").Trim()
                If no = "" Then Return False
                Const sql As String =
                    "SELECT COUNT(*) FROM CARKART WHERE CAREFATFLAG=1 AND " &
                    "(REPLACE(CARVERHESNO,' ','')=@no OR CARKOD IN " &
                    "(SELECT KIMKOD FROM KIMLIKLER WHERE REPLACE(KIMMERNISNO,' ','')=@no))"
                Using con As New SqlConnection(baglan.ConnectionString), cmd As New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@no", no)
                    con.Open()
                    Return Convert.ToInt32(cmd.ExecuteScalar()) > 0
                End Using
            End Function

        End Class

    End Class

End Namespace
