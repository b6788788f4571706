Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>
    ''' Keeps a grid view's column layout between sessions: restores it when hooked and saves it
    ''' again whenever a column is resized or moved. File naming: Islemler.LayoutFile.
    ''' </summary>
    Public Class SaveRestore

        Private ReadOnly _layoutPath As String
        Private ReadOnly _kulKod As String

        Public Sub New(ByVal layoutPath As String, ByVal kulKod As String)
            _layoutPath = layoutPath
            _kulKod = kulKod
        End Sub

        ''' <summary>Restores the saved layout of view (if any) and saves it on every column change.</summary>
        Public Sub EventObject(ByVal view As GridView, ByVal name As String)
            If view Is Nothing Then Return
            Dim file As String = Islemler.LayoutFile(_layoutPath, _kulKod, name, view.Name)
            ' Restore before the handlers are attached, so restoring does not write the file back.
            If IO.File.Exists(file) Then view.RestoreLayoutFromXml(file)
            Dim save As Action =
                Sub()
                    Directory.CreateDirectory(Path.GetDirectoryName(file))
                    view.SaveLayoutToXml(file)
                End Sub
            AddHandler view.ColumnWidthChanged, Sub(s, e) save()
            AddHandler view.ColumnPositionChanged, Sub(s, e) save()
        End Sub

    End Class

End Namespace
