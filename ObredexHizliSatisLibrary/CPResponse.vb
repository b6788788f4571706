Imports System.Globalization

Namespace ObredexHizliSatisLibrary

    ''' <summary>
    ''' Reply of a fiscal register command, "errorCode|statusCode|param1|param2|...".
    ''' ErrorCode 0 means success. Params are numbered from 1.
    ''' </summary>
    Public Class CPResponse

        ''' <summary>ErrorCode given to a reply that is empty or has no numeric error code.</summary>
        Public Const InvalidReply As Integer = -1

        Private ReadOnly _errorCode As Integer
        Private ReadOnly _statusCode As Integer
        Private ReadOnly _params As New List(Of String)
        Private _next As Integer = 0

        Public Sub New(ByVal response As String)
            Dim parts As String() = If(response, "").Split("|"c)
            If Not Integer.TryParse(parts(0).Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, _errorCode) Then
                _errorCode = InvalidReply
            End If
            If parts.Length > 1 Then
                Integer.TryParse(parts(1).Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, _statusCode)
            End If
            For i As Integer = 2 To parts.Length - 1
                _params.Add(parts(i))
            Next
        End Sub

        Public ReadOnly Property ErrorCode As Integer
            Get
                Return _errorCode
            End Get
        End Property

        Public ReadOnly Property StatusCode As Integer
            Get
                Return _statusCode
            End Get
        End Property

        ''' <summary>
        ''' Text of an error code: of this reply's code, or of the code given
        ''' (callers write both resp.ErrorMessage and resp.ErrorMessage(resp.ErrorCode)).
        ''' </summary>
        Public ReadOnly Property ErrorMessage(Optional ByVal code As Integer? = Nothing) As String
            Get
                Select Case If(code, _errorCode)
                    Case 0 : Return "İşlem başarılı"
                    Case 8 : Return "Yazıcıda kağıt bitti"
                    Case 11 : Return "Açık belge yok"
                    Case 12 : Return "Açık belge var, önce kapatılmalı"
                    Case 13 : Return "Ödeme tamamlanmadı, belge kapatılamaz"
                    Case 14 : Return "Geçersiz değer"
                    Case 16 : Return "Ürün (PLU) bulunamadı"
                    Case InvalidReply : Return "Cihazdan geçersiz cevap"
                    Case Else : Return "Cihaz hata kodu: " & If(code, _errorCode).ToString(CultureInfo.InvariantCulture)
                End Select
            End Get
        End Property

        ''' <summary>Next param in order (the first call gives param 1); "" when there are no more.</summary>
        Public Function GetNextParam() As String
            If _next >= _params.Count Then Return ""
            _next += 1
            Return _params(_next - 1)
        End Function

        ''' <summary>Param number index (1-based); "" when there is no such param.</summary>
        Public Function GetParamByIndex(ByVal index As Integer) As String
            If index < 1 OrElse index > _params.Count Then Return ""
            Return _params(index - 1)
        End Function

    End Class

End Namespace
