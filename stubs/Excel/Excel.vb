' Stand-in for Excel automation (Microsoft.Office.Interop.Excel), which is not available here.
' It keeps the members the program calls: an application that opens one workbook of one sheet,
' whose cells are kept and, on SaveAs or SaveCopyAs, written to a real workbook through NPOI.
Imports System.Collections.Generic
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum

    Public Enum XlFileFormat
        xlOpenXMLWorkbook = 51
        xlExcel8 = 56
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks()

        ''' <summary>An Excel that writes both .xls and .xlsx.</summary>
        Public ReadOnly Property Version As String
            Get
                Return "16"
            End Get
        End Property

        ''' <summary>
        ''' Quit only empties the Workbooks list here, whereas Excel shuts the application down.
        ''' </summary>
        Public Sub Quit()
            Workbooks.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Inherits List(Of Workbook)

        Public Overloads Function Add(Optional Template As Object = Nothing) As Workbook
            Dim wb As New Workbook()
            MyBase.Add(wb)
            Return wb
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property ActiveSheet As Object = New Worksheet()

        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing,
                          Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange, Optional ConflictResolution As Object = Nothing,
                          Optional AddToMru As Object = Nothing, Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing,
                          Optional Local As Object = Nothing)
            Write(CStr(Filename), TypeOf FileFormat Is XlFileFormat AndAlso CType(FileFormat, XlFileFormat) = XlFileFormat.xlExcel8)
        End Sub

        ''' <summary>Saves in the default format of a new workbook, .xlsx.</summary>
        Public Sub SaveCopyAs(Filename As Object)
            Write(CStr(Filename), False)
        End Sub

        ''' <summary>
        ''' Close does nothing here: the workbook stays in Workbooks and SaveChanges is ignored,
        ''' whereas Excel closes it and saves it when asked.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
        End Sub

        Private Sub Write(path As String, excel8 As Boolean)
            Dim sheet As _Worksheet = CType(ActiveSheet, _Worksheet)
            Dim book As IWorkbook = If(excel8, CType(New HSSFWorkbook(), IWorkbook), New XSSFWorkbook())
            Dim target As ISheet = book.CreateSheet(sheet.Name)
            For Each kv As KeyValuePair(Of Tuple(Of Integer, Integer), Object) In sheet.Values
                Dim row As IRow = If(target.GetRow(kv.Key.Item1 - 1), target.CreateRow(kv.Key.Item1 - 1))
                Dim cell As ICell = row.CreateCell(kv.Key.Item2 - 1)
                Select Case Type.GetTypeCode(If(kv.Value, "").GetType())
                    ' Booleans and dates are written as text cells here, whereas Excel stores them
                    ' as logical values and date serial numbers.
                    Case TypeCode.String, TypeCode.Char, TypeCode.Boolean, TypeCode.DateTime, TypeCode.DBNull
                        cell.SetCellValue(Convert.ToString(kv.Value))
                    Case Else
                        cell.SetCellValue(Convert.ToDouble(kv.Value))
                End Select
            Next
            Using fs As New FileStream(path, FileMode.Create, FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub
    End Class

    Public Class _Worksheet
        Public Property Name As String = "Foglio1"
        Friend ReadOnly Values As New SortedDictionary(Of Tuple(Of Integer, Integer), Object)

        ''' <summary>Cells(row, column) reads a cell and sets its value.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property

        ''' <summary>Columns(n) is the range of column n.</summary>
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property

        Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Return New Range(Me, 0, 0)
        End Function
    End Class

    Public Class Worksheet
        Inherits _Worksheet
    End Class

    Public Class Font
        Public Property Bold As Object
        Public Property Size As Object
    End Class

    Public Class Range
        Private ReadOnly sheet As _Worksheet
        Private ReadOnly row, column As Integer

        Friend Sub New(sheet As _Worksheet, row As Integer, column As Integer)
            Me.sheet = sheet
            Me.row = row
            Me.column = column
        End Sub

        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return New Range(sheet, CInt(RowIndex), If(ColumnIndex Is Nothing, 0, CInt(ColumnIndex)))
            End Get
            Set(value As Object)
                sheet.Values(Tuple.Create(CInt(RowIndex), CInt(ColumnIndex))) = If(TypeOf value Is Range, CType(value, Range).Value, value)
            End Set
        End Property

        Public Property Value As Object
            Get
                Dim v As Object = Nothing
                sheet.Values.TryGetValue(Tuple.Create(row, column), v)
                Return v
            End Get
            Set(value As Object)
                sheet.Values(Tuple.Create(row, column)) = value
            End Set
        End Property

        ''' <summary>
        ''' Font, NumberFormat, ColumnWidth and HorizontalAlignment are only held on this Range
        ''' object and never reach the saved file, unlike Excel, which formats the cells.
        ''' </summary>
        Public ReadOnly Property Font As New Font()
        Public Property NumberFormat As Object
        Public Property ColumnWidth As Object
        Public Property HorizontalAlignment As Object
    End Class
End Namespace
