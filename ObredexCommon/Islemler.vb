Imports System.Data.SqlClient
Imports System.IO

Namespace ObredexCommon

    ''' <summary>
    ''' Application-wide state shared by the forms and the Obredex libraries. The host (Sub Main)
    ''' fills these before any form is built: several forms read them in field initialisers.
    ''' </summary>
    Public Class Islemler

        ''' <summary>Caption of the message boxes.</summary>
        Public Shared ApplicationName As String = ""

        ''' <summary>Folder for saved grid layouts. Empty means a per-user folder (see LayoutFolder).</summary>
        Public Shared LayoutPath As String = ""

        ''' <summary>Code of the logged-in user (same meaning as Program.KULKOD).</summary>
        Public Shared KulKod As String = ""

        ''' <summary>
        ''' Global command whose Connection points at the POS database; the reports copy its
        ''' connection string. The host must set Command.Connection (e.g. to Program.baglan).
        ''' </summary>
        Public Shared Command As New SqlCommand() With {.Connection = New SqlConnection()}

        ''' <summary>
        ''' The folder layouts are kept in: layoutPath, or when it is empty
        ''' %LOCALAPPDATA%/SyvaTo/Layouts.
        ''' </summary>
        Public Shared Function LayoutFolder(ByVal layoutPath As String) As String
            If Not String.IsNullOrWhiteSpace(layoutPath) Then Return layoutPath
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "SyvaTo", "Layouts")
        End Function

        ''' <summary>
        ''' The one file-naming rule for saved grid layouts, used by Program.grid_oku/grid_yaz and
        ''' by SaveRestore: [folder]/[user]_[form]_[view].xml (the user part is left out when empty).
        ''' Characters that are not allowed in file names become '_'.
        ''' </summary>
        Public Shared Function LayoutFile(ByVal layoutPath As String, ByVal kulKod As String, ByVal formName As String, ByVal viewName As String) As String
            Dim parts As New List(Of String)
            If Not String.IsNullOrWhiteSpace(kulKod) Then parts.Add(kulKod.Trim())
            parts.Add(If(String.IsNullOrWhiteSpace(formName), "Form", formName.Trim()))
            parts.Add(If(String.IsNullOrWhiteSpace(viewName), "View", viewName.Trim()))
            Dim name As String = String.Join("_", parts)
            For Each c As Char In Path.GetInvalidFileNameChars()
                name = name.Replace(c, "_"c)
            Next
            Return Path.Combine(LayoutFolder(layoutPath), name & ".xml")
        End Function

    End Class

End Namespace
