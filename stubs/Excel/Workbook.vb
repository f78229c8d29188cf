' Stands in for Excel's interop library, which needs Excel itself: only the members that Form1's
' export calls, with the workbook read and written by ClosedXML.

Public Class Workbook
    Private ReadOnly Book As XLWorkbook

    Friend Sub New(book As XLWorkbook)
        Me.Book = book
    End Sub

    Public ReadOnly Property Worksheets(name As String) As Worksheet
        Get
            Return New Worksheet(Book.Worksheet(name))
        End Get
    End Property

    Public Sub SaveAs(path As String)
        Book.SaveAs(path)
    End Sub

    Public Sub Close()
        Book.Dispose()
    End Sub
End Class

Public Class Worksheet
    Private ReadOnly Sheet As IXLWorksheet

    Friend Sub New(sheet As IXLWorksheet)
        Me.Sheet = sheet
    End Sub

    ''' <summary>
    ''' An address such as "B2" or "B2:I2".
    ''' </summary>
    Public ReadOnly Property Range(address As String) As Range
        Get
            Return New Range(Sheet.Range(address))
        End Get
    End Property

    Public ReadOnly Property Cells(row As Integer, column As Integer) As Range
        Get
            Return New Range(Sheet.Range(row, column, row, column))
        End Get
    End Property

    Public ReadOnly Property UsedRange As Range
        Get
            Return New Range(Sheet.RangeUsed())
        End Get
    End Property
End Class
