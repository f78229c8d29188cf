' Stands in for Excel's interop library, which needs Excel itself: only the members that Form1's
' export calls, with the workbook read and written by ClosedXML.

''' <summary>
''' The Excel program. Sheets and Rows refer to the workbook last opened or added.
''' </summary>
Public Class Application
    Public Property Visible As Boolean
    Public Property DisplayAlerts As Boolean = True
    Public ReadOnly Property Workbooks As Workbooks
    Public ReadOnly Property Rows As New Rows
    Friend ActiveWorkbook As Workbook

    Public Sub New()
        Workbooks = New Workbooks(Me)
    End Sub

    Public ReadOnly Property Application As Application
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property Sheets(name As String) As Worksheet
        Get
            Return ActiveWorkbook.Worksheets(name)
        End Get
    End Property

    ''' <summary>
    ''' Ends the program. Nothing is left to release: each workbook is released by its Close.
    ''' </summary>
    Public Sub Quit()
        ActiveWorkbook = Nothing
    End Sub
End Class

''' <summary>
''' The rows of a sheet: only their number is asked for.
''' </summary>
Public Class Rows
    Public ReadOnly Property Count As Integer = XLHelper.MaxRowNumber
End Class

''' <summary>
''' Opens and adds workbooks. A new one holds one sheet named Tabelle1, as a German Excel's does.
''' </summary>
Public Class Workbooks
    Private ReadOnly Owner As Application

    Friend Sub New(owner As Application)
        Me.Owner = owner
    End Sub

    Public Function Open(path As String) As Workbook
        Owner.ActiveWorkbook = New Workbook(New XLWorkbook(path))
        Return Owner.ActiveWorkbook
    End Function

    Public Function Add() As Workbook
        Dim book As New XLWorkbook()
        book.Worksheets.Add("Tabelle1")
        Owner.ActiveWorkbook = New Workbook(book)
        Return Owner.ActiveWorkbook
    End Function
End Class
