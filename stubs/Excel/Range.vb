' Stands in for Excel's interop library, which needs Excel itself: only the members that Form1's
' export calls, with the workbook read and written by ClosedXML.

Public Enum XlDirection
    xlUp = -4162
End Enum

Public Enum XlHAlign
    xlHAlignCenter = -4108
End Enum

Public Class Range
    Private ReadOnly Cells As IXLRange

    Friend Sub New(cells As IXLRange)
        Me.Cells = cells
    End Sub

    Private ReadOnly Property FirstRow As Integer
        Get
            Return Cells.RangeAddress.FirstAddress.RowNumber
        End Get
    End Property

    Private ReadOnly Property FirstColumn As Integer
        Get
            Return Cells.RangeAddress.FirstAddress.ColumnNumber
        End Get
    End Property

    Private ReadOnly Property LastColumn As Integer
        Get
            Return Cells.RangeAddress.LastAddress.ColumnNumber
        End Get
    End Property

    Private Function Area(firstRow As Integer, firstColumn As Integer, lastRow As Integer, lastColumn As Integer) As Range
        Return New Range(Cells.Worksheet.Range(firstRow, firstColumn, lastRow, lastColumn))
    End Function

    ''' <summary>
    ''' Reads the top-left cell without creating it, so an empty cell reads as Nothing. Writes every
    ''' cell of the range: a String as text, as it is, and a Date as a date.
    ''' </summary>
    Public Property Value As Object
        Get
            Dim cell = Cells.Worksheet.Range(FirstRow, FirstColumn, FirstRow, FirstColumn).FirstCellUsed()
            Return If(cell Is Nothing, Nothing, cell.Value)
        End Get
        Set(value As Object)
            Cells.SetValue(value)
        End Set
    End Property

    Public ReadOnly Property Font As IXLFont
        Get
            Return Cells.Style.Font
        End Get
    End Property

    Public WriteOnly Property HorizontalAlignment As XlHAlign
        Set(value As XlHAlign)
            If value = XlHAlign.xlHAlignCenter Then Cells.Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
        End Set
    End Property

    Public ReadOnly Property Row As Integer
        Get
            Return FirstRow
        End Get
    End Property

    ''' <summary>
    ''' Upward, by Excel's rule: the nearest filled cell above the top-left cell, else row 1.
    ''' </summary>
    Public Function [End](direction As XlDirection) As Range
        Dim above As IXLCell = Nothing
        If FirstRow > 1 Then above = Cells.Worksheet.Range(1, FirstColumn, FirstRow - 1, FirstColumn).LastCellUsed()
        Dim row = If(above Is Nothing, 1, above.Address.RowNumber)
        Return Area(row, FirstColumn, row, FirstColumn)
    End Function

    Public Function Offset(rows As Integer, columns As Integer) As Range
        Dim last = Cells.RangeAddress.LastAddress
        Return Area(FirstRow + rows, FirstColumn + columns, last.RowNumber + rows, last.ColumnNumber + columns)
    End Function

    Public ReadOnly Property EntireColumn As Range
        Get
            Return Area(1, FirstColumn, XLHelper.MaxRowNumber, LastColumn)
        End Get
    End Property

    ''' <summary>
    ''' Fits the width of the range's columns to their contents.
    ''' </summary>
    Public Sub AutoFit()
        Cells.Worksheet.Columns(FirstColumn, LastColumn).AdjustToContents()
    End Sub
End Class
