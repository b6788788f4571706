Imports System.Windows.Forms

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>Modal message boxes with the application name as caption.</summary>
    Public Class Messages

        Private ReadOnly _app As String

        Public Sub New()
            Me.New(Nothing)
        End Sub

        ''' <param name="app">Caption; when Nothing or empty, Islemler.ApplicationName is read at show time
        ''' (forms create Messages in field initialisers, possibly before the name is set).</param>
        Public Sub New(ByVal app As String)
            _app = app
        End Sub

        Private ReadOnly Property Caption As String
            Get
                If Not String.IsNullOrEmpty(_app) Then Return _app
                Return If(Islemler.ApplicationName, "")
            End Get
        End Property

        ''' <summary>Shows a message; uyari True = warning/validation failure, False = information.</summary>
        Public Sub Mesaj(ByVal text As String, ByVal uyari As Boolean)
            MessageBox.Show(text, Caption, MessageBoxButtons.OK,
                            If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        ''' <summary>
        ''' OK/Cancel question. flag True marks a risky question (delete, discard, go on without a
        ''' number): warning icon and Cancel as the default button. False: question icon, OK default.
        ''' </summary>
        Public Function Sor(ByVal text As String, ByVal flag As Boolean) As DialogResult
            Return MessageBox.Show(text, Caption, MessageBoxButtons.OKCancel,
                                   If(flag, MessageBoxIcon.Warning, MessageBoxIcon.Question),
                                   If(flag, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button1))
        End Function

        ''' <summary>Error box for an exception: its message, and the inner exception's if any.</summary>
        Public Sub Hata(ByVal ex As Exception)
            If ex Is Nothing Then Return
            Dim text As String = ex.Message
            If ex.InnerException IsNot Nothing Then text &= Environment.NewLine & ex.InnerException.Message
            Hata(text)
        End Sub

        ''' <summary>Error box with the given text.</summary>
        Public Sub Hata(ByVal message As String)
            MessageBox.Show(message, Caption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

    End Class

End Namespace
