Namespace ObredexHizliSatisLibrary

    Partial Public Class Program

        ''' <summary>
        ''' Ledger ("mizan") totals of one account, recomputed from all of its movements in the
        ''' company database. Each function returns one UPDATE statement as text; FrmTransfer puts
        ''' it in CommandText and runs it inside its transaction, so the movements it has just
        ''' inserted are counted. Running it again gives the same totals.
        ''' Direction: GCFLAG 1 = debit / in (borç, giriş), GCFLAG 2 = credit / out (alacak, çıkış),
        ''' as FrmTransfer writes them (a sale posts CARHARGCFLAG 1 and STKHARGCFLAG 2, a return
        ''' CARHARGCFLAG 2 and STKHARGCFLAG 1, the Z report's cash and bank entries GCFLAG 1) and as
        ''' FrmKasaHarList shows them. Balance = debit total - credit total; a movement with any
        ''' other GCFLAG, or a NULL amount, counts for nothing.
        ''' The text carries the code as an N'…' literal with every ' doubled, since the caller
        ''' can't attach parameters to it. An account whose card is missing updates no row.
        ''' </summary>
        Public Class MizanDegerleri

            ''' <summary>CARKART.CARBORCTOP, CARALACAKTOP, CARBAKIYE from CARHAR.CARHARTUTAR.</summary>
            Public Shared Function Cari(ByVal kod As String) As String
                Return "UPDATE CARKART SET" &
                    " CARBORCTOP=(SELECT ISNULL(SUM(CARHARTUTAR),0) FROM CARHAR WHERE CARHARCARKOD=CARKART.CARKOD AND CARHARGCFLAG=1)," &
                    " CARALACAKTOP=(SELECT ISNULL(SUM(CARHARTUTAR),0) FROM CARHAR WHERE CARHARCARKOD=CARKART.CARKOD AND CARHARGCFLAG=2)," &
                    " CARBAKIYE=(SELECT ISNULL(SUM(" & Yonlu("CARHARGCFLAG", "CARHARTUTAR") & "),0) FROM CARHAR WHERE CARHARCARKOD=CARKART.CARKOD)" &
                    " WHERE CARKOD=" & Metin(kod)
            End Function

            ''' <summary>STKKART.STKBAKIYE (quantity on hand) from STKHAR.STKHARMIKTAR.</summary>
            Public Shared Function Stok(ByVal kod As String) As String
                Return "UPDATE STKKART SET" &
                    " STKBAKIYE=(SELECT ISNULL(SUM(" & Yonlu("STKHARGCFLAG", "STKHARMIKTAR") & "),0) FROM STKHAR WHERE STKHARSTKKOD=STKKART.STKKOD)" &
                    " WHERE STKKOD=" & Metin(kod)
            End Function

            ''' <summary>
            ''' KASAKART.KASBORCTOP, KASALACAKTOP, KASBAKIYE from KASAHAR.KASHARTUTAR (the company
            ''' database's KASAHAR, KASHARKASKOD = KASKOD).
            ''' </summary>
            Public Shared Function Kasa(ByVal kod As String) As String
                Return "UPDATE KASAKART SET" &
                    " KASBORCTOP=(SELECT ISNULL(SUM(KASHARTUTAR),0) FROM KASAHAR WHERE KASHARKASKOD=KASAKART.KASKOD AND KASHARGCFLAG=1)," &
                    " KASALACAKTOP=(SELECT ISNULL(SUM(KASHARTUTAR),0) FROM KASAHAR WHERE KASHARKASKOD=KASAKART.KASKOD AND KASHARGCFLAG=2)," &
                    " KASBAKIYE=(SELECT ISNULL(SUM(" & Yonlu("KASHARGCFLAG", "KASHARTUTAR") & "),0) FROM KASAHAR WHERE KASHARKASKOD=KASAKART.KASKOD)" &
                    " WHERE KASKOD=" & Metin(kod)
            End Function

            ''' <summary>
            ''' BANKHESAP.BANHESBORCTOP, BANHESALACAKTOP, BANHESBAKIYE from BANKAHAR.BANHARTUTAR
            ''' (BANHARHESKOD = BANHESKOD).
            ''' </summary>
            Public Shared Function Banka(ByVal kod As String) As String
                Return "UPDATE BANKHESAP SET" &
                    " BANHESBORCTOP=(SELECT ISNULL(SUM(BANHARTUTAR),0) FROM BANKAHAR WHERE BANHARHESKOD=BANKHESAP.BANHESKOD AND BANHARGCFLAG=1)," &
                    " BANHESALACAKTOP=(SELECT ISNULL(SUM(BANHARTUTAR),0) FROM BANKAHAR WHERE BANHARHESKOD=BANKHESAP.BANHESKOD AND BANHARGCFLAG=2)," &
                    " BANHESBAKIYE=(SELECT ISNULL(SUM(" & Yonlu("BANHARGCFLAG", "BANHARTUTAR") & "),0) FROM BANKAHAR WHERE BANHARHESKOD=BANKHESAP.BANHESKOD)" &
                    " WHERE BANHESKOD=" & Metin(kod)
            End Function

            ''' <summary>Signed amount: + for GCFLAG 1, - for GCFLAG 2, 0 otherwise.</summary>
            Private Shared Function Yonlu(ByVal gcKolon As String, ByVal tutarKolon As String) As String
                Return "CASE " & gcKolon & " WHEN 1 THEN " & tutarKolon & " WHEN 2 THEN -" & tutarKolon & " ELSE 0 END"
            End Function

            ''' <summary>The code as a T-SQL Unicode literal: N'…' with ' doubled; Nothing gives N''.</summary>
            Private Shared Function Metin(ByVal kod As String) As String
                Return "N'" & If(kod, "").Replace("'", "''") & "'"
            End Function

        End Class

    End Class

End Namespace
