' Stand-in for Microsoft Excel: the automation object that CreateObject("Excel.Application") returns,
' with only the members lanmeria calls. The workbooks are read and written with ClosedXML;
' nothing is shown on screen, the saved file is what the user gets.
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks()
        Public Property EnableEvents As Boolean = True
        Public Property DisplayAlerts As Boolean = True
        Public Property Visible As Boolean

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(path As String) As Workbook
            Return New Workbook(New XLWorkbook(path))
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly book As XLWorkbook

        Friend Sub New(book As XLWorkbook)
            Me.book = book
        End Sub

        ' A sheet that the workbook lacks is an error, as in Excel.
        Public Function Worksheets(name As String) As Worksheet
            Dim sheet As IXLWorksheet = Nothing
            If Not book.TryGetWorksheet(name, sheet) Then Throw New COMException("シート「" & name & "」がありません。")
            Return New Worksheet(sheet)
        End Function

        Public Sub SaveAs(path As String)
            book.SaveAs(path)
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly sheet As IXLWorksheet

        Friend Sub New(sheet As IXLWorksheet)
            Me.sheet = sheet
        End Sub

        Public Function Range(address As String) As Range
            Return New Range(sheet.Cell(address))
        End Function

        Public Function Cells(row As Integer, column As Integer) As Range
            Return New Range(sheet.Cell(row, column))
        End Function
    End Class

    Public Class Range
        Private ReadOnly cell As IXLCell

        Friend Sub New(cell As IXLCell)
            Me.cell = cell
        End Sub

        ' A Date is written as a date, a number as a number, anything else as text.
        Public Property Value As Object
            Get
                Return cell.Value
            End Get
            Set(value As Object)
                If TypeOf value Is Date Then
                    cell.SetValue(CDate(value))
                ElseIf IsNumeric(value) AndAlso Not TypeOf value Is String Then
                    cell.SetValue(CDbl(value))
                Else
                    cell.SetValue(If(value Is Nothing, "", value.ToString()))
                End If
            End Set
        End Property
    End Class

End Namespace
