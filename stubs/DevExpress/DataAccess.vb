' Stand-in for DevExpress (DevExpress.DataAccess.Excel): ExcelDataSource reads a worksheet of an .xlsx file with
' ClosedXML. The first row of the range holds the column names; Fill puts the other rows in a table that binding
' (IListSource) shows. Schema field types are used for the columns they name.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports ClosedXML.Excel

Namespace DevExpress.DataAccess.Excel

    Public Class FieldInfo
        Public Property Name As String = ""
        Public Property OriginalName As String
        Public Property Type As Type = GetType(String)
    End Class

    Public Class FieldInfoList
        Inherits Collection(Of FieldInfo)

        Public Sub AddRange(fields As FieldInfo())
            For Each f In fields
                Add(f)
            Next
        End Sub
    End Class

    Public Class ExcelWorksheetSettings
        Public Property WorksheetName As String = ""
        Public Property WorksheetIndex As Integer
        Public Property CellRange As String
    End Class

    Public Class ExcelSourceOptions
        Public Sub New()
            Me.New(New ExcelWorksheetSettings)
        End Sub

        Public Sub New(importSettings As ExcelWorksheetSettings)
            Me.ImportSettings = importSettings
        End Sub

        Public Property ImportSettings As ExcelWorksheetSettings
    End Class

    Public Class ExcelDataSource
        Inherits Component
        Implements IListSource

        Private _table As New DataTable

        Public Property Name As String = ""
        Public Property FileName As String = ""
        ''' <summary>
        ''' Only stored in this stub: Fill never reads it, so column types come from Schema alone,
        ''' whereas DevExpress rebuilds the result schema from this serialized value.
        ''' </summary>
        Public Property ResultSchemaSerializable As String
        Public Property SourceOptions As New ExcelSourceOptions
        Public ReadOnly Property Schema As New FieldInfoList

        ''' <summary>Reads the worksheet (by name, else by index) and its CellRange or used range into the rows.</summary>
        Public Sub Fill()
            Dim table As New DataTable
            Using book As New XLWorkbook(FileName)
                Dim settings = If(SourceOptions?.ImportSettings, New ExcelWorksheetSettings)
                Dim sheet As IXLWorksheet = Nothing
                If String.IsNullOrEmpty(settings.WorksheetName) OrElse Not book.Worksheets.TryGetWorksheet(settings.WorksheetName, sheet) Then
                    sheet = book.Worksheet(Math.Max(settings.WorksheetIndex, 0) + 1)
                End If
                Dim range As IXLRange = If(String.IsNullOrEmpty(settings.CellRange), sheet.RangeUsed(), sheet.Range(settings.CellRange))
                If range IsNot Nothing Then
                    Dim count = range.ColumnCount()
                    For c = 1 To count
                        Dim header = range.Cell(1, c).GetString()
                        If header = "" Then header = "Column" & c
                        Dim colName = header, n = 1
                        While table.Columns.Contains(colName)
                            colName = header & "_" & n
                            n += 1
                        End While
                        Dim field = Schema.FirstOrDefault(Function(f) f.Name = colName)
                        table.Columns.Add(colName, If(field?.Type, GetType(Object)))
                    Next
                    For r = 2 To range.RowCount()
                        Dim row = range.Row(r)
                        If row.IsEmpty() Then Continue For
                        Dim dr = table.NewRow()
                        For c = 1 To count
                            Dim v As Object = row.Cell(c).Value
                            If v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then Continue For
                            Dim t = table.Columns(c - 1).DataType
                            Try
                                dr(c - 1) = If(t Is GetType(Object), v, Convert.ChangeType(v, t))
                            Catch
                            End Try
                        Next
                        table.Rows.Add(dr)
                    Next
                End If
            End Using
            _table = table
        End Sub

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Function GetList() As IList Implements IListSource.GetList
            Return _table.DefaultView
        End Function
    End Class

End Namespace
