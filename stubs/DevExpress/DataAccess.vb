' Stand-in for DevExpress.DataAccess.Excel (ExcelDataSource and its settings): holds what the label designers set; reads no Excel.
Namespace DevExpress.DataAccess.Excel

    Public Class FieldInfo
        Public Property Name As String = ""
        Public Property Type As Type = GetType(String)
    End Class

    Public Class FieldInfoCollection
        Inherits List(Of FieldInfo)
        Public Overloads Sub AddRange(items As FieldInfo())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class ExcelWorksheetSettings
        Public Property WorksheetName As String = ""
        Public Property WorksheetIndex As Integer?
        Public Property CellRange As String
    End Class

    Public Class ExcelSourceOptions
        Public Sub New(importSettings As ExcelWorksheetSettings)
            Me.ImportSettings = importSettings
        End Sub
        Public Property ImportSettings As ExcelWorksheetSettings
    End Class

    Public Class ExcelDataSource
        Inherits System.ComponentModel.Component

        Public Sub New()
            Schema = New FieldInfoCollection()
        End Sub
        Public Property Name As String = ""
        Public Property FileName As String = ""
        Public Property ResultSchemaSerializable As String = ""
        Public Property SourceOptions As ExcelSourceOptions
        Public ReadOnly Property Schema As FieldInfoCollection
    End Class

End Namespace
