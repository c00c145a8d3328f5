' Stand-in for Excel's automation object ("Excel.Application"), which needs COM: it has only the members that
' ToraSaiten calls, and hands the reading and saving of the .xlsx file on to EPPlus.
<System.Runtime.InteropServices.ProgId("Excel.Application")>
Public Class ExcelApplication
    Public ReadOnly Property Workbooks As New ExcelWorkbooks
End Class

Public Class ExcelWorkbooks
    Public Function Open(ByVal Filename As String) As ExcelWorkbook
        Return New ExcelWorkbook(New OfficeOpenXml.ExcelPackage(New IO.FileInfo(Filename)))
    End Function
End Class

Public Class ExcelWorkbook
    Private ReadOnly Package As OfficeOpenXml.ExcelPackage

    Public Sub New(ByVal Package As OfficeOpenXml.ExcelPackage)
        Me.Package = Package
    End Sub

    Public Function WorkSheets(ByVal Name As String) As ExcelWorksheet
        Return New ExcelWorksheet(Package.Workbook.Worksheets(Name))
    End Function

    Public Sub Close(Optional ByVal SaveChanges As Boolean = False)
        If SaveChanges Then Package.Save()
        Package.Dispose()
    End Sub
End Class

Public Class ExcelWorksheet
    Private ReadOnly Sheet As OfficeOpenXml.ExcelWorksheet

    Public Sub New(ByVal Sheet As OfficeOpenXml.ExcelWorksheet)
        Me.Sheet = Sheet
    End Sub

    Public Function Cells(ByVal Row As Integer, ByVal Column As Integer) As ExcelRange
        Return New ExcelRange(Sheet.Cells(Row, Column))
    End Function
End Class

Public Class ExcelRange
    Private ReadOnly Cell As OfficeOpenXml.ExcelRange

    Public Sub New(ByVal Cell As OfficeOpenXml.ExcelRange)
        Me.Cell = Cell
    End Sub

    Public Property Value As Object
        Get
            Return Cell.Value
        End Get
        Set(ByVal Value As Object)
            ' As in Excel, text that reads as a number (a mark typed into the grid) is stored as a number.
            If TypeOf Value Is String AndAlso IsNumeric(Value) Then Value = CDbl(Value)
            Cell.Value = Value
        End Set
    End Property
End Class
