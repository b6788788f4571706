Imports System.Globalization
Imports System.Text

Namespace ObredexHizliSatisLibrary

    Public Module TurkceMetin

        Private ReadOnly Turkish As CultureInfo = CultureInfo.GetCultureInfo("tr-TR")

        ''' <summary>
        ''' Item name for the fiscal register: upper case by Turkish rules (i → İ, ı → I), whatever
        ''' the current culture. The result is put unescaped inside a JSON string, so '"' becomes
        ''' an apostrophe, '\' a '/', and control characters (tab, line breaks) a space.
        ''' </summary>
        Public Function FixTurkishUpperCase(ByVal s As String) As String
            If String.IsNullOrEmpty(s) Then Return ""
            Dim sb As New StringBuilder(s.Length)
            For Each c As Char In s
                Select Case c
                    Case """"c : sb.Append("'"c)
                    Case "\"c : sb.Append("/"c)
                    Case "i"c : sb.Append("İ"c)
                    Case "ı"c : sb.Append("I"c)
                    Case Else
                        If Char.IsControl(c) Then
                            sb.Append(" "c)
                        Else
                            sb.Append(Char.ToUpper(c, Turkish))
                        End If
                End Select
            Next
            Return sb.ToString()
        End Function

    End Module

End Namespace
